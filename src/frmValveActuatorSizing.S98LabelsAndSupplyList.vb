' Computes valve torque by linear interpolation between listed pressures, fills the actuator model
' and supply pressure drop lists, and sets the torque row captions for the selected actuator type.
' Torque interpolation reads the entered pressure from CmbDP, looks up the two neighbouring
' pressure columns in ValveTorques through GetValue and hands one resulting value to
' SetAllTorques. The supply pressure list depends on strPrUnit, and rebuilding it clears the
' current actuator selection. The caption routine writes the same text to this form and to
' frmConfigurator, and always finishes with HideDisplayRows.
Imports System.Math

Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Interpolates along the straight line between the torques stored for the two listed pressures
    ''' that bracket the entered one. Outside the listed range it uses the nearest listed torque
    ''' without extrapolating.
    ''' </summary>
    Private Sub GetInterpolatedValveTorque()
        '***********************************************************************************************
        '===basis of interpolation is math equations for straight line slope equation y = mx + b=========
        '***********************************************************************************************
        MessageBox.Show(" GetInterpolatedValveTorque() is being called . . . .")
        Try
            ' An empty pressure box leaves the torque fields untouched.
            If CmbDP.Text <> "" Then
                MessageBox.Show("Incase (CmbPressure.Text) is not listed in CmbPressure (ComboList) : This ElseIf condition was never executed.")
                If Not IsNumeric(CmbDP.Text) Then
                    MessageBox.Show("Enter numeric value only")
                    Exit Sub
                End If
                ' Doubling single quotes keeps an apostrophe in the size text inside the SQL
                ' string literal.
                Dim strValveType As String = "select  vtype from ValveTorques where " & sizefield & " = '" & cmbVSize.Text.Replace("'", "''") & "' and tid = " & lbTid.Text & ""
                Dim strValveSeries As String = CStr(GetValue(strValveType, conValve))
                Dim i As Integer
                Dim ilowerPoint, ihigherPoint As Integer
                ' The items must be in ascending order. The higher point is the first listed
                ' pressure strictly above the entered one (or the last item if none is), and the
                ' lower point is the item just before it (or the first item if there is none).
                For i = 0 To CmbDP.Items.Count - 1
                    ' The items must be in ascending order. For example, with items 100, 200 and
                    ' 300 and an entry of 150, the loop stops at i = 1, giving higher = 200 and
                    ' lower = items(0) = 100. An entry of 50 stops at i = 0, so higher = 100 and
                    ' Max(i - 1, 0) also gives lower = 100.
                    If Val(CmbDP.Text) < Val(CmbDP.Items(i).ToString) Then
                        ihigherPoint = CInt(Val(CmbDP.Items(i).ToString))
                        Exit For
                    End If
                Next
                If i = CmbDP.Items.Count AndAlso i > 0 Then
                    ihigherPoint = CInt(Val(CmbDP.Items(i - 1).ToString))
                End If
                If CmbDP.Items.Count > 1 Then
                    ilowerPoint = CInt(Val(CmbDP.Items(Max(i - 1, 0)).ToString))
                ElseIf CmbDP.Items.Count = 1 Then
                    ilowerPoint = CInt(Val(CmbDP.Items(0).ToString))
                End If
                ' The column name is built as "[<pressure> psig]", so every list item must match a
                ' column heading in ValveTorques exactly.
                Dim strMinTorque As String = CStr(GetValue("select [" & ilowerPoint & " psig] from ValveTorques where " & sizefield & " = '" & cmbVSize.Text.Replace("'", "''") & "' and tid = (" & lbTid.Text & ")", conValve))
                Dim strMaxTorque As String = CStr(GetValue("select [" & ihigherPoint & " psig] from ValveTorques where " & sizefield & " = '" & cmbVSize.Text.Replace("'", "''") & "' and tid = (" & lbTid.Text & ")", conValve))
                MessageBox.Show(" mintorque in lb-in = " & ilowerPoint & " maxtorque in lb-in = " & strMaxTorque)
                If strMinTorque.Equals(strMaxTorque) Then
                    SetAllTorques(strMaxTorque, strValveSeries, "1.0", txtBreakIn, txtRun1, txtEnd, txtBreakOut, txtRun2, txtSeating)
                Else
                    ' Despite its name, slope holds the torque increment above the lower point.
                    ' For example, with 400 at 100 psig, 600 at 200 psig and an entry of 150, the
                    ' result is (600 - 400) * 50 / 100 = 100.
                    Dim slope As Double = (Val(ConvertRegionalFormat(strMaxTorque)) - Val(ConvertRegionalFormat(strMinTorque))) * (Val(CmbDP.Text) - ilowerPoint) / (ihigherPoint - ilowerPoint)
                    ' Only the increment is rounded to two decimals, so 400 + 100 gives 500. The
                    ' lower torque is added as stored.
                    Dim intersection As Double = Val(ConvertRegionalFormat(strMinTorque)) + Round(slope, 2)
                    SetAllTorques(intersection.ToString(), strValveSeries, "1.0", txtBreakIn, txtRun1, txtEnd, txtBreakOut, txtRun2, txtSeating)
                End If
            End If
        Catch ex As Exception
            ' On any failure the message and stack trace are shown, and the torque fields keep
            ' their previous values.
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The query depends on strPSelection, but the drop list ends up holding only the two fixed
    ''' scotch yoke entries, with 98-Series preselected. If strPSelection is neither value, no query
    ''' runs.
    ''' </summary>
    Private Sub FillActuatorDropList()
        '=================================ActuatorDropList==========================================
        Try
            Dim ds As DataSet
            If strPSelection = "Imperial" Then
                ds = FillData("select ActuatorModel from ActuatorModels where amid <> 7 order by ActuatorModel", conValve)
            ElseIf strPSelection = "Metric" Then
                ds = FillData("select ActuatorModel from ActuatorModels where amid <> 5 order by ActuatorModel", conValve)
            End If
            ' Clearing first means repeated calls do not duplicate the entries.
            cmbActuatorModel.Items.Clear()
            cmbActuatorModel.Items.Add("RG-Series Scotch Yoke")
            cmbActuatorModel.Items.Add("98-Series Scotch Yoke")
            cmbActuatorModel.Text = "98-Series Scotch Yoke"
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the supply pressure choices for the current pressure unit. It also shows the box
    ''' and its unit label, and blanks LabSelectedModel and SelectedActuator.
    ''' </summary>
    Private Sub FillSupplyPressure()
        lblSupplyPressUnit.Text = strPrUnit
        SPressUnit = strPrUnit
        LabSelectedModel.Text = ""
        SelectedActuator = ""
        txtSupplyPressure.Visible = True
        lblSupplyPressUnit.Visible = True
        txtSupplyPressure.Items.Clear()
        With txtSupplyPressure
            ' The "SELECT" placeholder always sits at index 0, so any code reading this box must
            ' treat index 0 as no pressure chosen.
            .Items.Add("SELECT")
            ' For psig there are 25 string items, from 30 to 150 in steps of 5.
            If strPrUnit = "psig" Then
                .Items.Add("30")
                .Items.Add("35")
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
                .Items.Add("125")
                .Items.Add("130")
                .Items.Add("135")
                .Items.Add("140")
                .Items.Add("145")
                .Items.Add("150")
            End If

            ' For bar there are 18 items, from 2.0 to 10.0 in steps of 0.5 and then 10.3. They are
            ' added as Double values rather than strings, so the list shows Double.ToString text,
            ' for example "2" for 2.0. For any other unit, only the placeholder is added.
            If strPrUnit = "bar" Then
                ' The ToString and CType round trip both use the current culture, so the value
                ' stays the same under comma-decimal settings.
                Dim strx As Double = CType(2.0.ToString, Double)
                Dim strxx As Double = CType(2.5.ToString, Double)
                Dim strxxx As Double = CType(3.0.ToString, Double)
                Dim strxxxx As Double = CType(3.5.ToString, Double)
                Dim strxxxxx As Double = CType(4.0.ToString, Double)
                Dim strxxxxxx As Double = CType(4.5.ToString, Double)
                Dim strxxxxxxx As Double = CType(5.0.ToString, Double)
                Dim strxxxxxxxx As Double = CType(5.5.ToString, Double)
                Dim strxxxxxxxxx As Double = CType(6.0.ToString, Double)
                Dim str6_5 As Double = CType(6.5.ToString, Double)
                Dim str7 As Double = CType(7.0.ToString, Double)
                Dim str7_5 As Double = CType(7.5.ToString, Double)
                Dim str8 As Double = CType(8.0.ToString, Double)
                Dim str8_5 As Double = CType(8.5.ToString, Double)
                Dim str9 As Double = CType(9.0.ToString, Double)
                Dim str9_5 As Double = CType(9.5.ToString, Double)
                Dim str10 As Double = CType(10.0.ToString, Double)
                Dim str10_3 As Double = CType(10.3.ToString, Double)
                .Items.Add(strx)
                .Items.Add(strxx)
                .Items.Add(strxxx)
                .Items.Add(strxxxx)
                .Items.Add(strxxxxx)
                .Items.Add(strxxxxxx)
                .Items.Add(strxxxxxxx)
                .Items.Add(strxxxxxxxx)
                .Items.Add(strxxxxxxxxx)
                .Items.Add(str6_5)
                .Items.Add(str7)
                .Items.Add(str7_5)
                .Items.Add(str8)
                .Items.Add(str8_5)
                .Items.Add(str9)
                .Items.Add(str9_5)
                .Items.Add(str10)
                .Items.Add(str10_3)
            End If
        End With
        ' Selecting the placeholder raises SelectedIndexChanged, so any handler for it runs with
        ' no pressure chosen.
        txtSupplyPressure.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Sets the seven torque row captions (rows A to G) according to the actuator family, the
    ''' action and the rotation, and shows all seven rows before HideDisplayRows runs.
    ''' </summary>
    Private Sub DisplayActuatorControls()
        ' Any other display choice leaves the existing lblRun caption in place.
        If cmbValveDisplay.Text = "3 Values" Then
            lblRun.Text = "Running :"
        ElseIf cmbValveDisplay.Text = "6 Values" Then
            lblRun.Text = "Run to Open"
        End If

        'DOUBLE ACTING SCOTCH YOKE====================================================================================================
        If (rbS98.Checked = True) Or (rbS981.Checked = True) Then
            ' For double acting, every row is pneumatic. In "6 Values" mode the second group of
            ' three is suffixed with 2.
            If (rbtnDA.Checked = True) Then 'DOUBLE ACTING SCOTCH YOKE
                lbA.Text = "Pneumatic Start :"
                ' Each caption is written to both this form and frmConfigurator so that their rows
                ' read the same.
                frmConfigurator.lbA.Text = "Pneumatic Start :"
                lbB.Text = "Pneumatic Min   :"
                frmConfigurator.lbB.Text = "Pneumatic Min   :"
                lbC.Text = "Pneumatic End   :"
                frmConfigurator.lbC.Text = "Pneumatic End   :"
                lbD.Text = "Pneumatic Start2:"
                frmConfigurator.lbD.Text = "Pneumatic Start2:"
                lbE.Text = "Pneumatic Min2  :"
                frmConfigurator.lbE.Text = "Pneumatic Min2  :"
                ' Only this comparison trims the display text. The lbG check just below compares
                ' it untrimmed.
                If cmbValveDisplay.Text.Trim = "6 Values" Then
                    lbF.Text = "Pneumatic End2  :"
                    frmConfigurator.lbF.Text = "Pneumatic End2  :"
                Else
                    lbF.Text = "Pneumatic End  :"
                    frmConfigurator.lbF.Text = "Pneumatic End  :"
                End If

                ' Row G reads "Min Run" in "3 Values" mode. In any other mode it repeats a minimum
                ' caption.
                If cmbValveDisplay.Text = "3 Values" Then
                    lbG.Text = "Min Run  :"
                    frmConfigurator.lbG.Text = "Min Run  :"
                Else
                    lbG.Text = "Pneumatic Min   :"
                    frmConfigurator.lbG.Text = "Pneumatic Min   :"
                End If
                ' All seven rows are made visible here. HideDisplayRows runs at the end of the
                ' method in every case.
                ShowHideActuatorControls(True, lbA, txtA, txtASF, TUnitA)
                ShowHideActuatorControls(True, lbB, txtB, txtBSF, TUnitB)
                ShowHideActuatorControls(True, lbC, txtC, txtCSF, TUnitC)
                ShowHideActuatorControls(True, lbD, txtD, txtDSF, TUnitD)
                ShowHideActuatorControls(True, lbE, txtE, txtESF, TUnitE)
                ShowHideActuatorControls(True, lbF, txtF, txtFSF, TUnitF)
                ShowHideActuatorControls(True, lbG, txtG, txtGSF, TUnitG)
                'SINGLE ACTING SCOTCH YOKE=================================================================================================
            ElseIf (rbtnSR.Checked = True) Then
                ' For clockwise spring return, rows A to C are pneumatic and rows D to F are
                ' spring. Outside "3 Values" mode, row G shows the pneumatic minimum.
                If (rbtnClock.Checked = True) Then 'CLOCKWISE
                    lbA.Text = "Pneumatic Start :"
                    lbB.Text = "Pneumatic Min   :"
                    lbC.Text = "Pneumatic End   :"
                    frmConfigurator.lbA.Text = "Pneumatic Start :"
                    frmConfigurator.lbB.Text = "Pneumatic Min   :"
                    frmConfigurator.lbC.Text = "Pneumatic End   :"
                    lbD.Text = "Spring Start    :"
                    lbE.Text = "Spring Min      :"
                    lbF.Text = "Spring End      :"
                    frmConfigurator.lbD.Text = "Spring Start    :"
                    frmConfigurator.lbE.Text = "Spring Min      :"
                    frmConfigurator.lbF.Text = "Spring End      :"
                    If cmbValveDisplay.Text = "3 Values" Then
                        lbG.Text = "Min Run  :"
                        frmConfigurator.lbG.Text = "Min Run  :"
                    Else
                        lbG.Text = "Pneumatic Min   :"
                        ' This caption differs in spacing from the one set on lbG just above.
                        frmConfigurator.lbG.Text = "Pneumatic Min  :"
                    End If
                    ShowHideActuatorControls(True, lbA, txtA, txtASF, TUnitA)
                    ShowHideActuatorControls(True, lbB, txtB, txtBSF, TUnitB)
                    ShowHideActuatorControls(True, lbC, txtC, txtCSF, TUnitC)
                    ShowHideActuatorControls(True, lbD, txtD, txtDSF, TUnitD)
                    ShowHideActuatorControls(True, lbE, txtE, txtESF, TUnitE)
                    ShowHideActuatorControls(True, lbF, txtF, txtFSF, TUnitF)
                    ShowHideActuatorControls(True, lbG, txtG, txtGSF, TUnitG)
                ElseIf (rbtnCounterClock.Checked = True) Then 'COUNTER-CLOCKWISE
                    lbA.Text = "Spring Start    :"
                    lbB.Text = "Spring Min      :"
                    lbC.Text = "Spring End      :"
                    frmConfigurator.lbA.Text = "Spring Start    :"
                    frmConfigurator.lbB.Text = "Spring Min      :"
                    frmConfigurator.lbC.Text = "Spring End      :"
                    If cmbValveDisplay.Text = "3 Values" Then
                        lbG.Text = "Min Run  :"
                        frmConfigurator.lbG.Text = "Min Run  :"
                    Else
                        lbG.Text = "Spring Min      :"
                        frmConfigurator.lbG.Text = "Spring Min      :"
                    End If
                    lbD.Text = "Pneumatic Start :"
                    lbE.Text = "Pneumatic Min   :"
                    lbF.Text = "Pneumatic End   :"
                    frmConfigurator.lbD.Text = "Pneumatic Start :"
                    frmConfigurator.lbE.Text = "Pneumatic Min   :"
                    frmConfigurator.lbF.Text = "Pneumatic End   :"
                    ShowHideActuatorControls(True, lbA, txtA, txtASF, TUnitA)
                    ShowHideActuatorControls(True, lbB, txtB, txtBSF, TUnitB)
                    ShowHideActuatorControls(True, lbC, txtC, txtCSF, TUnitC)
                    ShowHideActuatorControls(True, lbD, txtD, txtDSF, TUnitD)
                    ShowHideActuatorControls(True, lbE, txtE, txtESF, TUnitE)
                    ShowHideActuatorControls(True, lbF, txtF, txtFSF, TUnitF)
                    ShowHideActuatorControls(True, lbG, txtG, txtGSF, TUnitG)
                End If   'If rbtnClock.Checked = True Then
            End If     'If rbtnDA.Checked = True Then
        ElseIf (rbS92.Checked = True) Or (rbS921.Checked = True) Then
            ' The other actuator family's buttons hand over to S92DisplayActuatorControls. If no
            ' family button is checked, no captions change, but HideDisplayRows still runs.
            S92DisplayActuatorControls()
        End If       'If (rbS98.Checked = True) Or (rbS981.Checked = True) Then
        HideDisplayRows()
    End Sub

End Class
