' Looks up the torque figures and the stem and MAST data for the valve chosen on the form, and
' fills the sizing fields from them. GetValveTorque first picks a size column from sizeunit. It
' then reads the ValveTorques rows for that size, tid and the pressure column named by CmbDP,
' converts them to the torque unit in modPublicConstants.strTrqUnit, and writes them into the
' torque boxes, either through SetAllTorques or directly. Next it reads one ValveMASTdata row
' keyed by size and by a model name built from the model and filter combos. It converts the eight
' MAST values to the same unit, fills the stem diameter and stem material list here and on
' frmConfigurator, and keeps the rest in shared e-prefixed fields. ElsaTo selections get extra
' steps, and a pressure not listed in CmbDP is passed to GetInterpolatedValveTorque instead.
#Region " Imports "
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO.Path
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.MessageBox
Imports System.Windows.Forms.MessageBoxButtons
Imports System.Math
Imports ActuatorSizing.GlobalModule
#End Region
Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

#Region " GetValveTorque "
    ''' <summary>
    ''' Torque refresh for the current selection. A failure either shows a message box and returns,
    ''' shows a message and carries on, or throws into the Catch at the end, so the form can be left
    ''' partly updated when a later step fails.
    ''' </summary>
    Private Sub GetValveTorque()
        Try
            ' The stem diameter is blanked first so it stays empty unless exactly one
            ' ValveMASTdata row is found further down.
            Me.txtStemDia.Text = String.Empty
            Dim strProductbrand As String
            Dim strValveModel As String
            Dim strFilter1 As String
            Dim strFilter2 As String
            Dim strValveMASTCondition As String
            Dim strT As String
            Dim strCT As String
            Dim strOT As String
            Dim strRT As String
            Dim strTrqUnit2 As String

            Dim iii As Integer
            Dim intValvetorqueRcount As Integer
            Dim strRK As String
            Dim strM As String
            Dim strM_Mfield As String
            Dim strUnit As String


            ' Previous S92 and ElsaTo results are cleared before new values are read.
            ClearS92Content()
            ClearElsaTo()
            GetFactor()
            strProductbrand = cmbProductBrand.Text
            strValveModel = cmbValveModel.Text
            strFilter1 = cmbFilter1.Text
            strFilter2 = cmbFilter2.Text

            ' sizeunit decides which size column both queries filter on. Any value other than
            ' "inch" or "mm" leaves sizefield as it already was, and when that is empty the whole
            ' lookup below is skipped.
            If sizeunit = "inch" Then

                sizefield = "[size_inch]"
            ElseIf sizeunit = "mm" Then
                sizefield = "[size_mm]"
            End If
            If sizefield <> String.Empty Then
                Dim strRecset As DataSet
                ' Single quotes in the size text are doubled so the SQL literal stays well formed.
                ' The value returned for this vtype query becomes the second argument to
                ' SetAllTorques in the one-row case.
                strRK = "select  vtype from ValveTorques where " + sizefield + " = '" + Replace(cmbVSize.Text, "'", "''") + "' and tid = " + lbTid.Text + ""

                Dim strTempValveTqUnit As String
                strTempValveTqUnit = DataModule.GetValue(strRK, DataModule.conValve)
                ' Working values are reset so the one-row and three-row paths start empty. While
                ' intValvetorqueRcount stays 0, neither torque branch further down runs.
                strM = ("")
                strUnit = ""
                strM_Mfield = ""
                intValvetorqueRcount = 0
                strOT = ""
                strCT = ""
                strRT = ""

                ' ValveTorques holds one column per listed pressure, so a direct read is possible
                ' only when the DP text matches a CmbDP item. Any other non-empty text goes to the
                ' interpolation branch near the end.
                If Me.CmbDP.Items.Contains(CmbDP.Text) Then
                    Dim strDPvalue As String = ""
                    ' Both outer branches build the same kind of bracketed column name "[N psig]";
                    ' the only difference is how the bar case handles the text.
                    If Not IsNumeric(CmbDP.Text) Then
                        If CmbDP.Text = "0.00" Then
                            strDPvalue = "[0 psig]"
                        ElseIf modPublicConstants.strPrUnit = "bar" Then
                            If CmbDP.Text = "0.00" Then
                                strDPvalue = "[0 psig]"
                            Else
                                Dim strFDP As String
                                Dim sBar As String
                                sBar = ConvertRegionalFormat(CmbDP.Text.Trim)
                                strFDP = sBar
                                ' Bar example: "10" becomes 10 × 14.50377 = 145.0377, which rounds
                                ' to 145 and gives "[145 psig]". Formatting with en-US keeps the
                                ' column name free of regional digit separators.
                                strDPvalue = "[" & Math.Round((Val(strFDP) * 14.50377), 0).ToString(System.Globalization.CultureInfo.CreateSpecificCulture("en-US")) & " psig]"
                            End If
                        ElseIf CmbDP.Text = "0.00" Then
                            strDPvalue = "[0 psig]"
                        Else
                            ' When the unit is not bar, the trimmed item text is used as it
                            ' stands, so it must match the column header exactly.
                            strDPvalue = "[" & CmbDP.Text.Trim & " psig]"
                        End If
                    Else
                        If modPublicConstants.strPrUnit = "bar" Then
                            If CmbDP.Text = "0.00" Then
                                strDPvalue = "[0 psig]"
                            Else

                                Dim strFDP As String
                                Dim sBar As String
                                sBar = ConvertRegionalFormat(CmbDP.Text.Trim)
                                strFDP = sBar
                                strDPvalue = "[" & Math.Round((Val(strFDP) * 14.50377), 0).ToString(System.Globalization.CultureInfo.CreateSpecificCulture("en-US")) & " psig]"

                            End If
                        Else
                            If CmbDP.Text = "0.00" Then
                                strDPvalue = "[0 psig]"
                            Else
                                strDPvalue = "[" & CmbDP.Text.Trim & " psig]"
                            End If

                        End If

                    End If

                    ' Reads type, pressure-column value and unit for every torque row of this
                    ' valve in SortOrder. The number of rows returned decides which path follows.
                    strValveMASTCondition = "select  Torque_Type, " + strDPvalue + " , Unit from ValveTorques where " + sizefield + " = '" + Replace(cmbVSize.Text, "'", "''") + "' and tid = " + lbTid.Text + " Order by SortOrder"
                    strRecset = DataModule.FillData(strValveMASTCondition, DataModule.conValve)
                    Dim counts As Integer
                    counts = strRecset.Tables(0).Rows.Count
                    If counts = 0 Then
                        ' A size that still reads "SELECT" means the user has not chosen a size
                        ' yet, so a different prompt is shown.
                        If (cmbVSize.Text = "SELECT") Then
                            MessageBox.Show("Select the Valve Size !")
                        Else
                            MessageBox.Show(" ERROR : NO torque is data available for the Selected Valve at ValveTorques TABLE !!! ")
                        End If
                        Exit Sub
                    ElseIf counts = 1 Then
                        ' With one row, that row's pressure-column value is taken as the single
                        ' valve torque, and its Unit is kept for conversion.
                        intValvetorqueRcount = counts
                        strM = strRecset.Tables(0).Rows(0).Item(0).ToString
                        strCT = strRecset.Tables(0).Rows(0).Item(1).ToString
                        strUnit = strRecset.Tables(0).Rows(0).Item(2).ToString
                    ElseIf counts = 3 Then
                        ' With three rows, each row's Torque_Type sends its value to strCT, strOT
                        ' or strRT. Each row's trimmed Unit must equal row 0's, or the method
                        ' stops before any box changes. Example: (CT,120,Nm), (OT,150,Nm),
                        ' (RT,90,Nm) gives "120", "150" and "90"; a row with any other type is
                        ' ignored.
                        intValvetorqueRcount = counts
                        strT = strRecset.Tables(0).Rows(0).Item(2).ToString
                        For iii = 0 To 2
                            strM = strRecset.Tables(0).Rows(iii).Item(0).ToString
                            strM_Mfield = strRecset.Tables(0).Rows(iii).Item(1).ToString
                            strUnit = strRecset.Tables(0).Rows(iii).Item(2).ToString
                            If (Trim(strT) <> Trim(strUnit)) Then
                                MessageBox.Show(" ERROR : CT/OT/RT Torques for the Selected Valve are in different units at ValveTorques TABLE !!! ")
                                Exit Sub

                            Else
                                If strM = "CT" Then
                                    strCT = strM_Mfield
                                ElseIf strM = "OT" Then
                                    strOT = strM_Mfield
                                ElseIf strM = "RT" Then
                                    strRT = strM_Mfield
                                End If
                            End If
                        Next

                    Else
                        ' Two rows, or more than three, only show this message. The counter stays
                        ' 0, so no torque box is updated, but the MAST lookup below still runs.
                        MessageBox.Show(" ERROR : More than 3 torque values available for the Selected Valve at ValveTorques TABLE !!! ")
                    End If

                    ' Converts the single torque to the display unit. Example: 100 Nm shown in
                    ' Lb-in is 100 × 8.85075 = 885.075, which gives "885". The "#######" format
                    ' rounds to a whole number and renders zero as an empty string, so a zero
                    ' torque becomes empty text.
                    If intValvetorqueRcount = 1 Then
                        If modPublicConstants.strTrqUnit = "Nm" And strUnit = "Nm" Then
                            strM_Mfield = strCT

                        ElseIf modPublicConstants.strTrqUnit = "Lb-in" And strUnit = "Lb-in" Then
                            strM_Mfield = strCT
                        ElseIf modPublicConstants.strTrqUnit = "Lb-in" And strUnit = "Nm" Then
                            strM_Mfield = Convert.ToDecimal((Val(strCT)) * 8.85075).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                        ElseIf modPublicConstants.strTrqUnit = "Nm" And strUnit = "Lb-in" Then
                            strM_Mfield = Convert.ToDecimal((Val(strCT)) * 0.1129848).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                        Else
                            MessageBox.Show(" ERROR : Invalid torque unit for the Selected Valve at ValveTorques TABLE !!! ")
                        End If
                        ' For the ElsaTo 1B (Trunnion) PEEK combination, the converted torque is
                        ' doubled, so "150" becomes 300.
                        If cmbProductBrand.Text = "ElsaTo" AndAlso cmbValveModel.Text = "1B (Trunnion)" AndAlso cmbFilter1.Text = "PEEK" Then
                            strM_Mfield = CDbl(strM_Mfield) * 2
                        End If
                        Me.TxtValveTorque.Text = strM_Mfield
                        ' The empty check guards Convert.ToDecimal, which would throw on the empty
                        ' text that a zero torque produces. ComaToString is applied to the text
                        ' before it is parsed.
                        If (TxtValveTorque.Text <> String.Empty) Then
                            Me.TxtValveTorque.Text = Convert.ToDecimal(ComaToString(TxtValveTorque.Text)).ToString()
                        End If
                        ' ElsaToFactorCal runs before SetAllTorques reads TxtValveTorque and
                        ' cmbSFactor.
                        If cmbProductBrand.Text = "ElsaTo" Then
                            ' The existing ordering note applies here: ElsaToFactorCal has to
                            ' finish before the next line reads the torque box and cmbSFactor.
                            ElsaToFactorCal()
                        End If
                        ' The single-torque case passes the value, the vtype result and the
                        ' safety-factor text to SetAllTorques, together with the six phase boxes
                        ' it is given to fill.
                        SetAllTorques(ComaToString(TxtValveTorque.Text), strTempValveTqUnit, cmbSFactor.Text, txtBreakIn, txtRun1, txtEnd, txtBreakOut, txtRun2, txtSeating)
                    ElseIf intValvetorqueRcount = 3 Then
                        ' The three-torque case first calls SetAllTorques with empty arguments.
                        ' The six phase boxes are then all written directly below, so its output
                        ' is replaced.
                        SetAllTorques("", "", "", txtBreakIn, txtRun1, txtEnd, txtBreakOut, txtRun2, txtSeating)

                        ' Uses the same unit table as the single-torque case, applied to each
                        ' value. The same-unit branches still reformat, so they round; for
                        ' example, "87.6" Nm becomes "88".
                        If modPublicConstants.strTrqUnit = "Nm" And strUnit = "Nm" Then
                            strCT = Convert.ToDecimal((Val(strCT))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            strOT = Convert.ToDecimal((Val(strOT))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            strRT = Convert.ToDecimal((Val(strRT))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                        ElseIf modPublicConstants.strTrqUnit = "Lb-in" And strUnit = "Lb-in" Then
                            strCT = Convert.ToDecimal((Val(strCT))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            strOT = Convert.ToDecimal((Val(strOT))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            strRT = Convert.ToDecimal((Val(strRT))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                        ElseIf modPublicConstants.strTrqUnit = "Lb-in" And strUnit = "Nm" Then
                            strCT = Convert.ToDecimal((Val(strCT) * 8.85075)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            strOT = Convert.ToDecimal((Val(strOT) * 8.85075)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            strRT = Convert.ToDecimal((Val(strRT) * 8.85075)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                        ElseIf modPublicConstants.strTrqUnit = "Nm" And strUnit = "Lb-in" Then
                            strCT = Convert.ToDecimal((Val(strCT) * 0.1129848)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            strOT = Convert.ToDecimal((Val(strOT) * 0.1129848)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            strRT = Convert.ToDecimal((Val(strRT) * 0.1129848)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                        Else
                            MessageBox.Show(" ERROR : Invalid torque unit for the Selected Valve at ValveTorques TABLE !!! ")
                        End If

                        ' Opening torque feeds the valve torque and break-in boxes, running torque
                        ' feeds both run boxes, and closing torque feeds seating.
                        strM_Mfield = strOT
                        Me.TxtValveTorque.Text = strOT
                        Me.txtBreakIn.Text = strOT
                        Me.txtRun1.Text = strRT
                        Me.txtRun2.Text = strRT
                        Me.txtSeating.Text = strCT
                        ' End and break-out are one eighth of break-in plus the first run.
                        ' Example: OT 400 and RT 200 give 600 / 8 = 75 in both boxes.
                        Me.txtEnd.Text = Strings.Format(((Val(ComaToString(txtBreakIn.Text)) + (Val(ComaToString(txtRun1.Text)))) / 8), "#.")
                        Me.txtBreakOut.Text = Me.txtEnd.Text


                        ' Each box is reparsed as a decimal only when it is not blank, so torques
                        ' that are empty because they were zero stay empty instead of throwing.
                        If Me.TxtValveTorque.Text.Trim <> String.Empty Then
                            Me.TxtValveTorque.Text = Convert.ToDecimal(ComaToString(TxtValveTorque.Text)).ToString()
                        End If
                        If Me.txtBreakIn.Text.Trim <> String.Empty Then
                            Me.txtBreakIn.Text = Convert.ToDecimal(txtBreakIn.Text).ToString()
                        End If

                        If Me.txtRun1.Text.Trim <> String.Empty Then
                            Me.txtRun1.Text = Convert.ToDecimal(txtRun1.Text).ToString()

                        End If
                        If Me.txtRun2.Text.Trim <> String.Empty Then
                            Me.txtRun2.Text = Convert.ToDecimal(txtRun2.Text).ToString()

                        End If
                        If Me.txtSeating.Text.Trim <> String.Empty Then
                            Me.txtSeating.Text = Convert.ToDecimal(txtSeating.Text).ToString()

                        End If
                        If Me.txtEnd.Text.Trim <> String.Empty Then
                            Me.txtEnd.Text = Convert.ToDecimal(txtEnd.Text).ToString()
                        End If
                        If Me.txtBreakOut.Text.Trim <> String.Empty Then
                            Me.txtBreakOut.Text = Convert.ToDecimal(txtBreakOut.Text).ToString()
                        End If
                    End If

                    ' The shared MAST and stem-material fields are cleared before the second
                    ' lookup, so values from the previously selected valve do not survive when no
                    ' single row is found.
                    eMAST1 = ""
                    eStemMat1 = ""
                    eMAST2 = ""
                    eStemMat2 = ""
                    eMAST3 = ""
                    eStemMat3 = ""
                    eMAST4 = ""
                    eStemMat4 = ""
                    eMAST5 = ""
                    eStemMat5 = ""
                    eMAST6 = ""
                    eStemMat6 = ""
                    eMAST7 = ""
                    eStemMat7 = ""
                    eMAST8 = ""
                    eStemMat8 = ""


                    ' Builds the ValveMASTdata model key. For Tri Lok, the class in Filter1 is
                    ' appended, so "Tri Lok" with "300" gives "Tri Lok-300". Tri Lok with any
                    ' other Filter1 value keeps the plain name.
                    If cmbValveModel.Text = "Tri Lok" And (cmbFilter1.Text = "150" Or cmbFilter1.Text = "150") Then
                        strValveModel = "Tri Lok-150"

                    ElseIf cmbValveModel.Text = "Tri Lok" And (cmbFilter1.Text = "300" Or cmbFilter1.Text = "300") Then
                        strValveModel = "Tri Lok-300"

                    ElseIf cmbValveModel.Text = "Tri Lok" And (cmbFilter1.Text = "600" Or cmbFilter1.Text = "600") Then
                        strValveModel = "Tri Lok-600"

                    ElseIf cmbValveModel.Text = "Tri Lok" And (cmbFilter1.Text = "900" Or cmbFilter1.Text = "900") Then
                        strValveModel = "Tri Lok-900"

                    Else
                        strValveModel = cmbValveModel.Text


                    End If

                    ' For 1B (Trunnion) with class 150, 300 or 600 in Filter2, the key becomes
                    ' S1B-150, S1B-300 or S1B-600. The last ElseIf resets every other non-Tri Lok
                    ' model to the combo text, which leaves the Tri Lok key from the block above
                    ' intact.
                    If cmbValveModel.Text = "1B (Trunnion)" And (cmbFilter2.Text = "150" Or cmbFilter2.Text = "150") Then
                        strValveModel = "S1B-150"

                    ElseIf cmbValveModel.Text = "1B (Trunnion)" And (cmbFilter2.Text = "300" Or cmbFilter2.Text = "300") Then
                        strValveModel = "S1B-300"

                    ElseIf cmbValveModel.Text = "1B (Trunnion)" And (cmbFilter2.Text = "600" Or cmbFilter2.Text = "600") Then
                        strValveModel = "S1B-600"

                    ElseIf cmbValveModel.Text <> "Tri Lok" Then
                        strValveModel = cmbValveModel.Text

                    End If


                    ' Rows are read below by position: 0 is Model, 1 is the size, 2 to 17 are the
                    ' MAST/StemMat pairs 1 to 8, 18 is TrqUnit, 19 is StemDia, and 20 to 23 are
                    ' the stem key, projection, stem type and mounting flange. StemDia_MM is read
                    ' by name. Reordering this select list shifts every index.
                    strValveMASTCondition = "select  Model," + sizefield + _
                        ", MAST1, StemMat1, MAST2, StemMat2, MAST3, StemMat3, MAST4, StemMat4,MAST5, StemMat5,MAST6, StemMat6," + _
                        "MAST7, StemMat7,MAST8, StemMat8, TrqUnit, StemDia, Stem_AF_KEY, Stem_Proj, StemType, ValveMtgFlg,StemDia_MM from ValveMASTdata where " + sizefield + " = '" + Replace(cmbVSize.Text, "'", "''") + "' and Model = '" + Replace(strValveModel, "'", "''") + "' Order by SortOrder"
                    strRecset = DataModule.FillData(strValveMASTCondition, DataModule.conValve)
                    Dim countsMAST As Integer
                    countsMAST = strRecset.Tables(0).Rows.Count
                    If countsMAST = 0 Then
                        MessageBox.Show(" ERROR : NO data available for the Selected Valve at ValveMASTdata TABLE !!! ")
                        Exit Sub
                    ElseIf countsMAST = 1 Then
                        ' Only exactly one row fills the fields; zero rows stop the method, and
                        ' more than one row only shows a message.
                        intValvetorqueRcount = countsMAST
                        strValveModel = strRecset.Tables(0).Rows(0).Item(0).ToString
                        ' strUnit now receives the size value from index 1, not a torque unit. The
                        ' MAST conversion relies on strTrqUnit2 instead.
                        strUnit = strRecset.Tables(0).Rows(0).Item(1).ToString
                        eMAST1 = strRecset.Tables(0).Rows(0).Item(2).ToString
                        eStemMat1 = strRecset.Tables(0).Rows(0).Item(3).ToString
                        eMAST2 = strRecset.Tables(0).Rows(0).Item(4).ToString
                        eStemMat2 = strRecset.Tables(0).Rows(0).Item(5).ToString
                        eMAST3 = strRecset.Tables(0).Rows(0).Item(6).ToString
                        eStemMat3 = strRecset.Tables(0).Rows(0).Item(7).ToString
                        eMAST4 = strRecset.Tables(0).Rows(0).Item(8).ToString
                        eStemMat4 = strRecset.Tables(0).Rows(0).Item(9).ToString
                        eMAST5 = strRecset.Tables(0).Rows(0).Item(10).ToString
                        eStemMat5 = strRecset.Tables(0).Rows(0).Item(11).ToString
                        eMAST6 = strRecset.Tables(0).Rows(0).Item(12).ToString
                        eStemMat6 = strRecset.Tables(0).Rows(0).Item(13).ToString
                        eMAST7 = strRecset.Tables(0).Rows(0).Item(14).ToString
                        eStemMat7 = strRecset.Tables(0).Rows(0).Item(15).ToString
                        eMAST8 = strRecset.Tables(0).Rows(0).Item(16).ToString
                        eStemMat8 = strRecset.Tables(0).Rows(0).Item(17).ToString

                        strTrqUnit2 = strRecset.Tables(0).Rows(0).Item(18).ToString
                        eStemDia = strRecset.Tables(0).Rows(0).Item(19).ToString
                        eStemDiaMM = strRecset.Tables(0).Rows(0).Item("StemDia_MM").ToString
                        ' Inch is selected unless only the metric diameter is present.
                        ' The Enabled flags below only disable a unit that has no value.
                        ' frmConfigurator is kept in step.
                        Dim blnStemInch As Boolean = (strRecset.Tables(0).Rows(0).Item(19).ToString <> String.Empty OrElse strRecset.Tables(0).Rows(0).Item("StemDia_MM").ToString = String.Empty)
                        rbStemInch.Checked = blnStemInch
                        rbStemMetric.Checked = Not blnStemInch
                        frmConfigurator.rbStemInch.Checked = blnStemInch
                        frmConfigurator.rbStemMetric.Checked = Not blnStemInch
                        If strRecset.Tables(0).Rows(0).Item(19).ToString <> String.Empty Then
                            rbStemInch.Enabled = True
                        Else
                            rbStemInch.Enabled = False
                        End If
                        If strRecset.Tables(0).Rows(0).Item("StemDia_MM").ToString <> String.Empty Then
                            rbStemMetric.Enabled = True
                        Else
                            rbStemMetric.Enabled = False
                        End If
                        ' The diameter is copied, in the chosen unit, to both this form and
                        ' frmConfigurator. Example: StemDia empty and StemDia_MM "25" gives metric
                        ' checked, inch disabled and "25" shown. If both are empty, inch is
                        ' checked but disabled and the diameter stays blank.
                        If rbStemInch.Checked = True Then
                            Me.txtStemDia.Text = strRecset.Tables(0).Rows(0).Item(19).ToString
                            frmConfigurator.TxtStemdia.Text = strRecset.Tables(0).Rows(0).Item(19).ToString

                        ElseIf rbStemMetric.Checked = True Then
                            Me.txtStemDia.Text = strRecset.Tables(0).Rows(0).Item("StemDia_MM").ToString
                            frmConfigurator.TxtStemdia.Text = strRecset.Tables(0).Rows(0).Item("StemDia_MM").ToString
                        Else
                            Me.txtStemDia.Text = ""
                            frmConfigurator.TxtStemdia.Text = String.Empty
                        End If
                        ' These remaining stem and flange values go only to the shared e-prefixed
                        ' fields; this method puts none of them on a control.
                        eStem_AF_KEY = strRecset.Tables(0).Rows(0).Item(20).ToString
                        eStem_Proj = strRecset.Tables(0).Rows(0).Item(21).ToString
                        eStemType = strRecset.Tables(0).Rows(0).Item(22).ToString
                        eValveMtgFlg = strRecset.Tables(0).Rows(0).Item(23).ToString
                        ' For PEEK, slot 4 is removed before conversion. It stays empty because
                        ' Val("") is 0 and "#######" renders 0 as an empty string, which holds for
                        ' every empty slot.
                        If cmbFilter1.Text.Trim.ToUpper = "PEEK" Then
                            eMAST4 = String.Empty
                            eStemMat4 = String.Empty
                        End If
                        ' Converts each MAST value from the table's TrqUnit to the display unit.
                        ' Lb-ft is multiplied by 12 to give Lb-in, and then by 0.1129848 for Nm.
                        ' Example: 50 Lb-ft is 600 Lb-in, then 67.79, shown as "68". Same-unit
                        ' pairs only round. An unlisted pair shows an error and leaves the texts
                        ' unconverted.
                        If modPublicConstants.strTrqUnit = "Lb-in" And strTrqUnit2 = "Lb-ft" Then

                            eMAST1 = Convert.ToDecimal((Val(eMAST1)) * 12).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST2 = Convert.ToDecimal((Val(eMAST2)) * 12).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST3 = Convert.ToDecimal((Val(eMAST3)) * 12).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST4 = Convert.ToDecimal((Val(eMAST4)) * 12).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST5 = Convert.ToDecimal((Val(eMAST5)) * 12).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST6 = Convert.ToDecimal((Val(eMAST6)) * 12).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST7 = Convert.ToDecimal((Val(eMAST7)) * 12).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST8 = Convert.ToDecimal((Val(eMAST8)) * 12).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)

                        ElseIf modPublicConstants.strTrqUnit = "Nm" And strTrqUnit2 = "Lb-ft" Then

                            eMAST1 = Convert.ToDecimal((Val(eMAST1)) * 12 * 0.1129848).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST2 = Convert.ToDecimal((Val(eMAST2)) * 12 * 0.1129848).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST3 = Convert.ToDecimal((Val(eMAST3)) * 12 * 0.1129848).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST4 = Convert.ToDecimal((Val(eMAST4)) * 12 * 0.1129848).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST5 = Convert.ToDecimal((Val(eMAST5)) * 12 * 0.1129848).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST6 = Convert.ToDecimal((Val(eMAST6)) * 12 * 0.1129848).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST7 = Convert.ToDecimal((Val(eMAST7)) * 12 * 0.1129848).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST8 = Convert.ToDecimal((Val(eMAST8)) * 12 * 0.1129848).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)


                        ElseIf modPublicConstants.strTrqUnit = "Nm" And strTrqUnit2 = "Nm" Then
                            eMAST1 = Convert.ToDecimal((Val(eMAST1))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST2 = Convert.ToDecimal((Val(eMAST2))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST3 = Convert.ToDecimal((Val(eMAST3))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST4 = Convert.ToDecimal((Val(eMAST4))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST5 = Convert.ToDecimal((Val(eMAST5))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST6 = Convert.ToDecimal((Val(eMAST6))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST7 = Convert.ToDecimal((Val(eMAST7))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST8 = Convert.ToDecimal((Val(eMAST8))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)

                        ElseIf modPublicConstants.strTrqUnit = "Lb-in" And strTrqUnit2 = "Nm" Then
                            eMAST1 = Convert.ToDecimal((Val(eMAST1) * 8.85075)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST2 = Convert.ToDecimal((Val(eMAST2) * 8.85075)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST3 = Convert.ToDecimal((Val(eMAST3) * 8.85075)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST4 = Convert.ToDecimal((Val(eMAST4) * 8.85075)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST5 = Convert.ToDecimal((Val(eMAST5) * 8.85075)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST6 = Convert.ToDecimal((Val(eMAST6) * 8.85075)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST7 = Convert.ToDecimal((Val(eMAST7) * 8.85075)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST8 = Convert.ToDecimal((Val(eMAST8) * 8.85075)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)

                        ElseIf modPublicConstants.strTrqUnit = "Lb-in" And strTrqUnit2 = "Lb-in" Then
                            eMAST1 = Convert.ToDecimal((Val(eMAST1))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST2 = Convert.ToDecimal((Val(eMAST2))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST3 = Convert.ToDecimal((Val(eMAST3))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST4 = Convert.ToDecimal((Val(eMAST4))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST5 = Convert.ToDecimal((Val(eMAST5))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST6 = Convert.ToDecimal((Val(eMAST6))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST7 = Convert.ToDecimal((Val(eMAST7))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST8 = Convert.ToDecimal((Val(eMAST8))).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)

                        ElseIf modPublicConstants.strTrqUnit = "Nm" And strTrqUnit2 = "Lb-in" Then
                            eMAST1 = Convert.ToDecimal((Val(eMAST1) * 0.1129848)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST2 = Convert.ToDecimal((Val(eMAST2) * 0.1129848)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST3 = Convert.ToDecimal((Val(eMAST3) * 0.1129848)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST4 = Convert.ToDecimal((Val(eMAST4) * 0.1129848)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST5 = Convert.ToDecimal((Val(eMAST5) * 0.1129848)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST6 = Convert.ToDecimal((Val(eMAST6) * 0.1129848)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST7 = Convert.ToDecimal((Val(eMAST7) * 0.1129848)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)
                            eMAST8 = Convert.ToDecimal((Val(eMAST8) * 0.1129848)).ToString("#######", System.Globalization.CultureInfo.CurrentCulture)

                        Else
                            MessageBox.Show(" ERROR : Invalid torque unit for the Selected Valve at ValveTorques TABLE !!! ")
                        End If
                        ' The stem material list is rebuilt from scratch, starting with a prompt
                        ' item at index 0.
                        CmbStemMat.Items.Clear()
                        CmbStemMat.Items.Insert(0, "<Enter stem material>")
                        CmbStemMat.SelectedIndex = 0
                        ' When the first MAST slot is empty, the MAST has to be typed, so txtM is
                        ' enabled and the hint is shown. Otherwise txtM is locked to the table
                        ' value.
                        If eMAST1 = "" Then
                            LabMASTmsg.Text = "Enter MAST Value"
                            LabMASTmsg2.Visible = True
                            txtM.Text = ""
                            txtM.Enabled = True
                        Else
                            LabMASTmsg.Text = "MAST Value"
                            LabMASTmsg2.Visible = False
                            txtM.Enabled = False
                        End If

                        ' Slots are inserted from 8 down to 1, each at index 0, so the final list
                        ' reads StemMat1 to StemMat8 in order with the prompt last. Each filled
                        ' slot overwrites txtM, so txtM ends up holding the lowest-numbered filled
                        ' MAST, which matches the selected first item. Example: with slots 1 and 3
                        ' filled, the list is [StemMat1, StemMat3, prompt] and txtM is eMAST1.
                        If eMAST8 <> "" Then
                            CmbStemMat.Items.Insert(0, eStemMat8)
                            txtM.Text = eMAST8
                            CmbStemMat.SelectedIndex = 0
                        End If

                        ' A slot with an empty MAST is skipped, so its stem material is never
                        ' listed even when the table gives one.
                        If eMAST7 <> "" Then
                            CmbStemMat.Items.Insert(0, eStemMat7)
                            txtM.Text = eMAST7
                            CmbStemMat.SelectedIndex = 0
                        End If
                        If eMAST6 <> "" Then
                            CmbStemMat.Items.Insert(0, eStemMat6)
                            txtM.Text = eMAST6
                            CmbStemMat.SelectedIndex = 0
                        End If

                        If eMAST5 <> "" Then
                            CmbStemMat.Items.Insert(0, eStemMat5)
                            txtM.Text = eMAST5
                            CmbStemMat.SelectedIndex = 0
                        End If

                        If eMAST4 <> "" Then
                            CmbStemMat.Items.Insert(0, eStemMat4)
                            txtM.Text = eMAST4
                            CmbStemMat.SelectedIndex = 0
                        End If

                        If eMAST3 <> "" Then
                            CmbStemMat.Items.Insert(0, eStemMat3)
                            txtM.Text = eMAST3
                            CmbStemMat.SelectedIndex = 0
                        End If
                        If eMAST2 <> "" Then
                            CmbStemMat.Items.Insert(0, eStemMat2)
                            txtM.Text = eMAST2
                            CmbStemMat.SelectedIndex = 0
                        End If
                        If eMAST1 <> "" Then
                            CmbStemMat.Items.Insert(0, eStemMat1)
                            txtM.Text = eMAST1
                            CmbStemMat.SelectedIndex = 0
                        End If
                        ' Mono keeps the old text when the selected index stays 0 across the inserts.
                        CmbStemMat.Text = CmbStemMat.SelectedItem

                    ElseIf countsMAST > 1 Then
                        ' More than one matching row only shows this message, and the shared MAST
                        ' fields keep the empty values set above.
                        MessageBox.Show(" ERROR :    Valve at ValveMASTdata TABLE !!! ")
                    End If



                    ' The ElsaTo safety-factor step runs after both lookups, so it sees the torque
                    ' boxes and MAST fields as filled in above.
                    If cmbProductBrand.Text = "ElsaTo" Then
                        GetElsaToAddSaftyFactor()

                    End If
                ElseIf CmbDP.Text <> "" Then
                    MessageBox.Show(" Torque column for the pressure entered in NOT available in ValveTorques TABLE. Between torque Value to be interpolated . . . .")
                    GetInterpolatedValveTorque()
                Else
                    ' An empty DP text reaches this branch, and nothing is read from either table.
                    MessageBox.Show(" This ELSE condition will not be reached at any time . . . . Shall be ignored")
                    Exit Sub
                End If
            End If

        Catch ex As Exception
            ' Shows the exception message and stack trace. The remaining steps are skipped, so
            ' fields changed before the failure keep their new values.
            MessageBox.Show(ex.Message + ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
#End Region

End Class
