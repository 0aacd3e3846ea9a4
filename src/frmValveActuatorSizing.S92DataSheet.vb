' Builds an S92/93 actuator sizing data sheet in Excel from the form's current inputs and results.
' The click handler starts Excel through late binding and opens a new workbook from a
' brand-specific template. It then writes fixed cells for valve data, actuator data, air supply,
' torque tables and accessory part numbers, protects the sheet and shows Excel. Besides the
' controls, it reads fields such as strPrUnit, eValveMtgFlg, eStemDia and the S54/S5x part
' numbers, which must already be set by the time of the click. It ends by passing the tag "S92/93"
' to UserDataInsert.
Imports ActuatorSizing.ConnectDB

Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    Private Sub btS92DataSheet_Click(sender As System.Object, e As System.EventArgs) Handles btS92DataSheet.Click
        Dim S92Act As String
        Dim xFilePath As String
        Dim xTemplate As String
        Dim x, y As Integer
        Dim Ftype As String
        ' These are declared as Object, so every Excel call below is late-bound and resolved at
        ' run time. Because of that, no interop reference is needed.
        Dim xlApp As Object
        Dim xlBook As Object
        Dim xlSheet As Object

        ' This starts a new Excel instance. Each path below either quits this instance or leaves
        ' it visible to the user.
        xlApp = CreateObject("Excel.Application")

        ' The templates are expected in a Database folder next to the running executable.
        xFilePath = System.IO.Path.GetDirectoryName(Application.ExecutablePath)

        ' The brand is tested first, so each of the two named brands always gets its own template,
        ' even when chkUDOnly is ticked. Any other brand uses the user-defined template only when
        ' that box is ticked, and the default template otherwise.
        If cmbProductBrand.Text.Trim = "Calrivan" Then
            xTemplate = xFilePath & "\Database\S92ActSizingData.xlsx"
        ElseIf cmbProductBrand.Text.Trim = "ElsaTo" Then
            xTemplate = xFilePath & "\Database\S92ActSizingDataElsaTo.xlsx"
        Else
            If Me.chkUDOnly.Checked = True Then
                xTemplate = xFilePath & "\Database\S92ActSizingDataUserDefine.xlsx"
            Else
                xTemplate = xFilePath & "\Database\S92ActSizingData.xlsx"
            End If
        End If

        ' Passing Template creates a new unsaved workbook based on the file. The template file
        ' itself is left unchanged.
        xlBook = xlApp.Workbooks.Add(Template:=xTemplate)

        xlSheet = xlBook.ActiveSheet
        S92Act = ""

        ' These are header cells D4 and K4.
        xlSheet.cells(4, 4) = "Version : ActSize V4.3"
        xlSheet.Cells(4, 11) = Date.Today

        ' Cells takes (row, column), so x is the row and y is the column. The valve block
        ' therefore fills D10 through D20.
        x = 10
        y = 4

        If Me.chkUDOnly.Checked = True Then
            ' In user-defined mode the brand cell shows the fixed text instead of the combo's
            ' value.
            xlSheet.Cells(x + 0, y) = "User Defined"
        Else
            xlSheet.Cells(x + 0, y) = cmbProductBrand.Text
        End If
        xlSheet.Cells(x + 1, y) = cmbVtype.Text
        xlSheet.Cells(x + 2, y) = cmbVSize.Text & "  " & Me.lbSizeUnit.Text
        xlSheet.Cells(x + 3, y) = cmbValveModel.Text
        xlSheet.Cells(x + 4, y) = cmbFilter1.Text & " - " & cmbFilter2.Text
        xlSheet.Cells(x + 5, y) = CmbDP.Text & " " & strPrUnit
        xlSheet.Cells(x + 6, y) = eValveMtgFlg
        xlSheet.Cells(x + 7, y) = eStemDia & " inch"
        xlSheet.Cells(x + 8, y) = Me.txtVMC.Text
        xlSheet.Cells(x + 9, y) = Me.CmbStemMat.Text
        xlSheet.Cells(x + 10, y) = txtM.Text & " " & TUnitM.Text

        ' The actuator block sits in column I. Its entries fill rows 10 to 14, and the failure
        ' type goes to row 15.
        x = 9
        y = 9
        xlSheet.Cells(x + 1, y) = txtS92ActModel.Text
        xlSheet.Cells(x + 2, y) = txtS92ActSize.Text
        xlSheet.Cells(x + 3, y) = txtS92NoSpring.Text
        xlSheet.Cells(x + 4, y) = cmbS92ActOrientation.Text
        xlSheet.Cells(x + 5, y) = cmbS92Override.Text

        ' If neither action radio button is checked, Ftype stays empty and I15 is blank. Spring
        ' return with no fail mode chosen gives just "Spring Return".
        Ftype = String.Empty
        If rbS92SpringRetrun.Checked = True Then
            Ftype = "Spring Return"
            If rbS92FC.Checked = True Then
                Ftype = Ftype & ", Fail Close (FCW)"
            ElseIf rbS92FO.Checked = True Then
                Ftype = Ftype & ", Fail Open (FCCW)"
            ElseIf rbS92InPlace.Checked = True Then
                Ftype = Ftype & ", " & rbS92InPlace.Text
            End If
        ElseIf rbS92Double.Checked = True Then
            Ftype = "Double Acting"
        End If

        xlSheet.Cells(x + 6, y) = Ftype

        ' The air supply goes in I25 with its pressure unit in J25. The service factor goes in
        ' I28.
        x = 24
        y = 8
        xlSheet.Cells(x + 1, y + 1) = cmbS92AirSupply.Text
        xlSheet.Cells(x + 1, y + 2) = strPrUnit
        x = 28
        y = 8
        xlSheet.Cells(x, y + 1) = cmbSFactor.Text

        ' The torque table starts at C30. cmbValveDisplay decides whether 3 or 6 rows are written;
        ' any other text leaves the whole area from row 30 empty.
        x = 30
        y = 3

        If cmbValveDisplay.Text.Trim = "3 Values" Then
            xlSheet.Cells(x + 0, y) = lblBreakOut.Text
            xlSheet.Cells(x + 1, y) = lblRun.Text
            ' Here the third row uses lblSeating1 plus LabSeat, which is the same label the
            ' six-row layout puts on its last row.
            xlSheet.Cells(x + 2, y) = lblSeating1.Text & " " & Me.LabSeat.Text
            xlSheet.Cells(x + 0, y + 1) = Me.txtBreakIn.Text
            xlSheet.Cells(x + 1, y + 1) = Me.txtRun1.Text
            xlSheet.Cells(x + 2, y + 1) = txtSeating.Text
            ' The ElsaTo template takes each value twice, in columns D and E, so its units move
            ' one column right to F. The other templates put units in E.
            If cmbProductBrand.Text.Trim = "ElsaTo" Then
                xlSheet.Cells(x + 0, y + 2) = Me.txtBreakIn.Text
                xlSheet.Cells(x + 1, y + 2) = Me.txtRun1.Text
                xlSheet.Cells(x + 2, y + 2) = txtSeating.Text
                xlSheet.Cells(x + 0, y + 3) = TUnit1.Text
                xlSheet.Cells(x + 1, y + 3) = TUnit2.Text
                xlSheet.Cells(x + 2, y + 3) = TUnit6.Text
            Else
                xlSheet.Cells(x + 0, y + 2) = TUnit1.Text
                xlSheet.Cells(x + 1, y + 2) = TUnit2.Text
                xlSheet.Cells(x + 2, y + 2) = TUnit6.Text
            End If

            ' The second table starts at H30, with labels in H, values in I, units in J and
            ' factors in K.
            x = 30
            y = 8

            xlSheet.Cells(x + 0, y) = lbA.Text
            xlSheet.Cells(x + 1, y) = lbG.Text
            xlSheet.Cells(x + 2, y) = lbF.Text
            xlSheet.Cells(x + 0, y + 1) = txtA.Text
            xlSheet.Cells(x + 1, y + 1) = txtG.Text
            xlSheet.Cells(x + 2, y + 1) = txtF.Text
            xlSheet.Cells(x + 0, y + 2) = TUnitA.Text
            xlSheet.Cells(x + 1, y + 2) = TUnitG.Text
            xlSheet.Cells(x + 2, y + 2) = TUnitF.Text
            xlSheet.Cells(x + 0, y + 3) = txtASF.Text
            xlSheet.Cells(x + 1, y + 3) = txtGSF.Text
            xlSheet.Cells(x + 2, y + 3) = txtFSF.Text

        ElseIf cmbValveDisplay.Text.Trim = "6 Values" Then

            ' The six-row layout reuses rows 30 to 35 starting at column C. In the 3-value case,
            ' txtBreakIn, txtRun1 and txtSeating fill rows 30, 31 and 32; here they land on rows
            ' 30, 31 and 35.
            xlSheet.Cells(x + 0, y) = lblBreakOut.Text
            xlSheet.Cells(x + 1, y) = lblRun.Text
            xlSheet.Cells(x + 2, y) = lblSeating.Text
            xlSheet.Cells(x + 3, y) = lblBreakout1.Text
            xlSheet.Cells(x + 4, y) = lblRun1.Text
            xlSheet.Cells(x + 5, y) = lblSeating1.Text & " " & Me.LabSeat.Text

            xlSheet.Cells(x + 0, y + 1) = Me.txtBreakIn.Text
            xlSheet.Cells(x + 1, y + 1) = Me.txtRun1.Text
            xlSheet.Cells(x + 2, y + 1) = txtEnd.Text
            xlSheet.Cells(x + 3, y + 1) = txtBreakOut.Text
            xlSheet.Cells(x + 4, y + 1) = txtRun2.Text
            xlSheet.Cells(x + 5, y + 1) = txtSeating.Text

            If cmbProductBrand.Text.Trim = "ElsaTo" Then

                xlSheet.Cells(x + 0, y + 2) = Me.txtBreakIn.Text
                xlSheet.Cells(x + 1, y + 2) = Me.txtRun1.Text
                xlSheet.Cells(x + 2, y + 2) = txtEnd.Text
                xlSheet.Cells(x + 3, y + 2) = txtBreakOut.Text
                xlSheet.Cells(x + 4, y + 2) = txtRun2.Text
                xlSheet.Cells(x + 5, y + 2) = txtSeating.Text
                xlSheet.Cells(x + 0, y + 3) = TUnit1.Text
                xlSheet.Cells(x + 1, y + 3) = TUnit2.Text
                xlSheet.Cells(x + 2, y + 3) = TUnit3.Text
                xlSheet.Cells(x + 3, y + 3) = TUnit4.Text
                xlSheet.Cells(x + 4, y + 3) = TUnit5.Text
                xlSheet.Cells(x + 5, y + 3) = TUnit6.Text
            Else
                xlSheet.Cells(x + 0, y + 2) = TUnit1.Text
                xlSheet.Cells(x + 1, y + 2) = TUnit2.Text
                xlSheet.Cells(x + 2, y + 2) = TUnit3.Text
                xlSheet.Cells(x + 3, y + 2) = TUnit4.Text
                xlSheet.Cells(x + 4, y + 2) = TUnit5.Text
                xlSheet.Cells(x + 5, y + 2) = TUnit6.Text
            End If

            ' This table has the same H to K layout as the three-value case, extended to six rows.
            x = 30
            y = 8


            xlSheet.Cells(x + 0, y) = lbA.Text
            xlSheet.Cells(x + 1, y) = lbG.Text
            xlSheet.Cells(x + 2, y) = lbC.Text
            xlSheet.Cells(x + 3, y) = lbD.Text
            xlSheet.Cells(x + 4, y) = lbE.Text
            xlSheet.Cells(x + 5, y) = lbF.Text

            xlSheet.Cells(x + 0, y + 1) = txtA.Text
            xlSheet.Cells(x + 1, y + 1) = txtG.Text
            xlSheet.Cells(x + 2, y + 1) = txtC.Text
            xlSheet.Cells(x + 3, y + 1) = txtD.Text
            xlSheet.Cells(x + 4, y + 1) = txtE.Text
            xlSheet.Cells(x + 5, y + 1) = txtF.Text
            xlSheet.Cells(x + 0, y + 2) = TUnitA.Text
            xlSheet.Cells(x + 1, y + 2) = TUnitG.Text
            xlSheet.Cells(x + 2, y + 2) = TUnitC.Text
            xlSheet.Cells(x + 3, y + 2) = TUnitD.Text
            xlSheet.Cells(x + 4, y + 2) = TUnitE.Text
            xlSheet.Cells(x + 5, y + 2) = TUnitF.Text
            xlSheet.Cells(x + 0, y + 3) = txtASF.Text
            xlSheet.Cells(x + 1, y + 3) = txtGSF.Text
            xlSheet.Cells(x + 2, y + 3) = txtCSF.Text
            xlSheet.Cells(x + 3, y + 3) = txtDSF.Text
            xlSheet.Cells(x + 4, y + 3) = txtESF.Text
            xlSheet.Cells(x + 5, y + 3) = txtFSF.Text

        End If


        ' The footer in B70 records the Windows account name and the current date. In user-defined
        ' mode, " / User Input" is appended.
        If chkUDOnly.Checked = True Then
            xlSheet.Cells(70, 2) = System.Security.Principal.WindowsIdentity.GetCurrent.Name & " , " & Format(Date.Now, "dd-MMM-yyyy") & " / User Input"
        Else
            xlSheet.Cells(70, 2) = System.Security.Principal.WindowsIdentity.GetCurrent.Name & " , " & Format(Date.Now, "dd-MMM-yyyy")
        End If


        ' The accessory rows 53 to 56 are written only when at least one pair is complete: sensor
        ' part with kit, or monitor with mounting. Each blank value clears its label in column H.
        ' For example, with both S54 values set and VSMNO empty, rows 53 and 54 get a label in H
        ' and a value in I, while H55 and H56 are blanked.
        If (Not String.IsNullOrEmpty(S54BPN) And Not String.IsNullOrEmpty(S54Kit)) Or (Not String.IsNullOrEmpty(VSMNO) And Not String.IsNullOrEmpty(VSMMNO)) Then
            If String.IsNullOrEmpty(S54BPN) Then
                xlSheet.Cells(53, 8) = ""
            Else
                xlSheet.Cells(53, 8) = "S54 Calrivan Sensor Part#"
                xlSheet.Cells(53, 9) = S54BPN
            End If

            If String.IsNullOrEmpty(S54Kit) Then
                xlSheet.Cells(54, 8) = ""
            Else
                xlSheet.Cells(54, 8) = "S54 Mounting Kit#"
                xlSheet.Cells(54, 9) = S54Kit
            End If

            If String.IsNullOrEmpty(VSMNO) Then
                xlSheet.Cells(55, 8) = ""
            Else
                xlSheet.Cells(55, 8) = "S5x Valve Status Monitor#"
                xlSheet.Cells(55, 9) = VSMNO
            End If

            If String.IsNullOrEmpty(VSMMNO) Then
                xlSheet.Cells(56, 8) = ""
            Else
                xlSheet.Cells(56, 8) = "S5x Valve Mounting#"
                xlSheet.Cells(56, 9) = VSMMNO
            End If
        Else
            ' Answering Yes matches no Case, so the code carries on and produces the sheet without
            ' accessory rows.
            Select Case MsgBox("S54 Or S5x Part Nos are Not selected, Do you want Continue?", MsgBoxStyle.YesNoCancel, "S54 Sensor Or S5x Valve Moniter Status")
                ' Cancel and No both discard the workbook and quit Excel before returning. This
                ' means no hidden Excel instance is left behind and UserDataInsert is not called.
                Case MsgBoxResult.Cancel
                    xlBook.Close(SaveChanges:=False)
                    xlApp.Quit()
                    Exit Sub
                Case MsgBoxResult.No
                    xlBook.Close(SaveChanges:=False)
                    xlApp.Quit()
                    Exit Sub
            End Select
        End If

        ' Unprotecting and then protecting with the same password locks the cell contents, drawing
        ' objects and scenarios before the user sees the sheet.
        xlSheet.Unprotect(Password:="P@ssw0rd")
        xlSheet.Protect(DrawingObjects:=True, Contents:=True, Scenarios:=True, Password:="P@ssw0rd")
        ' Excel becomes visible only at this point. The workbook is still unsaved, so saving it is
        ' left to the user.
        xlApp.Visible = True

        ' This runs only after the sheet has been shown, never on the Cancel or No paths.
        UserDataInsert("S92/93")

    End Sub

End Class
