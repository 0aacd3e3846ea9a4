' Fills the form's drop-down lists (brands, valve models, filters, sizes, differential pressure
' and air supply) from the valve database, and checks whether a candidate S92 actuator meets the
' valve's torque needs. GetS92ActDetails reads six torque fields, scales each by the chosen safety
' factor and passes them to GetS92Selection before calling GetActSaftyFactor.
' GetS92ActSelectedModel compares such requirements with rounded actuator torques and, on a match,
' fills the result boxes and shows the data sheet button. The shared fields strPrUnit and
' sizeunit, with the series and mode radio buttons, pick the branch each method takes. SQL text is
' built by concatenation, with each selected value passed through EscapeSqlText.
Imports System.Globalization

Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

#Region "Function"

    ''' <summary>
    ''' Returns True only when all six valve requirements fit within the matching actuator torques
    ''' for the checked mode. On a match it also writes the model, size and spring count and calls
    ''' GetS92ActTorqueDetails. A failed check changes nothing on screen, so stale results stay
    ''' until ClearS92Content runs.
    ''' </summary>
    Private Function GetS92ActSelectedModel(ByVal dMinAirSupply As Double, ByVal dMaxAirSupply As Double,
                                            ByVal dAirSupplyPressure As Double, ByVal barPosition As Integer,
                                            ByVal dValveTorquOpen As Double, ByVal dvalveEndOpen As Double,
                                            ByVal dSeating As Double, ByVal dDiff As Double, ByVal dResultTp1 As Double,
                                            ByVal dStartT1 As Double, ByVal dStartT2 As Double, ByVal dResultTp2 As Double,
                                            ByVal dEndT2 As Double, ByVal dEndT1 As Double,
                                            ByVal dSpringStart As Double, ByVal dSpringEnd As Double,
                                            ByVal dPneumaticMin As Double, ByVal sActModel As String,
                                            ByVal ActSize_mm As String, ByVal Num_Springs As String,
                                            ByVal dRun1 As Double, ByVal dRun2 As Double, ByVal dBreakOut As Double) As Boolean

        Dim s As Double, dTemp As Double
        Dim TempB As Boolean

        ' Only "psig" and "bar" are handled. With any other unit no comparison runs and the
        ' function returns False.
        If strPrUnit = "psig" Then
            dTemp = dSpringEnd
            If rbS92Double.Checked Then
                dSpringEnd = dResultTp2
            End If
            Dim dyn1String As Long
            Dim dyn1 As Long
            ' Actuator torques are compared as whole numbers. Math.Round defaults to
            ' round-half-to-even, so 100.5 becomes 100 and 101.5 becomes 102.
            dyn1String = CLng(Convert.ToDouble(Math.Round(dResultTp1, 0)))
            dyn1 = CLng(Convert.ToDouble(Math.Round(dResultTp2, 0)))
            Dim torqueMaxOpenString As Long
            Dim torqueMaxOpen As Long
            torqueMaxOpenString = CLng(Convert.ToDouble(Math.Round(dSpringStart, 0)))
            torqueMaxOpen = CLng(Convert.ToDouble(Math.Round(dSpringEnd, 0)))
            ' The mid-stroke pneumatic torque is taken as the mean of the two pneumatic points,
            ' and CLng also rounds halves to even. For example, Tp1 = 100.4 and Tp2 = 80.6 give a
            ' mean of 90.5, which CLng turns into 90, while dyn1String is 100 and dyn1 is 81.
            dPneumaticMin = (dResultTp1 + dResultTp2) / 2
            Dim dPneumaticMinnum As Long
            dPneumaticMinnum = CLng(dPneumaticMin)
            ' The spring mid-stroke torque is derived the same way, from the spring start and end
            ' values.
            s = (dSpringStart + dSpringEnd) / 2
            Dim dMidSpringT As Long
            dMidSpringT = CLng(s)

            If rbS92SpringRetrun.Checked Then
                If rbS92FC.Checked Then
                    ' With spring return and FC, break-in, run 1 and end are checked against the
                    ' pneumatic start, mid and end. Break-out, run 2 and seating are checked
                    ' against the spring start, mid and end. VB's And evaluates every comparison
                    ' and needs all six to hold.
                    If dValveTorquOpen <= dyn1String And dRun1 <= dPneumaticMinnum And dvalveEndOpen <= dyn1 And dBreakOut <= torqueMaxOpenString And dRun2 <= dMidSpringT And dSeating <= torqueMaxOpen Then
                        TempB = True
                        btS92DataSheet.Visible = True
                        txtS92ActModel.Text = sActModel
                        txtS92ActSize.Text = ActSize_mm
                        txtS92NoSpring.Text = Num_Springs
                        ' The six actuator figures are passed in a fixed order: pneumatic start,
                        ' mid and end, then spring start, mid and end.
                        GetS92ActTorqueDetails(dyn1String, dPneumaticMinnum, dyn1, torqueMaxOpenString, dMidSpringT, torqueMaxOpen)
                    End If
                ElseIf rbS92FO.Checked Then
                    ' FO swaps the pairing. The first three requirements are checked against the
                    ' spring values and the last three against the pneumatic values.
                    If dValveTorquOpen <= torqueMaxOpenString And dRun1 <= dMidSpringT And dvalveEndOpen <= torqueMaxOpen And dBreakOut <= dyn1String And dRun2 <= dPneumaticMinnum And dSeating <= dyn1 Then
                        TempB = True
                        btS92DataSheet.Visible = True
                        txtS92ActModel.Text = sActModel
                        txtS92ActSize.Text = ActSize_mm
                        txtS92NoSpring.Text = Num_Springs
                        GetS92ActTorqueDetails(dyn1String, dPneumaticMinnum, dyn1, torqueMaxOpenString, dMidSpringT, torqueMaxOpen)
                    End If
                End If

            ElseIf rbS92Double.Checked Then
                ' Double-acting units have no spring, so both strokes are checked against the
                ' pneumatic values only.
                If dValveTorquOpen <= dyn1String And dRun1 <= dPneumaticMinnum And dvalveEndOpen <= dyn1 And dBreakOut <= dyn1String And dRun2 <= dPneumaticMinnum And dSeating <= dyn1 Then
                    TempB = True
                    btS92DataSheet.Visible = True
                    txtS92ActModel.Text = sActModel
                    txtS92ActSize.Text = ActSize_mm
                    txtS92NoSpring.Text = Num_Springs
                    ' The pneumatic values are passed again in the spring slots, so the torque
                    ' details show pneumatic figures for both strokes.
                    GetS92ActTorqueDetails(dyn1String, dPneumaticMinnum, dyn1, dyn1String, dPneumaticMinnum, dyn1)
                End If
            End If
        ElseIf strPrUnit = "bar" Then
            dTemp = dSpringEnd
            If rbS92Double.Checked Then
                dTemp = dResultTp2
            End If
            Dim dyn1String As Long
            Dim dyn1 As Long
            dyn1String = CLng(Convert.ToDouble(Math.Round(dResultTp1, 0)))
            dyn1 = CLng(Convert.ToDouble(Math.Round(dResultTp2, 0)))
            Dim torqueMaxOpenString As Long
            Dim torqueMaxOpen As Long
            torqueMaxOpenString = CLng(Convert.ToDouble(Math.Round(dSpringStart, 0)))
            torqueMaxOpen = CLng(Convert.ToDouble(Math.Round(dSpringEnd, 0)))
            dPneumaticMin = (dResultTp1 + dResultTp2) / 2
            Dim dPneumaticMinnum As Long
            dPneumaticMinnum = CLng(dPneumaticMin)
            s = (dSpringStart + dSpringEnd) / 2
            Dim dMidSpringT As Long
            dMidSpringT = CLng(s)

            If rbS92SpringRetrun.Checked Then
                If rbS92FC.Checked Then
                    If dValveTorquOpen <= dyn1String And dRun1 <= dPneumaticMinnum And dvalveEndOpen <= dyn1 And dBreakOut <= torqueMaxOpenString And dRun2 <= dMidSpringT And dSeating <= torqueMaxOpen Then
                        TempB = True
                        btS92DataSheet.Visible = True
                        txtS92ActModel.Text = sActModel
                        txtS92ActSize.Text = ActSize_mm
                        txtS92NoSpring.Text = Num_Springs
                        GetS92ActTorqueDetails(dyn1String, dPneumaticMinnum, dyn1, torqueMaxOpenString, dMidSpringT, torqueMaxOpen)
                    End If
                ElseIf rbS92FO.Checked Then
                    If dValveTorquOpen <= torqueMaxOpenString And dRun1 <= dMidSpringT And dvalveEndOpen <= torqueMaxOpen And dBreakOut <= dyn1String And dRun2 <= dPneumaticMinnum And dSeating <= dyn1 Then
                        TempB = True
                        btS92DataSheet.Visible = True
                        txtS92ActModel.Text = sActModel
                        txtS92ActSize.Text = ActSize_mm
                        txtS92NoSpring.Text = Num_Springs
                        GetS92ActTorqueDetails(dyn1String, dPneumaticMinnum, dyn1, torqueMaxOpenString, dMidSpringT, torqueMaxOpen)
                    End If
                End If

            ElseIf rbS92Double.Checked Then
                If dValveTorquOpen <= dyn1String And dRun1 <= dPneumaticMinnum And dvalveEndOpen <= dyn1 And dBreakOut <= dyn1String And dRun2 <= dPneumaticMinnum And dSeating <= dyn1 Then
                    TempB = True
                    btS92DataSheet.Visible = True
                    txtS92ActModel.Text = sActModel
                    txtS92ActSize.Text = ActSize_mm
                    txtS92NoSpring.Text = Num_Springs
                    GetS92ActTorqueDetails(dyn1String, dPneumaticMinnum, dyn1, dyn1String, dPneumaticMinnum, dyn1)
                End If
            End If
        End If
        ' TempB starts as False and becomes True only inside a passing branch.
        Return TempB
    End Function

    ''' <summary>
    ''' Gathers the six valve torque requirements from the text boxes, each multiplied by the safety
    ''' factor, then runs the selection and safety-factor steps. A blank field becomes 0, so it
    ''' passes any check against a non-negative actuator torque.
    ''' </summary>
    Private Sub GetS92ActDetails(ByVal dMinAirSupply As Double, ByVal dMaxAirSupply As Double,
                                 ByVal dAirSupplyPressure As Double, ByVal barPosition As Integer)

        Dim dBreakIn As Double
        Dim dRun1 As Double
        Dim dRun2 As Double
        Dim dEnd As Double
        Dim dSeating As Double
        Dim dBreakOut As Double
        Dim dSFactor As Double
        Dim cat() As String = New String(4) {"40", "60", "80", "100", "120"}
        Dim dAirSuppP1 As Double = 8.85075 'psig
        Dim dAirSuppP2 As Double = 0.1129848 'bar
        Dim dSpringNum As String
        dSpringNum = String.Empty
        ' Assigning 0 to a String stores "0". The next two lines overwrite it anyway.
        Dim SFactor As String = 0

        ' CDbl parses with the current culture and throws if the combo text is not a number.
        ' Nothing in this method catches that.
        dSFactor = CDbl(cmbSFactor.Text)
        ' The factor is fixed to two decimals, so 1.255 is stored as text and read back below as
        ' about 1.26 (the exact rounding follows the formatter).
        SFactor = dSFactor.ToString("0.00", CultureInfo.CurrentCulture)
        If Not txtBreakIn.Text = String.Empty Then
            If strPrUnit = "psig" Then
                ' Val treats only '.' as a decimal point and stops at the first character it
                ' cannot read, so "1,25" alone would give 1. Both operands go through the comma
                ' helpers first. A break-in of "100" with factor 1.25 gives 125.
                dBreakIn = Val(ComaToString(txtBreakIn.Text.Trim)) * Val(ConvertRegionalFormat(SFactor))
            ElseIf strPrUnit = "bar" Then
                dBreakIn = Val(ComaToString(txtBreakIn.Text.Trim)) * Val(ConvertRegionalFormat(SFactor))
            Else
                dBreakIn = 0
            End If
        Else
            dBreakIn = 0
        End If

        If Not txtRun1.Text = String.Empty Then
            If strPrUnit = "psig" Then
                dRun1 = Val(ComaToString(txtRun1.Text.Trim)) * Val(ConvertRegionalFormat(SFactor))
            ElseIf strPrUnit = "bar" Then
                dRun1 = Val(ComaToString(txtRun1.Text.Trim)) * Val(ConvertRegionalFormat(SFactor))
            Else
                dRun1 = 0
            End If
        Else
            dRun1 = 0
        End If

        ' Unlike break-in and run 1, this text is trimmed before the emptiness test.
        ' Whitespace-only input still yields 0 from Val either way.
        If Not txtEnd.Text.Trim = String.Empty Then
            If strPrUnit = "psig" Then
                dEnd = (Val(ComaToString(txtEnd.Text.Trim)) * Val(ConvertRegionalFormat(SFactor)))
            ElseIf strPrUnit = "bar" Then
                dEnd = (Val(ComaToString(txtEnd.Text.Trim)) * Val(ConvertRegionalFormat(SFactor)))
            Else
                dEnd = 0
            End If
        Else
            dEnd = 0
        End If
        If Not txtBreakOut.Text.Trim = String.Empty Then
            If strPrUnit = "psig" Then
                dBreakOut = (Val(ComaToString(txtBreakOut.Text.Trim)) * Val(ConvertRegionalFormat(SFactor)))
            ElseIf strPrUnit = "bar" Then
                dBreakOut = (Val(ComaToString(txtBreakOut.Text.Trim)) * Val(ConvertRegionalFormat(SFactor)))
            Else
                dBreakOut = 0
            End If
        Else
            dBreakOut = 0
        End If

        If Not txtRun2.Text = String.Empty Then
            If strPrUnit = "psig" Then
                dRun2 = Val(ComaToString(txtRun2.Text.Trim)) * Val(ConvertRegionalFormat(SFactor))
            ElseIf strPrUnit = "bar" Then
                dRun2 = Val(ComaToString(txtRun2.Text.Trim)) * Val(ConvertRegionalFormat(SFactor))
            Else
                dRun2 = 0
            End If
        Else
            dRun2 = 0
        End If
        If Not txtSeating.Text.Trim = String.Empty Then
            If strPrUnit = "psig" Then
                dSeating = (Val(ComaToString(txtSeating.Text.Trim)) * Val(ConvertRegionalFormat(SFactor)))
            ElseIf strPrUnit = "bar" Then
                dSeating = (Val(ComaToString(txtSeating.Text.Trim)) * Val(ConvertRegionalFormat(SFactor)))
            Else
                dSeating = 0
            End If
        Else
            dSeating = 0
        End If

        ' The selection runs with the already-scaled torques, and only after that is the safety
        ' factor step called.
        GetS92Selection(dMinAirSupply, dMaxAirSupply, dAirSupplyPressure, barPosition, dBreakIn, dRun1, dEnd, dBreakOut, dRun2, dSeating)
        GetActSaftyFactor()

    End Sub

    ''' <summary>
    ''' Setting SelectedIndex to 0 throws ArgumentOutOfRangeException if either combo has no items,
    ''' so the lists must be filled before this runs.
    ''' </summary>
    Private Sub ClearS92Content()
        cmbS92ActOrientation.SelectedIndex = 0
        cmbS92Override.SelectedIndex = 0
        txtS92ActModel.Text = String.Empty
        txtS92ActSize.Text = String.Empty
        txtS92NoSpring.Text = String.Empty
        txtVMC.Text = String.Empty
        btS92DataSheet.Visible = False
    End Sub

    Private Sub CompareActuatorMinimum()

        ' Takes the smaller of the G and E values. Val returns 0 for blank text, so an empty box
        ' pulls the minimum to 0 when the other value is positive.
        Dim minTorqueValve As Double = Conversion.Val(ComaToString(txtG.Text))
        minTorqueValve = Math.Min(minTorqueValve, Conversion.Val(ComaToString(txtG.Text)))
        minTorqueValve = Math.Min(minTorqueValve, Conversion.Val(ComaToString(txtE.Text)))

        ' Starting at 0 keeps the maximum from going below zero, even when both run fields are
        ' blank or negative.
        Dim maxTorqueActuator As Double = 0
        maxTorqueActuator = Math.Max(maxTorqueActuator, Conversion.Val(ComaToString(txtRun1.Text)))
        maxTorqueActuator = Math.Max(maxTorqueActuator, Conversion.Val(ComaToString(txtRun2.Text)))

    End Sub

    ''' <summary>
    ''' Rebuilds the air supply list for the current unit, with a "SELECT" placeholder at index 0
    ''' followed by 17 pressures.
    ''' </summary>
    Private Sub FillSupplyPressureS92()

        lblS92SupplyPressUnit.Text = strPrUnit

        cmbS92AirSupply.Items.Clear()
        cmbS92AirSupply.Items.Clear()
        Dim dPress40 As Double
        Dim dPress45 As Double
        Dim dPress50 As Double
        Dim dPress55 As Double
        Dim dPress60 As Double
        Dim dPress65 As Double
        Dim dPress70 As Double
        Dim dPress75 As Double
        Dim dPress80 As Double
        Dim dPress85 As Double
        Dim dPress90 As Double
        Dim dPress95 As Double
        Dim dPress100 As Double
        Dim dPress105 As Double
        Dim dPress110 As Double
        Dim dPress115 As Double
        Dim dPress120 As Double
        With cmbS92AirSupply
            .Items.Add("SELECT")
            ' Psig choices run from 40 to 120 in steps of 5.
            If strPrUnit = "psig" Then
                .Items.Add("40")
                .Items.Add("45")
                .Items.Add("50")
                .Items.Add("55")
                .Items.Add("60")
                .Items.Add("65")
                .Items.Add("70")
                .Items.Add("75")
                .Items.Add("80")
                .Items.Add("85")
                .Items.Add("90")
                .Items.Add("95")
                .Items.Add("100")
                .Items.Add("105")
                .Items.Add("110")
                .Items.Add("115")
                .Items.Add("120")
            End If
            If strPrUnit = "bar" Then

                ' Each bar entry is the psig entry at the same position times 0.06894757, rounded
                ' to one decimal: 45 gives 3.10, which becomes 3.1, and 120 gives 8.27, which
                ' becomes 8.3. So index n means the same supply in either unit.
                dPress40 = CDbl(2.8.ToString)
                dPress60 = CDbl(3.1.ToString)
                dPress80 = CDbl(3.4.ToString)
                dPress100 = CDbl(3.8.ToString)
                dPress120 = CDbl(4.1.ToString)
                dPress45 = CDbl(4.5.ToString)
                dPress50 = CDbl(4.8.ToString)
                dPress55 = CDbl(5.2.ToString)
                dPress65 = CDbl(5.5.ToString)
                dPress70 = CDbl(5.9.ToString)
                dPress75 = CDbl(6.2.ToString)
                dPress85 = CDbl(6.6.ToString)
                dPress90 = CDbl(6.9.ToString)
                dPress95 = CDbl(7.2.ToString)
                dPress105 = CDbl(7.6.ToString)
                dPress110 = CDbl(7.9.ToString)
                dPress115 = CDbl(8.3.ToString)
                ' These are stored as Double objects, not strings, so the displayed text follows
                ' the current culture's decimal separator.
                .Items.Add(dPress40)
                .Items.Add(dPress60)
                .Items.Add(dPress80)
                .Items.Add(dPress100)
                .Items.Add(dPress120)
                .Items.Add(dPress45)
                .Items.Add(dPress50)
                .Items.Add(dPress55)
                .Items.Add(dPress65)
                .Items.Add(dPress70)
                .Items.Add(dPress75)
                .Items.Add(dPress85)
                .Items.Add(dPress90)
                .Items.Add(dPress95)
                .Items.Add(dPress105)
                .Items.Add(dPress110)
                .Items.Add(dPress115)
            End If

        End With
        ' Leaves the placeholder selected, so no pressure is chosen until the user picks one.
        cmbS92AirSupply.SelectedIndex = 0
    End Sub

    'Fill Product Brand Drop List
    Private Sub FillProductBrandDropList()
        ' Clearing first keeps repeated calls from duplicating entries.
        cmbProductBrand.Items.Clear()
        Try
            ' When user-defined-only is checked, brands come from the distinct manufacturers in
            ' tb_valveTorque, sorted alphabetically. Otherwise they are the displayable standard
            ' brands in pbid order.
            If chkUDOnly.Checked = True Then
                Dim ds As DataSet = FillData("select distinct manufacturer from tb_valveTorque " &
                                                               "where displayFlag='1' order by manufacturer", conValve)
                AddItemToCombo(cmbProductBrand, ds.Tables(0))
            Else
                Dim ds As DataSet = FillData("SELECT ProductBrand FROM ProductBrands " &
                                                   "where ProductType='Standard' and displayFlag='1' order by pbid", conValve)
                AddItemToCombo(cmbProductBrand, ds.Tables(0))
            End If
        Catch ex As Exception
            ' On any failure the message and stack trace are shown, and the combo keeps whatever
            ' was added before the error.
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    'Fill Valve Drop List
    Private Sub FillValveModelDropList()

        Try
            ' Models for the selected brand, one row per model via GROUP BY. A missing brand
            ' selection escapes to an empty literal.
            Dim sqlcmd = "SELECT model FROM ValveTableNames  where brand = '" & EscapeSqlText(cmbProductBrand.SelectedItem) & "' and visibleflage ='1' group by model "

            Dim myDataSet As DataSet = FillData(sqlcmd, conValve)
            AddItemToCombo(cmbValveModel, myDataSet.Tables(0))
            Dim valsize As Decimal
            ' Sizes are loaded here only when neither filter is active. Otherwise FillFilters and
            ' the filter combos drive the size list.
            If cmbFilter1.Enabled = False And cmbFilter2.Enabled = False Then
                ' For the S98 series the size list starts at 3 inch or 80 mm, while the S92
                ' queries apply no lower bound. With any other sizeunit, sizefield keeps its
                ' earlier value and valsize stays 0.
                If sizeunit = "inch" Then
                    sizefield = "[size_inch]"
                    valsize = 3
                ElseIf sizeunit = "mm" Then
                    sizefield = "[size_mm]"
                    valsize = 80
                End If
                If rbS98.Checked = True Or rbS981.Checked = True Then

                    ' Val here runs inside the database query, so sizes compare numerically: "10"
                    ' is kept against 3, although "10" < "3" as text.
                    sqlcmd = "select " & sizefield & " from ValveTorques where tid = (select top 1 tid from ValveTableNames where brand ='" & EscapeSqlText(cmbProductBrand.SelectedItem) & "' and model='" & EscapeSqlText(cmbValveModel.Text) & "'  ) and Val(" & sizefield & ") >= Val(" & valsize & ")  and isVisible = '1' order by SortOrder"
                    myDataSet = FillData(sqlcmd, conValve)
                ElseIf rbS92.Checked = True Or rbS921.Checked = True Then

                    sqlcmd = "select " & sizefield & " from ValveTorques where tid = (select top 1 tid from ValveTableNames where brand ='" & EscapeSqlText(cmbProductBrand.SelectedItem) & "' and model='" & EscapeSqlText(cmbValveModel.Text) & "'  )   and isVisible = '1' order by SortOrder"
                    myDataSet = FillData(sqlcmd, conValve)
                End If
                myDataSet = FillData(sqlcmd, conValve)
                AddItemToCombo(cmbVSize, myDataSet.Tables(0))
                lbFilter1.Text = ""
                lbFilter2.Text = ""
            End If

            ' A disabled filter is reset to one blank entry with no label, so later reads see an
            ' empty value rather than a stale one.
            If cmbFilter1.Enabled = False Then
                lbFilter1.Text = ""
                cmbFilter1.Items.Clear()
                cmbFilter1.Items.Insert(0, "")
            End If

            If cmbFilter2.Enabled = False Then
                lbFilter2.Text = ""
                cmbFilter2.Items.Clear()
                cmbFilter2.Items.Insert(0, "")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Decides whether the selected brand and model use a first filter. If not, sizes load straight
    ''' away; if so, the filter label and its distinct values are shown instead.
    ''' </summary>
    Private Sub FillFilters()
        Dim sqlcmd As String
        Dim filtersqlcmd As String
        Dim filterdescsqlcmd As String
        Dim selectedBrand As String
        Dim selectedModel As String
        Dim ds As DataSet
        Dim valsize As Decimal
        Dim filterdesc As String

        Try
            selectedBrand = CStr(cmbProductBrand.SelectedItem)
            selectedModel = CStr(cmbValveModel.SelectedItem)
            filterdescsqlcmd = "select Filter1Desc from ValveTableNames where brand ='" & EscapeSqlText(selectedBrand) & "' and model='" & EscapeSqlText(selectedModel) & "' group by Filter1Desc"
            filtersqlcmd = "select distinct Filter1 from ValveTableNames where brand ='" & EscapeSqlText(selectedBrand) & "' and model='" & EscapeSqlText(selectedModel) & "' Order by Filter1"
            filterdesc = GetValue(filterdescsqlcmd, conValve)
            ' VB's = treats Nothing as equal to "", so a null lookup result also counts as no
            ' filter.
            If filterdesc = "" Then
                cmbFilter1.Items.Clear()
                cmbFilter1.Items.Insert(0, "")
                lbFilter1.Text = ""
                ' Disabling the combo is the signal FillValveModelDropList checks before it loads
                ' sizes directly.
                cmbFilter1.Enabled = False

                If sizeunit = "inch" Then
                    sizefield = "[size_inch]"
                    valsize = 3
                ElseIf sizeunit = "mm" Then
                    sizefield = "[size_mm]"
                    valsize = 80
                End If

                If rbS98.Checked = True Or rbS981.Checked = True Then

                    sqlcmd = "select " & sizefield & " from ValveTorques where tid = (select top 1 tid from ValveTableNames where brand ='" & EscapeSqlText(cmbProductBrand.SelectedItem) & "' and model='" & EscapeSqlText(cmbValveModel.SelectedItem) & "'  ) and Val(" & sizefield & ") >= Val(" & valsize & ")  and isVisible = '1' order by SortOrder"
                    ds = FillData(sqlcmd, conValve)

                ElseIf rbS92.Checked = True Or rbS921.Checked = True Then

                    sqlcmd = "select " & sizefield & " from ValveTorques where tid = (select top 1 tid from ValveTableNames where brand ='" & EscapeSqlText(cmbProductBrand.SelectedItem) & "' and model='" & EscapeSqlText(cmbValveModel.SelectedItem) & "'  )   and isVisible = '1' order by SortOrder"
                    ds = FillData(sqlcmd, conValve)
                End If
                ds = FillData(sqlcmd, conValve)
                AddItemToCombo(cmbVSize, ds.Tables(0))

            Else
                ' The filter's description from the table becomes its label, followed by " :".
                lbFilter1.Text = filterdesc & " :"
                cmbFilter1.Visible = True
                cmbFilter1.Enabled = True
                ds = FillData(filtersqlcmd, conValve)
                AddItemToCombo(cmbFilter1, ds.Tables(0))
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the differential pressure list from the caller's query, converting psi values to bar
    ''' when that unit is active, and sets the shared maxpressure.
    ''' </summary>
    Private Sub FillPressureDropList(ByVal qry As String)
        Try
            CmbDP.Items.Clear()
            CmbDP.Text = "SELECT"
            maxpressure = ""
            ' In user-defined mode each row's first column is rewritten in place before binding,
            ' unrounded: 150 becomes 10.3421355.
            If chkUDOnly.Checked = True Then
                Dim myDataSet As DataSet = FillData(qry, conValve)
                For Each drR As DataRow In myDataSet.Tables(0).Rows
                    If strPrUnit = "bar" Then
                        drR(0) = Convert.ToDouble(Val(drR(0)) * 0.06894757).ToString
                    End If
                Next
                AddItemToCombo(CmbDP, myDataSet.Tables(0))
            Else
                Dim tmp As String = GetValue(qry, conValve)
                ' "wo" and "MAX" are stored as maxpressure and leave the combo disabled with no
                ' items.
                If tmp = "wo" Or tmp = "MAX" Then
                    maxpressure = tmp
                    CmbDP.Enabled = False
                Else
                    CmbDP.Visible = True
                    CmbDP.Enabled = True
                    Dim resultArray As String() = New String() {""}
                    If Not String.IsNullOrEmpty(tmp) Then
                        ' Otherwise the value is a comma-separated list whose last entry is taken
                        ' as the maximum, e.g. "100, 200, 285" gives maxpressure "285".
                        Dim x As String = tmp.Replace(" ", "")
                        resultArray = x.Split(","c)
                    End If
                    maxpressure = CStr((resultArray(resultArray.Length - 1)))
                    If strPrUnit = "psig" Then
                        DPunit.Text = "psi"
                    End If
                    If strPrUnit = "psig" And Not maxpressure = "" Then
                    ElseIf strPrUnit = "bar" And Not maxpressure = "" Then
                        ' In bar the maximum is converted but not rounded: 285 becomes
                        ' 19.65005745.
                        maxpressure = Convert.ToDouble(Val(CStr(maxpressure)) * 0.06894757).ToString
                    End If
                    ' Items are added only if the last entry is numeric. A null or empty result
                    ' leaves a single "" entry, so the list stays empty.
                    If IsNumeric(CStr(resultArray(resultArray.Length - 1))) Then
                        For a As Integer = 0 To resultArray.Length - 1
                            Dim Pressure As String = resultArray(a)
                            Dim pVal As String = ""
                            If strPrUnit = "psig" Then
                                pVal = Pressure
                            ElseIf strPrUnit = "bar" Then
                                ' Listed bar values are rounded to two decimals: 100, 200 and 285
                                ' psi become 6.89, 13.79 and 19.65.
                                pVal = Math.Round(Convert.ToDouble(Val(Pressure) * 0.06894757), 2).ToString
                            End If
                            CmbDP.Items.Add(pVal)
                        Next
                    End If
                End If
            End If
            ' With no items the combo switches to Simple style so a value can still be typed.
            ' Otherwise it becomes an editable drop-down.
            If CmbDP.Items.Count > 0 Then
                CmbDP.DropDownStyle = ComboBoxStyle.DropDown
            Else
                CmbDP.DropDownStyle = ComboBoxStyle.Simple
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    'Doubles single quotes so a value can stand inside a quoted SQL literal
    Private Shared Function EscapeSqlText(ByVal value As Object) As String
        ' Convert.ToString turns Nothing into an empty string, so a missing selection becomes ''
        ' in the query.
        Return Convert.ToString(value).Replace("'", "''")
    End Function
#End Region


End Class
