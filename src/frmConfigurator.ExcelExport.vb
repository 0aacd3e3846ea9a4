' Fills a copy of a brand-specific spreadsheet template with the actuator sizing currently entered
' on the configurator form, then hands the finished sheet to the user in a visible Excel window. A
' single click handler checks the custom-port entry, starts Excel through late-bound COM
' automation and opens a new workbook from the template. It then writes form values into fixed
' cell addresses: header, valve data, actuator selection, pressures, torque tables and a 19-row
' torque curve. It also reads form-level state that other code must fill before the click:
' USERDEF, strPrUnit, the part-number strings, PED and the three torque graph arrays. The user can
' abandon the export at the part-number prompt, which closes the workbook unsaved; otherwise
' orientation pictures are toggled, the sheet is re-protected and Excel is shown.
Imports System.IO
Partial Public Class frmConfigurator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is saved to disk; the filled workbook is left open and untitled in Excel for the
    ''' user to save. The handler exits early in two places: before Excel starts when the
    ''' custom-port check fails, and after closing the workbook when the user declines at the
    ''' part-number prompt.
    ''' </summary>
    Private Sub ExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportToExcel.Click

        ' The check runs before Excel is started, so exiting here leaves no Excel process behind.
        ' The port text must match one of the two combo items exactly once trimmed.
        If cmbPort.Text.Trim = "Single, Custom Thread" Or cmbPort.Text.Trim = "Dual, Custom Thread" Then
            If txt_PortsCustom.Text.Trim = String.Empty Then
                MessageBox.Show("Please fill the custom port size specificaiton")
                Exit Sub
            End If
        End If
        ' CreateObject late-binds to Excel's COM server, so every member call below is resolved at
        ' run time and only fails when it is reached; Excel must be installed on the machine.
        Dim Excelapp = CreateObject("Excel.Application")
        ' Excel stays hidden while the cells are filled and is made visible only at the very end,
        ' after the sheet is re-protected.
        Excelapp.Visible = False 'value

        Dim StrApp As String = System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath)
        Dim File1 As String
        ' The brand text picks the template. Any other text, including an empty box, falls back to
        ' the default template. Every path is relative to the folder holding the executable.
        If txtProductBrand.Text.Trim = "Bray" Then
            File1 = StrApp + "\Database\ActSizingData.xlsx"
        ElseIf txtProductBrand.Text.Trim = "ElsaTo" Then
            File1 = StrApp + "\Database\ActSizingDataElsaTo.xlsx"
        ElseIf txtProductBrand.Text.Trim = "User Defined" Then
            File1 = StrApp + "\Database\ActSizingDataUserDefine.xlsx"
        Else
            File1 = StrApp + "\Database\ActSizingData.xlsx"
        End If
        ' Workbooks.Add with a template creates a new untitled workbook based on the file, so the
        ' template file itself is not written to.
        Dim cwbbook = Excelapp.Workbooks.Add(Template:=File1) ' Template file name

        ' Every write below goes to the template's active sheet. Cells(row, column) is 1-based, so
        ' Cells(4, 4) is D4 and Cells(4, 11) is K4.
        Dim sheet As Object = cwbbook.ActiveSheet


        Dim FileName As String = ""



        ' Header text goes in D4 and today's date in K4 as a date value, so Excel applies the
        ' cell's own date format.
        sheet.cells(4, 4) = "Version : ActSize V4.3"
        sheet.Cells(4, 11) = Date.Today

        ' The first test adds nothing to the second. The model code in D8 gets the allowed-size
        ' text appended after three spaces only when the flag label reads exactly "1".
        If LabAllowSize.Text <> "" And LabAllowSize.Text = "1" Then
            sheet.Cells(8, 4) = LabModelCode.Text & "   " & LabAllowSizeText.Text 'Model Code
        Else
            sheet.Cells(8, 4) = LabModelCode.Text 'Model Code
        End If


        ' row and Col act as a moving base for each block below, and each block resets them before
        ' writing.
        Dim row, Col As Integer
        ' Actuator column: with the base at (9, 9), the sixteen values land in I10 through I25;
        ' for example, row + 4 is I13 for the bore size.
        row = 9
        Col = 9


        sheet.Cells(row + 1, Col) = TxtActSeries.Text
        sheet.Cells(row + 2, Col) = txtActuatorSize.Text
        sheet.Cells(row + 3, Col) = LabSelectedModel.Text
        ' Bore size comes from the combo in user-defined mode and from the text box otherwise;
        ' both get " inch" appended.
        If USERDEF.Trim = "User Defined" Then
            sheet.Cells(row + 4, Col) = cmbBoreSize.Text & " inch"
        Else
            sheet.Cells(row + 4, Col) = txtBoreSize.Text & " inch"
        End If
        sheet.Cells(row + 5, Col) = cmbPmod.Text & " inch"
        sheet.Cells(row + 6, Col) = cmbSmod.Text
        sheet.Cells(row + 7, Col) = txtBaseCode.Text
        sheet.Cells(row + 8, Col) = cmbAction.Text
        sheet.Cells(row + 9, Col) = cmbYokeType.Text
        sheet.Cells(row + 10, Col) = cmbPort.Text
        sheet.Cells(row + 11, Col) = cmbOvrRd.Text
        sheet.Cells(row + 12, Col) = cmbDesignCode.Text
        sheet.Cells(row + 13, Col) = cmbMOC.Text
        sheet.Cells(row + 14, Col) = cmbTempTrim.Text
        sheet.Cells(row + 15, Col) = cmbCoating.Text
        sheet.Cells(row + 16, Col) = txtOrientation.Text.Trim

        ' Valve block: labels go in column C and values in column D from row 10, with units in
        ' column E where a row has one. For example, row + 5 puts the DP label, value and unit in
        ' C15, D15 and E15.
        row = 10
        Col = 3
        sheet.Cells(row + 0, Col) = LabBrand.Text
        sheet.Cells(row + 1, Col) = LabVtype.Text
        sheet.Cells(row + 2, Col) = LabVsize.Text
        sheet.Cells(row + 3, Col) = LabValveModel.Text
        sheet.Cells(row + 4, Col) = LabFilter.Text
        ' With no DP entry, C15 and E15 are blanked and D15 keeps whatever the template holds.
        ' Otherwise the unit comes from strPrUnit, which is set elsewhere on the form.
        If txtDP.Text = "" Then
            sheet.Cells(row + 5, Col) = ""
            sheet.Cells(row + 5, Col + 2) = ""
        Else
            sheet.Cells(row + 5, Col) = LabDP.Text
            sheet.Cells(row + 5, Col + 1) = txtDP.Text
            sheet.Cells(row + 5, Col + 2) = strPrUnit
        End If

        sheet.Cells(row + 6, Col) = LabVMtgBase.Text
        sheet.Cells(row + 7, Col) = LabStemDia.Text
        sheet.Cells(row + 8, Col) = LabVMCText.Text
        sheet.Cells(row + 9, Col) = LabStemMat.Text
        sheet.Cells(row + 10, Col) = LabMASTmsg.Text


        sheet.Cells(row + 0, Col + 1) = txtProductBrand.Text
        sheet.Cells(row + 1, Col + 1) = txtVtype.Text
        sheet.Cells(row + 2, Col + 1) = txtVSize.Text
        sheet.Cells(row + 3, Col + 1) = txtValveModel.Text
        sheet.Cells(row + 4, Col + 1) = txtFilter.Text

        sheet.Cells(row + 6, Col + 1) = txtVMtgBase.Text
        sheet.Cells(row + 8, Col + 1) = LabVMC.Text


        ' An empty MAST entry writes "NA" into D20 and D19 and blanks E20. Otherwise D20 gets the
        ' value, E20 the unit label and D19 the stem material, so the stem material only appears
        ' alongside a MAST value.
        If txtMAST.Text = "" Then
            sheet.Cells(row + 10, Col + 1) = "NA"
            sheet.Cells(row + 10, Col + 2) = ""
            sheet.Cells(row + 9, Col + 1) = "NA"
        Else
            sheet.Cells(row + 10, Col + 1) = txtMAST.Text
            sheet.Cells(row + 10, Col + 2) = TUnitMAST.Text
            sheet.Cells(row + 9, Col + 1) = txtStemMat.Text


        End If

        ' Stem diameter in D17: the inch option appends the radio button's own caption, and the
        ' metric option appends " mm". With neither checked nothing is written here, and the block
        ' that follows supplies the trimmed entry.
        If TxtStemdia.Text = "" Then
            sheet.Cells(row + 7, Col + 1) = ""
        ElseIf rbStemInch.Checked = True Then
            sheet.Cells(row + 7, Col + 1) = TxtStemdia.Text & " " & rbStemInch.Text.Trim
        ElseIf rbStemMetric.Checked = True Then
            sheet.Cells(row + 7, Col + 1) = TxtStemdia.Text & " mm"
        End If


        ' "Data Required" in red appears only when mounting base and stem diameter are both blank.
        ' Otherwise the mounting base takes the trimmed entry, and the stem diameter does too when
        ' no unit is selected, replacing what was written above.
        If String.IsNullOrEmpty(txtVMtgBase.Text.Trim) And String.IsNullOrEmpty(TxtStemdia.Text.Trim) Then
            sheet.Cells(row + 6, Col + 1) = "Data Required"
            sheet.Cells(row + 6, Col + 1).font.color = ColorTranslator.ToOle(Color.Red)
            sheet.Cells(row + 7, Col + 1) = "Data Required"
            sheet.Cells(row + 7, Col + 1).font.color = ColorTranslator.ToOle(Color.Red)
        Else
            sheet.Cells(row + 6, Col + 1) = txtVMtgBase.Text.Trim
            If rbStemInch.Checked = False And rbStemMetric.Checked = False Then
                sheet.Cells(row + 7, Col + 1) = TxtStemdia.Text.Trim
            End If


        End If


        ' Pressure block in rows 26–27, columns H to K. Only the valve type matched here, combined
        ' with a double-acting action, gets a second seating-pressure row. For that valve type,
        ' any action other than the three listed leaves these cells as the template has them.
        If txtVtype.Text = "Tri Lok" Then
            If cmbAction.Text = "Double Acting, Single Cylinder" Or cmbAction.Text = "Double Acting, Dual Cylinder" Then
                sheet.Cells(26, 8) = "Regulate Supply Pressure "
                sheet.Cells(26, 9) = "Unseating "
                sheet.Cells(27, 9) = "Seating "
                sheet.Cells(26, 10) = txtSupplyPressure.Text
                sheet.Cells(26, 11) = LabPU1.Text
                sheet.Cells(27, 10) = txtSeatingPr.Text
                sheet.Cells(27, 11) = LabPU2.Text
            ElseIf cmbAction.Text = "Spring Return, Fail Open (FCCW)" Then
                sheet.Cells(26, 8) = "Regulate Supply Pressure "
                sheet.Cells(26, 9) = ""
                sheet.Cells(27, 9) = ""
                sheet.Cells(26, 10) = txtSupplyPressure.Text
                sheet.Cells(26, 11) = LabPU1.Text
            ElseIf cmbAction.Text = "Spring Return, Fail Close (FCW)" Then
                sheet.Cells(26, 8) = "Supply Pressure "
                sheet.Cells(26, 9) = ""
                sheet.Cells(27, 9) = ""
                sheet.Cells(26, 10) = txtSupplyPressure.Text
                sheet.Cells(26, 11) = LabPU1.Text
            End If
        Else
            sheet.Cells(26, 8) = "Supply Pressure "
            sheet.Cells(26, 9) = ""
            sheet.Cells(27, 9) = ""
            sheet.Cells(26, 10) = txtSupplyPressure.Text
            sheet.Cells(26, 11) = LabPU1.Text
        End If
        ' Mounting kit goes in C26/D26. The user-defined brand then overrides D26, and also D18,
        ' which is still row + 8, Col + 1 from the valve block, replacing the value written there
        ' earlier with "N/A".
        sheet.Cells(26, 3) = "Mounting Kit"
        sheet.Cells(26, 4) = LabMountingKit.Text

        If txtProductBrand.Text = "User Defined" Then
            sheet.Cells(26, 3) = "Mounting Kit"
            sheet.Cells(26, 4) = "Requirment not known"
            sheet.Cells(row + 8, Col + 1) = "N/A"

        End If


        ' MOP value and unit go in J28/K28, the trimmed note in C29 and the txtSFactor text in
        ' J30.
        sheet.Cells(28, 10) = txtMOP.Text
        sheet.Cells(28, 11) = lblMOPUnit.Text
        sheet.Cells(29, 3) = LabNote.Text.Trim
        sheet.Cells(30, 10) = txtSFactor.Text


        ' Torque block from C32: labels in column C, values in D and units in E. Only the "3
        ' Values" and "6 Values" choices write here; any other display text leaves rows 32 onward
        ' and the valve-torque cells below unwritten.
        row = 32
        Col = 3

        If cmbValveDisplay.Text.Trim = "3 Values" Then
            sheet.Cells(row + 0, Col) = lblBreakOut.Text
            sheet.Cells(row + 1, Col) = lblRun.Text
            ' The third row's label joins the seating label with LabSeat's text.
            sheet.Cells(row + 2, Col) = lblSeating1.Text & " " & LabSeat.Text

            sheet.Cells(row + 0, Col + 1) = txtBreakIn.Text
            sheet.Cells(row + 1, Col + 1) = txtRun1.Text
            sheet.Cells(row + 2, Col + 1) = txtSeating.Text

            ' ElsaTo adds a second value column in E, which pushes the units from column E to
            ' column F.
            If txtProductBrand.Text.Trim = "ElsaTo" Then

                sheet.Cells(row + 0, Col + 2) = txtFBOpen1.Text.Trim
                sheet.Cells(row + 1, Col + 2) = txtFBRunning1.Text.Trim
                sheet.Cells(row + 2, Col + 2) = txtFBEndClose1.Text.Trim

                sheet.Cells(row + 0, Col + 3) = TUnit1.Text
                sheet.Cells(row + 1, Col + 3) = TUnit2.Text
                sheet.Cells(row + 2, Col + 3) = TUnit6.Text
            Else
                sheet.Cells(row + 0, Col + 2) = TUnit1.Text
                sheet.Cells(row + 1, Col + 2) = TUnit2.Text
                sheet.Cells(row + 2, Col + 2) = TUnit6.Text

            End If

            ' Actuator side of the 3-value table: labels in H32–H34, values in I, units in J and
            ' the *SF fields in K.
            row = 32
            Col = 8

            sheet.Cells(row + 0, Col) = lbA.Text
            sheet.Cells(row + 1, Col) = lbG.Text
            sheet.Cells(row + 2, Col) = lbF.Text

            sheet.Cells(row + 0, Col + 1) = txtA.Text
            sheet.Cells(row + 1, Col + 1) = txtG.Text
            sheet.Cells(row + 2, Col + 1) = txtF.Text

            sheet.Cells(row + 0, Col + 2) = TUnitA.Text
            sheet.Cells(row + 1, Col + 2) = TUnitG.Text
            sheet.Cells(row + 2, Col + 2) = TUnitF.Text

            sheet.Cells(row + 0, Col + 3) = txtASF.Text
            sheet.Cells(row + 1, Col + 3) = txtGSF.Text
            sheet.Cells(row + 2, Col + 3) = txtFSF.Text

        ElseIf cmbValveDisplay.Text.Trim = "6 Values" Then
            ' row is still 32 from the reset before the If, so the six rows run from C32 to C37.
            sheet.Cells(row + 0, Col) = lblBreakOut.Text
            sheet.Cells(row + 1, Col) = lblRun.Text
            sheet.Cells(row + 2, Col) = lblSeating.Text
            sheet.Cells(row + 3, Col) = lblBreakout1.Text
            sheet.Cells(row + 4, Col) = lblRun1.Text
            sheet.Cells(row + 5, Col) = lblSeating1.Text & " " & LabSeat.Text

            sheet.Cells(row + 0, Col + 1) = txtBreakIn.Text
            sheet.Cells(row + 1, Col + 1) = txtRun1.Text
            sheet.Cells(row + 2, Col + 1) = txtEnd.Text
            sheet.Cells(row + 3, Col + 1) = txtBreakOut.Text
            sheet.Cells(row + 4, Col + 1) = txtRun2.Text
            sheet.Cells(row + 5, Col + 1) = txtSeating.Text

            If txtProductBrand.Text.Trim = "ElsaTo" Then

                sheet.Cells(row + 0, Col + 2) = txtFBOpen1.Text.Trim
                sheet.Cells(row + 1, Col + 2) = txtFBRunning1.Text.Trim
                sheet.Cells(row + 2, Col + 2) = txtFBEndOpen1.Text.Trim
                sheet.Cells(row + 3, Col + 2) = txtFBClose1.Text.Trim
                sheet.Cells(row + 4, Col + 2) = txtFBRunClose1.Text.Trim
                sheet.Cells(row + 5, Col + 2) = txtFBEndClose1.Text.Trim

                sheet.Cells(row + 0, Col + 3) = TUnit1.Text
                sheet.Cells(row + 1, Col + 3) = TUnit2.Text
                sheet.Cells(row + 2, Col + 3) = TUnit3.Text
                sheet.Cells(row + 3, Col + 3) = TUnit4.Text
                sheet.Cells(row + 4, Col + 3) = TUnit5.Text
                sheet.Cells(row + 5, Col + 3) = TUnit6.Text
            Else
                sheet.Cells(row + 0, Col + 2) = TUnit1.Text
                sheet.Cells(row + 1, Col + 2) = TUnit2.Text
                sheet.Cells(row + 2, Col + 2) = TUnit3.Text
                sheet.Cells(row + 3, Col + 2) = TUnit4.Text
                sheet.Cells(row + 4, Col + 2) = TUnit5.Text
                sheet.Cells(row + 5, Col + 2) = TUnit6.Text
            End If

            ' Actuator side of the 6-value table fills H32 through K37 in the same column layout
            ' as the 3-value case.
            row = 32
            Col = 8

            sheet.Cells(row + 0, Col) = lbA.Text
            sheet.Cells(row + 1, Col) = lbG.Text
            sheet.Cells(row + 2, Col) = lbC.Text
            sheet.Cells(row + 3, Col) = lbD.Text
            sheet.Cells(row + 4, Col) = lbE.Text
            sheet.Cells(row + 5, Col) = lbF.Text

            sheet.Cells(row + 0, Col + 1) = txtA.Text
            sheet.Cells(row + 1, Col + 1) = txtG.Text
            sheet.Cells(row + 2, Col + 1) = txtC.Text
            sheet.Cells(row + 3, Col + 1) = txtD.Text
            sheet.Cells(row + 4, Col + 1) = txtE.Text
            sheet.Cells(row + 5, Col + 1) = txtF.Text

            sheet.Cells(row + 0, Col + 2) = TUnitA.Text
            sheet.Cells(row + 1, Col + 2) = TUnitG.Text
            sheet.Cells(row + 2, Col + 2) = TUnitC.Text
            sheet.Cells(row + 3, Col + 2) = TUnitD.Text
            sheet.Cells(row + 4, Col + 2) = TUnitE.Text
            sheet.Cells(row + 5, Col + 2) = TUnitF.Text

            sheet.Cells(row + 0, Col + 3) = txtASF.Text
            sheet.Cells(row + 1, Col + 3) = txtGSF.Text
            sheet.Cells(row + 2, Col + 3) = txtCSF.Text
            sheet.Cells(row + 3, Col + 3) = txtDSF.Text
            sheet.Cells(row + 4, Col + 3) = txtESF.Text
            sheet.Cells(row + 5, Col + 3) = txtFSF.Text

        End If


        If USERDEF.Trim = "User Defined" Then
            sheet.Cells(79, 2) = System.Security.Principal.WindowsIdentity.GetCurrent().Name & " , " & Format(DateTime.Now, "dd-MMM-yyyy") & " / " & "User Input"
        Else
            sheet.Cells(79, 2) = System.Security.Principal.WindowsIdentity.GetCurrent().Name & " , " & Format(DateTime.Now, "dd-MMM-yyyy") 'Engg Name & Date
        End If


        ' And binds tighter than Or, so the test is (both sensor values set) Or (both monitor
        ' values set). Once either pair is complete, each of rows 70–73 is filled or cleared on
        ' its own.
        If (Not String.IsNullOrEmpty(S54BPN) And Not String.IsNullOrEmpty(S54Kit) _
            Or (Not String.IsNullOrEmpty(VSMNO) And Not String.IsNullOrEmpty(VSMMNO))) Then

            If String.IsNullOrEmpty(S54BPN.Trim) Then
                sheet.Cells(70, 8) = ""
            Else
                sheet.Cells(70, 8) = "S54 Bray Sensor Part#"
                sheet.Cells(70, 9) = S54BPN.Trim
            End If
            If String.IsNullOrEmpty(S54Kit.Trim) Then
                sheet.Cells(71, 8) = ""
            Else
                sheet.Cells(71, 8) = "S54 Mounting Kit#"
                sheet.Cells(71, 9) = S54Kit.Trim
            End If
            If String.IsNullOrEmpty(VSMNO.Trim) Then
                sheet.Cells(72, 8) = ""
            Else
                sheet.Cells(72, 8) = "S5x Valve Status Monitor#"
                sheet.Cells(72, 9) = VSMNO.Trim
            End If
            If String.IsNullOrEmpty(VSMMNO) OrElse String.IsNullOrEmpty(VSMMNO.Trim) Then
                sheet.Cells(73, 8) = ""
            Else
                sheet.Cells(73, 8) = "S5x Valve Mounting#"
                sheet.Cells(73, 9) = VSMMNO.Trim
            End If
        Else
            ' Yes continues and leaves rows 70–73 as the template has them. No and Cancel (closing
            ' the box also returns Cancel) close the workbook unsaved and quit Excel, so no hidden
            ' instance is left running.
            Select Case MsgBox("S54 Or S5x Part Nos are Not selected, Do you want Continue?", MsgBoxStyle.YesNoCancel, "S54 Sensor Or S5x Valve Moniter Status")
                Case vbCancel
                    cwbbook.Close(SaveChanges:=False)
                    Excelapp.Quit()
                    Exit Sub
                Case vbYes


                Case vbNo
                    cwbbook.Close(SaveChanges:=False)
                    Excelapp.Quit()
                    Exit Sub
            End Select

        End If


        ' iC counts the rows written into the curve table, and M indexes the graph arrays.
        Dim iC, M As Integer

        iC = 0 ' Counting for rows
        ' The curve table's header is row 39 and its data fills rows 40–58 in columns O to Q, with
        ' the header also covering R and S.
        row = 40
        Col = 15

        If cmbAction.Text = "Spring Return, Fail Close (FCW)" Then
            sheet.Cells(row - 1, Col + 0) = "Pneumatic"
            sheet.Cells(row - 1, Col + 1) = "Spring"
            sheet.Cells(row - 1, Col + 2) = ""
            sheet.Cells(row - 1, Col + 3) = "Valve Torque"
            sheet.Cells(row - 1, Col + 4) = ""

            ' Fail-close reads the arrays from index 18 down to 0, giving 19 rows: M = 18 lands in
            ' O40 and M = 0 in O58. The arrays need at least 19 elements.
            M = 18
            Do Until M < 0

                sheet.Cells(row + iC, Col + 0) = GraphPneumaticTorqueArray(M)  ' Pneumatic Torque Values
                sheet.Cells(row + iC, Col + 1) = GraphSpringTorqueArray(M)  ' Spring Torque Values
                sheet.Cells(row + iC, Col + 2) = ""

                M -= 1
                iC += 1
            Loop

        End If

        If cmbAction.Text = "Spring Return, Fail Open (FCCW)" Then

            sheet.Cells(row - 1, Col + 0) = "Pneumatic"
            sheet.Cells(row - 1, Col + 1) = "Spring"
            sheet.Cells(row - 1, Col + 2) = ""
            sheet.Cells(row - 1, Col + 3) = "Valve Torque"
            sheet.Cells(row - 1, Col + 4) = ""

            ' Fail-open reads the same arrays in ascending order, so index 0 lands on row 40 and
            ' index 18 on row 58.
            M = 0
            Do Until M > 18
                sheet.Cells(row + iC, Col + 0) = GraphPneumaticTorqueArray(M)  ' Pneumatic Torque Values
                sheet.Cells(row + iC, Col + 1) = GraphSpringTorqueArray(M)  ' Spring Torque Values
                sheet.Cells(row + iC, Col + 2) = ""

                M += 1
                iC += 1

            Loop
        End If

        ' Double acting leaves the spring column P blank. Column Q gets a seating curve from the
        ' second array only for the matched valve type, in the same descending order. The three
        ' action strings differ, so at most one of these loops runs and iC starts from 0.
        If cmbAction.Text = "Double Acting, Single Cylinder" Or cmbAction.Text = "Double Acting, Dual Cylinder" Then
            If txtVtype.Text = "Tri Lok" Then
                sheet.Cells(row - 1, Col + 0) = "Pneumatic (Unseating)"
                sheet.Cells(row - 1, Col + 1) = ""
                sheet.Cells(row - 1, Col + 2) = "Pneumatic (Seating)"
                sheet.Cells(row - 1, Col + 3) = "Valve Torque"
                sheet.Cells(row - 1, Col + 4) = ""
            Else
                sheet.Cells(row - 1, Col + 0) = "Pneumatic"
                sheet.Cells(row - 1, Col + 1) = ""
                sheet.Cells(row - 1, Col + 2) = ""
                sheet.Cells(row - 1, Col + 3) = "Valve Torque"
                sheet.Cells(row - 1, Col + 4) = ""
            End If
            M = 18
            Do Until M < 0
                sheet.Cells(row + iC, Col + 0) = GraphPneumaticTorqueArray(M)  ' Pneumatic Torque Values
                sheet.Cells(row + iC, Col + 1) = ""


                If txtVtype.Text = "Tri Lok" Then
                    sheet.Cells(row + iC, Col + 2) = GraphPneumaticTorqueArray2(M)  ' Pneumatic Torque Values
                Else
                    sheet.Cells(row + iC, Col + 2) = ""
                End If

                M -= 1
                iC += 1
            Loop
        End If

        ' Valve torque points go to R40/S40, R49/S49 and R58/S58. These are the first, middle (40
        ' + 9) and last (40 + 18) rows of the curve table, under the "Valve Torque" header in R39.
        If cmbValveDisplay.Text.Trim = "3 Values" Then
            sheet.Cells(40, 18) = Convert.ToDouble(txtBreakIn.Text).ToString(
                                    System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
            sheet.Cells(40, 19) = Convert.ToDouble(txtSeating.Text).ToString(
                                    System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

            sheet.Cells(49, 18) = Convert.ToDouble(txtRun1.Text).ToString(
                                    System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
            sheet.Cells(49, 19) = Convert.ToDouble(txtRun2.Text).ToString(
                                    System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

            sheet.Cells(58, 18) = Convert.ToDouble(txtEnd.Text).ToString(
                                    System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
            sheet.Cells(58, 19) = Convert.ToDouble(txtBreakOut.Text).ToString(
                                    System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))


        ElseIf cmbValveDisplay.Text.Trim = "6 Values" Then
            ' Writes the same six cells from the same fields as the 3-value branch.
            sheet.Cells(40, 18) = Convert.ToDouble(txtBreakIn.Text).ToString(
                                   System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
            sheet.Cells(40, 19) = Convert.ToDouble(txtSeating.Text).ToString(
                                   System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

            sheet.Cells(49, 18) = Convert.ToDouble(txtRun1.Text).ToString(
                                   System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
            sheet.Cells(49, 19) = Convert.ToDouble(txtRun2.Text).ToString(
                                   System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

            sheet.Cells(58, 18) = Convert.ToDouble(txtEnd.Text).ToString(
                                   System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
            sheet.Cells(58, 19) = Convert.ToDouble(txtBreakOut.Text).ToString(
                                   System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))

        End If


        ' Custom thread: a header goes in H62 and the adapter text in I63/J63, built from the
        ' standard port and the custom spec. For example, "1/4" and "G1/4" give "1/4 NPT Male To
        ' G1/4 Female Adapter". GetSealKit then starts at row 63 in column H, one row lower than
        ' in the standard case.
        If cmbPort.Text.Trim = "Single, Custom Thread" Then
            sheet.Cells(62, 8) = "Additonal Fittings"
            sheet.Cells(63, 9) = "Adaptor :"
            sheet.Cells(63, 10) = txt_Ports.Text + " NPT Male To " + txt_PortsCustom.Text.Trim + " Female Adapter"

            GetSealKit(63, 8, sheet)

        ElseIf cmbPort.Text.Trim = "Dual, Custom Thread" Then
            sheet.Cells(62, 8) = "Additonal Fittings"
            sheet.Cells(63, 9) = "Adaptor :"
            sheet.Cells(63, 10) = txt_Ports.Text + " NPT Male To " + txt_PortsCustom.Text.Trim + " Female Adapter"
            ' The dual-port case adds a quantity in K63.
            sheet.Cells(63, 11) = "4 Qty"
            GetSealKit(63, 8, sheet)
        Else
            GetSealKit(62, 8, sheet)
        End If

        ' All eight orientation pictures are hidden first, so an orientation text that matches no
        ' branch leaves none shown. A name missing from the template makes the lookup throw.
        sheet.Pictures("1H1").Visible = False
        sheet.Pictures("1h2").Visible = False
        sheet.Pictures("2H1").Visible = False
        sheet.Pictures("2H2").Visible = False
        sheet.Pictures("3H1").Visible = False
        sheet.Pictures("3H2").Visible = False
        sheet.Pictures("4H1").Visible = False
        sheet.Pictures("4H2").Visible = False

        ' Each branch shows exactly one picture; the 4V1 and 4V2 codes show the pictures named 4H1
        ' and 4H2.
        If txtOrientation.Text.Trim = "1H1" Then
            sheet.Pictures("1H1").Visible = True
            sheet.Pictures("1H2").Visible = False
            sheet.Pictures("2H1").Visible = False
            sheet.Pictures("2H2").Visible = False
            sheet.Pictures("3H1").Visible = False
            sheet.Pictures("3H2").Visible = False
            sheet.Pictures("4H1").Visible = False
            sheet.Pictures("4H2").Visible = False
        ElseIf txtOrientation.Text.Trim = "1H2" Then
            sheet.Pictures("1H1").Visible = False
            sheet.Pictures("1H2").Visible = True
            sheet.Pictures("2H1").Visible = False
            sheet.Pictures("2H2").Visible = False
            sheet.Pictures("3H1").Visible = False
            sheet.Pictures("3H2").Visible = False
            sheet.Pictures("4H1").Visible = False
            sheet.Pictures("4H2").Visible = False
        ElseIf txtOrientation.Text.Trim = "2H1" Then
            sheet.Pictures("1H1").Visible = False
            sheet.Pictures("1H2").Visible = False
            sheet.Pictures("2H1").Visible = True
            sheet.Pictures("2H2").Visible = False
            sheet.Pictures("3H1").Visible = False
            sheet.Pictures("3H2").Visible = False
            sheet.Pictures("4H1").Visible = False
            sheet.Pictures("4H2").Visible = False
        ElseIf txtOrientation.Text.Trim = "2H2" Then
            sheet.Pictures("1H1").Visible = False
            sheet.Pictures("1H2").Visible = False
            sheet.Pictures("2H1").Visible = False
            sheet.Pictures("2H2").Visible = True
            sheet.Pictures("3H1").Visible = False
            sheet.Pictures("3H2").Visible = False
            sheet.Pictures("4H1").Visible = False
            sheet.Pictures("4H2").Visible = False
        ElseIf txtOrientation.Text.Trim = "3H1" Then
            sheet.Pictures("1H1").Visible = False
            sheet.Pictures("1H2").Visible = False
            sheet.Pictures("2H1").Visible = False
            sheet.Pictures("2H2").Visible = False
            sheet.Pictures("3H1").Visible = True
            sheet.Pictures("3H2").Visible = False
            sheet.Pictures("4H1").Visible = False
            sheet.Pictures("4H2").Visible = False
        ElseIf txtOrientation.Text.Trim = "3H2" Then
            sheet.Pictures("1H1").Visible = False
            sheet.Pictures("1H2").Visible = False
            sheet.Pictures("2H1").Visible = False
            sheet.Pictures("2H2").Visible = False
            sheet.Pictures("3H1").Visible = False
            sheet.Pictures("3H2").Visible = True
            sheet.Pictures("4H1").Visible = False
            sheet.Pictures("4H2").Visible = False

        ElseIf txtOrientation.Text.Trim = "4V1" Then
            sheet.Pictures("1H1").Visible = False
            sheet.Pictures("1H2").Visible = False
            sheet.Pictures("2H1").Visible = False
            sheet.Pictures("2H2").Visible = False
            sheet.Pictures("3H1").Visible = False
            sheet.Pictures("3H2").Visible = False
            sheet.Pictures("4H1").Visible = True
            sheet.Pictures("4H2").Visible = False

        ElseIf txtOrientation.Text.Trim = "4V2" Then
            sheet.Pictures("1H1").Visible = False
            sheet.Pictures("1H2").Visible = False
            sheet.Pictures("2H1").Visible = False
            sheet.Pictures("2H2").Visible = False
            sheet.Pictures("3H1").Visible = False
            sheet.Pictures("3H2").Visible = False
            sheet.Pictures("4H1").Visible = False
            sheet.Pictures("4H2").Visible = True
        End If

        ' The PED picture is shown only when PED equals 1; every other value hides it.
        If PED = 1 Then
            sheet.Pictures("PED").Visible = True
        ElseIf PED = 0 Then
            sheet.Pictures("PED").Visible = False
        Else
            sheet.Pictures("PED").Visible = False
        End If

        ' The sheet ends protected with contents, drawing objects and scenarios locked, whatever
        ' protection state the template had.
        sheet.Unprotect(Password:="<sheet-password>")

        sheet.Protect(DrawingObjects:=True, Contents:=True, Scenarios:=True, _
            Password:="<sheet-password>")

        ' Shown last, so the user only sees the completed, protected workbook.
        Excelapp.Visible = True

        ' Reached only on paths that did not exit earlier, so an abandoned export does not make
        ' this call; it passes a fixed code.
        frmValveActuatorSizing.Instance.UserDataInsert("S98")


    End Sub

End Class
