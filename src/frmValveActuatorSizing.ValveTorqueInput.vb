' Manages the valve torque inputs of the actuator sizing form: differential pressure, valve type,
' safety factor, supply pressure and six torque rows. Each input change passes through
' TorqueIntoFS, which multiplies every non-empty torque row by the safety factor and writes the
' rounded product into a paired box. Promptmessage then blanks the previously selected actuator,
' its torque, its S92 details and its chart. The form-level string sTextChange controls this
' chain. Torque textbox handlers set it to "TextChange" around TorqueIntoFS so that Promptmessage
' also runs, leave it at "SelectedActSize", and skip recalculation entirely while it holds
' "ValveAssigned".
Imports System.Runtime.InteropServices
Imports System.Resources
Imports System.Globalization
Imports System.Text.RegularExpressions

Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

#Region " Global Variable "

#End Region

#Region " Controls "

#End Region

    ''' <summary>
    ''' Any text change clears the valve torque, the torque rows and the MAST entry, and text that is
    ''' not a listed pressure is blanked. Blanking CmbDP here raises this event once more, and that
    ''' second pass sets the same empty text.
    ''' </summary>
    Private Sub CmbDP_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDP.TextChanged
        Dim varCheck As String
        varCheck = "NO"
        If varCheck = "NO" Then
            TxtValveTorque.Text = ""
            ClearValues(gbxValveTorque2, "V")
            txtM.Enabled = False
            If Not CmbDP.Items.Contains(CmbDP.Text) Then CmbDP.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' GetValveTorque runs only when a valve size is chosen and chkUDOnly is unchecked, and always
    ''' before TorqueIntoFS, so anything it writes is in place before scaling. Otherwise the
    ''' existing rows are scaled as they stand. Promptmessage then drops any actuator picked under
    ''' the old pressure.
    ''' </summary>
    Private Sub CmbDP_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDP.SelectedIndexChanged

        If cmbVSize.Text <> "" And chkUDOnly.Checked = False Then
            GetValveTorque()
        End If
        TorqueIntoFS()
        Promptmessage()
    End Sub
    ''' <summary>
    ''' Resets everything tied to an earlier actuator choice, so a stale model, torque, chart or S92
    ''' data sheet button is never shown against changed inputs; the picture box replaces the chart.
    ''' </summary>
    Private Sub Promptmessage()

        SelectedActuator = ""
        LabSelectedModel.Text = ""
        BlankActTorque()
        Me.rbtn_DA_SR_Changed()
        txtVMC.Text = String.Empty
        cmbS92ActOrientation.Text = ""
        cmbS92Override.Text = ""
        txtS92ActModel.Text = String.Empty
        txtS92ActSize.Text = String.Empty
        txtS92NoSpring.Text = String.Empty
        btS92DataSheet.Visible = False
        LabSymYokeOnly.Visible = False
        GbSymYokeOnly.Visible = False
        LabMOP.Text = ""
        GroupBox6.Visible = False
        LabSeatingPr.Visible = False
        LabUnSeatingPr.Visible = False
        Chart1.Visible = False
        PictureBox.Visible = True
        ' The two branches test different inputs: with chkUDOnly checked, the valve type (neither
        ' blank nor "SELECT") and TxtValveTorque; otherwise CmbDP. Supply pressure and safety
        ' factor are tested in both.
        If chkUDOnly.Checked = True Then
            If cmbVtype.Text = "" Or cmbVtype.Text = "SELECT" Then Exit Sub
            If TxtValveTorque.Text = "" Then Exit Sub
            If txtSupplyPressure.Text = "SELECT" Then Exit Sub
            If cmbSFactor.Text = "" Then Exit Sub
        Else
            If CmbDP.Text = "" Then Exit Sub
            If txtSupplyPressure.Text = "SELECT" Then Exit Sub
            If cmbSFactor.Text = "" Then Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' For every valve type except "Tri Lok", the single valve torque, the type and the factor are
    ''' passed to SetAllTorques together with the six row textboxes, so the rows are refilled from
    ''' this one value. For "Tri Lok" the rows are left as typed. Blanking the box clears the rows
    ''' through ClearValues with "V" and skips scaling and the actuator reset.
    ''' </summary>
    Private Sub TxtValveTorque_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtValveTorque.TextChanged
        If TxtValveTorque.Text.Trim <> String.Empty Then
            If cmbVtype.Text = "Tri Lok" Then
            Else
                SetAllTorques(ComaToString(TxtValveTorque.Text), cmbVtype.Text, cmbSFactor.Text, txtBreakIn, txtRun1, txtEnd, txtBreakOut, txtRun2, txtSeating)
            End If
            TorqueIntoFS()
            Promptmessage()
        Else
            ClearValues(gbxValveTorque2, "V")
        End If
    End Sub

    ''' <summary>
    ''' iSF is the safety factor rewritten with two decimals in the current culture. Each row is
    ''' converted with ComaToString and Val, multiplied by the factor, and formatted with
    ''' "########". That format has no decimals and no forced digits, so results round to whole
    ''' numbers and a zero product prints as empty text. Example: 125 with factor 1.50 gives 187.5,
    ''' shown as "188".
    ''' </summary>
    Private Sub TorqueIntoFS()
        Dim iSF As String = ""
        If cmbSFactor.Text <> "" Then
            iSF = Val(cmbSFactor.Text).ToString("0.00", System.Globalization.CultureInfo.CurrentCulture)
        End If

        If txtBreakIn.Text.Trim <> String.Empty Then
            ' Break-in feeds txtBreakSA1.
            txtBreakSA1.Text = Convert.ToDecimal(Val(ComaToString(txtBreakIn.Text)) * Val(ConvertRegionalFormat(iSF))).ToString("########", System.Globalization.CultureInfo.CurrentCulture)
        End If

        If txtRun1.Text.Trim <> String.Empty Then
            txtRunSA1.Text = Convert.ToDecimal(Val(ComaToString(txtRun1.Text)) * Val(ConvertRegionalFormat(iSF))).ToString("########", System.Globalization.CultureInfo.CurrentCulture)

            ' In "3 Values" mode the run value is copied into the end, break-out and run-2 rows,
            ' so the steps below scale it three more times. Each copy whose text differs raises
            ' that row's TextChanged handler, which re-enters TorqueIntoFS unless sTextChange is
            ' "ValveAssigned".
            If cmbValveDisplay.Text = "3 Values" Then
                txtEnd.Text = txtRun1.Text
                txtBreakOut.Text = txtRun1.Text
                txtRun2.Text = txtRun1.Text
            ElseIf cmbValveDisplay.Text = "6 Values" Then
            End If
        End If

        ' The pairing is not by name: end of travel feeds txtSeatingSA1, while seating feeds
        ' txtSeatingSA below.
        If txtEnd.Text.Trim <> String.Empty Then
            txtSeatingSA1.Text = Convert.ToDecimal(Val(ComaToString(txtEnd.Text)) * Val(ConvertRegionalFormat(iSF))).ToString("########", System.Globalization.CultureInfo.CurrentCulture)
        End If

        If txtBreakOut.Text.Trim <> String.Empty Then
            txtBreakSA.Text = Convert.ToDecimal(Val(ComaToString(txtBreakOut.Text)) * Val(ConvertRegionalFormat(iSF))).ToString("########", System.Globalization.CultureInfo.CurrentCulture)
        End If

        If txtRun2.Text.Trim <> String.Empty Then
            txtRunSA.Text = Convert.ToDecimal(Val(ComaToString(txtRun2.Text)) * Val(ConvertRegionalFormat(iSF))).ToString("########", System.Globalization.CultureInfo.CurrentCulture)
        End If

        If txtSeating.Text.Trim <> String.Empty Then
            txtSeatingSA.Text = Convert.ToDecimal(Val(ComaToString(txtSeating.Text)) * Val(ConvertRegionalFormat(iSF))).ToString("########", System.Globalization.CultureInfo.CurrentCulture)
        End If

        ' For the "ElsaTo" brand, GetElsaToAddSaftyFactor runs only after all six rows have been
        ' scaled.
        If cmbProductBrand.Text = "ElsaTo" Then
            Call GetElsaToAddSaftyFactor()
        End If

        ' Only the torque textbox handlers set "TextChange" before calling here. Other callers run
        ' Promptmessage themselves after TorqueIntoFS returns.
        If sTextChange = "TextChange" Then
            Promptmessage()
        End If
    End Sub
    Private Sub cmbActuatorModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' "6 Values" shows the end, break-out and run-2 rows, along with the C, D and E rows and their
    ''' units. Any other mode hides them and pulls the seating and F rows up into the gap. Exact
    ''' positions depend on where gbxValveTorque2 sits: at (8,16) a wider coordinate set is used,
    ''' and at (6,13) or any other location the narrower set is used.
    ''' </summary>
    Private Sub HideDisplayRows()
        Dim bVisible As Boolean
        If cmbValveDisplay.Text = "6 Values" Then
            bVisible = True
            If gbxValveTorque2.Location = New System.Drawing.Point(6, 13) Then
                txtSeating.Location = New System.Drawing.Point(91, 153)
                lblSeating1.Location = New System.Drawing.Point(6, 153)
                TUnit6.Location = New System.Drawing.Point(151, 157)
                LabSeat.Location = New System.Drawing.Point(6, 169)
                lbF.Location = New System.Drawing.Point(6, 157)
                txtF.Location = New System.Drawing.Point(111, 158)
                TUnitF.Location = New System.Drawing.Point(162, 161)
                txtFSF.Location = New System.Drawing.Point(193, 158)
            ElseIf (gbxValveTorque2.Location) = New System.Drawing.Point(8, 16) Then
                lblSeating1.Location = New System.Drawing.Point(8, 188)
                LabSeat.Location = New System.Drawing.Point(8, 208)
                txtSeating.Location = New System.Drawing.Point(121, 188)
                TUnit6.Location = New System.Drawing.Point(201, 193)
                lbF.Location = New System.Drawing.Point(8, 193)
                txtF.Location = New System.Drawing.Point(148, 194)
                TUnitF.Location = New System.Drawing.Point(216, 198)
                txtFSF.Location = New System.Drawing.Point(257, 194)
            Else
                txtSeating.Location = New System.Drawing.Point(91, 153)
                lblSeating1.Location = New System.Drawing.Point(6, 153)
                TUnit6.Location = New System.Drawing.Point(151, 157)
                LabSeat.Location = New System.Drawing.Point(6, 169)
                lbF.Location = New System.Drawing.Point(6, 157)
                txtF.Location = New System.Drawing.Point(111, 158)
                TUnitF.Location = New System.Drawing.Point(162, 161)
                txtFSF.Location = New System.Drawing.Point(193, 158)
            End If

        Else
            bVisible = False
            If gbxValveTorque2.Location = New System.Drawing.Point(6, 13) Then
                txtSeating.Location = New System.Drawing.Point(91, 81)
                lblSeating1.Location = New System.Drawing.Point(6, 85)
                TUnit6.Location = New System.Drawing.Point(151, 85)
                LabSeat.Location = New System.Drawing.Point(25, 100)
                txtF.Location = New System.Drawing.Point(111, 82)
                lbF.Location = New System.Drawing.Point(6, 85)
                TUnitF.Location = New System.Drawing.Point(161, 84)
                txtFSF.Location = New System.Drawing.Point(193, 81)
            ElseIf gbxValveTorque2.Location = New System.Drawing.Point(8, 16) Then
                lblSeating1.Location = New System.Drawing.Point(8, 103)
                LabSeat.Location = New System.Drawing.Point(8, 125)
                txtSeating.Location = New System.Drawing.Point(121, 100)
                TUnit6.Location = New System.Drawing.Point(201, 105)
                lbF.Location = New System.Drawing.Point(8, 105)
                txtF.Location = New System.Drawing.Point(148, 101)
                TUnitF.Location = New System.Drawing.Point(216, 103)
                txtFSF.Location = New System.Drawing.Point(257, 100)
            Else
                txtSeating.Location = New System.Drawing.Point(91, 81)
                lblSeating1.Location = New System.Drawing.Point(6, 85)
                TUnit6.Location = New System.Drawing.Point(151, 85)
                LabSeat.Location = New System.Drawing.Point(25, 100)
                txtF.Location = New System.Drawing.Point(111, 82)
                lbF.Location = New System.Drawing.Point(6, 85)
                TUnitF.Location = New System.Drawing.Point(161, 84)
                txtFSF.Location = New System.Drawing.Point(193, 81)
            End If
        End If
        ' The single valve torque field, its label and its unit are hidden in every mode. The B
        ' row and gbAllowSize are hidden below regardless of bVisible.
        LabValTorque.Visible = False
        TxtValveTorque.Visible = False
        TrqUnitV.Visible = False
        If chkUDOnly.Checked = True Then
            LabValTorque.Visible = False
            TxtValveTorque.Visible = False
            TrqUnitV.Visible = False
        End If
        lblSeating.Visible = bVisible
        lblBreakout1.Visible = bVisible
        lblRun1.Visible = bVisible
        txtEnd.Visible = bVisible
        txtBreakOut.Visible = bVisible
        txtRun2.Visible = bVisible
        TUnit3.Visible = bVisible
        TUnit4.Visible = bVisible
        TUnit5.Visible = bVisible
        lbB.Visible = False
        lbC.Visible = bVisible
        lbD.Visible = bVisible
        lbE.Visible = bVisible
        txtB.Visible = False
        txtC.Visible = bVisible
        txtD.Visible = bVisible
        txtE.Visible = bVisible
        TUnitB.Visible = False
        TUnitC.Visible = bVisible
        TUnitD.Visible = bVisible
        TUnitE.Visible = bVisible
        txtBSF.Visible = False
        txtCSF.Visible = bVisible
        txtDSF.Visible = bVisible
        txtESF.Visible = bVisible
        gbAllowSize.Visible = False
    End Sub
    ''' <summary>
    ''' In chkUDOnly mode the break-in value is copied into TxtValveTorque, which raises its own
    ''' handler when the text differs. Rows are rebuilt only for types other than "Tri Lok". When
    ''' the torque or the type is missing, SetAllTorques receives empty strings for value, type and
    ''' factor.
    ''' </summary>
    Private Sub cmbVtype_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVtype.SelectedIndexChanged
        If chkUDOnly.Checked = True Then
            TxtValveTorque.Text = txtBreakIn.Text
        End If
        If cmbVtype.Text <> "Tri Lok" Then
            If TxtValveTorque.Text <> "" And cmbVtype.Text <> "" Then
                SetAllTorques(ComaToString(TxtValveTorque.Text), cmbVtype.Text, cmbSFactor.Text, txtBreakIn, txtRun1, txtEnd, txtBreakOut, txtRun2, txtSeating)
            Else
                SetAllTorques("", "", "", txtBreakIn, txtRun1, txtEnd, txtBreakOut, txtRun2, txtSeating)
            End If
        End If
        TorqueIntoFS()
        Promptmessage()
        ' Assigning cmbSFactor raises cmbSFactor_TextChanged when the text differs, which rescales
        ' the rows and resets the actuator once more.
        If cmbValveModel.Text = "Tri Lok" Or cmbVtype.Text = "Tri Lok" Then
            cmbSFactor.Text = "1.00"
        Else
            cmbSFactor.Text = "1.00"
        End If
        HideDisplayRows()
        ' A new valve type empties the stem material list down to a single prompt item and blanks
        ' the MAST entry while re-enabling it, so both must be entered again.
        CmbStemMat.Items.Clear()
        CmbStemMat.Items.Insert(0, "<Enter stem material>")
        CmbStemMat.SelectedIndex = 0
        LabMASTmsg.Text = "Enter MAST Value"
        LabMASTmsg2.Visible = True
        txtM.Text = ""
        txtM.Enabled = True
    End Sub

    ''' <summary>
    ''' Any safety factor edit rescales all six rows and invalidates the selected actuator.
    ''' </summary>
    Private Sub cmbSFactor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSFactor.TextChanged
        TorqueIntoFS()
        Promptmessage()
    End Sub

    Private Sub txtSupplyPressure_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSupplyPressure.SelectedIndexChanged
        If txtSupplyPressure.Text <> "SELECT" Then SPBar = Convert.ToDouble(txtSupplyPressure.Text)
        LabSelectedModel.Text = ""
        SelectedActuator = ""
        frmConfigurator.clsPropertyInstance.UnitType = String.Empty
        Promptmessage()
        ClearValues(grbActuatorTorque, "A")
    End Sub


#Region "Form Level Text Change Event"

#Region "Break-in"

    ''' <summary>
    ''' Any non-digit character, including a decimal point, minus sign or space, triggers the
    ''' message and resets the text to "0". That assignment raises this handler again, and the
    ''' second pass gets through the check.
    ''' </summary>
    Private Sub txtBreakIn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBreakIn.TextChanged
        If Regex.IsMatch(txtBreakIn.Text, "[^0-9]") Then
            MessageBox.Show("Please enter only numbers.")
            txtBreakIn.Text = 0
        End If

        ' sTextChange is set to "TextChange" only for the duration of TorqueIntoFS, so that
        ' TorqueIntoFS calls Promptmessage. It is left at "SelectedActSize" afterwards.
        If sTextChange <> "ValveAssigned" Then
            sTextChange = "TextChange"
            TorqueIntoFS()
            sTextChange = "SelectedActSize"
        End If

        Dim iBrTqV As Integer = 0
        If String.IsNullOrWhiteSpace(txtBreakIn.Text) Then
            iBrTqV = 0
        Else
            ' The implicit String-to-Integer conversion works only because the check above leaves
            ' digits only. A digit string beyond the Integer range throws OverflowException.
            iBrTqV = txtBreakIn.Text
            ' The break-in torque selects the actuator series. In Nm, a value above 5000 disables
            ' both S92 buttons and checks S98, while 5000 or less checks and enables the S92
            ' buttons. Example: 5200 Nm gives S98 and 5000 Nm gives S92. The "Lb-in" branch does
            ' the same with a threshold of 44200. Any other unit text leaves the buttons
            ' unchanged.
            If (TUnit1.Text = "Nm") Then
                If (iBrTqV > 5000) Then
                    rbS92.Checked = False
                    rbS92.Enabled = False
                    rbS921.Checked = False
                    rbS921.Enabled = False
                    rbS98.Checked = True
                    rbS98.Enabled = True
                    rbS981.Checked = True
                    rbS981.Enabled = True
                Else
                    rbS92.Checked = True
                    rbS92.Enabled = True
                    rbS92.Enabled = True
                    rbS921.Checked = True
                    rbS921.Enabled = True
                End If
            End If
            If (TUnit1.Text = "Lb-in") Then
                If (iBrTqV > 44200) Then
                    rbS92.Checked = False
                    rbS92.Enabled = False
                    rbS921.Checked = False
                    rbS921.Enabled = False
                    rbS98.Checked = True
                    rbS98.Enabled = True
                    rbS981.Checked = True
                    rbS981.Enabled = True
                Else
                    rbS92.Checked = True
                    rbS92.Enabled = True
                    rbS92.Enabled = True
                    rbS921.Checked = True
                    rbS921.Enabled = True
                End If
            End If
        End If

    End Sub

#End Region

#Region "Run-1"

    ''' <summary>
    ''' Whitespace-only text is reduced to empty. Non-digit text is rejected with a message and
    ''' cleared to empty, unlike break-in, which resets to "0". Clearing raises this handler again,
    ''' and that pass finds the text empty. The scaled run goes to txtRunSA1.
    ''' </summary>
    Private Sub txtRun1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRun1.TextChanged
        If String.IsNullOrWhiteSpace(txtRun1.Text) Then
            txtRun1.Text = ""
        ElseIf Regex.IsMatch(txtRun1.Text, "[^0-9]") Then
            MessageBox.Show("Please enter only numbers.")
            txtRun1.Text = ""
        End If
        If sTextChange <> "ValveAssigned" Then
            sTextChange = "TextChange"
            TorqueIntoFS()
            sTextChange = "SelectedActSize"
        End If
    End Sub

#End Region

#Region "End of Travel"

    ''' <summary>
    ''' Same validation as run-1. The end of travel value is scaled into txtSeatingSA1.
    ''' </summary>
    Private Sub txtEnd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEnd.TextChanged
        If String.IsNullOrWhiteSpace(txtEnd.Text) Then
            txtEnd.Text = ""
        ElseIf Regex.IsMatch(txtEnd.Text, "[^0-9]") Then
            MessageBox.Show("Please enter only numbers.")
            txtEnd.Text = ""
        End If
        If sTextChange <> "ValveAssigned" Then
            sTextChange = "TextChange"
            TorqueIntoFS()
            sTextChange = "SelectedActSize"
        End If
    End Sub

#End Region

#Region "Break-out"

    ''' <summary>
    ''' Same validation as run-1. The break-out value is scaled into txtBreakSA.
    ''' </summary>
    Private Sub txtBreakOut_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBreakOut.TextChanged
        If String.IsNullOrWhiteSpace(txtBreakOut.Text) Then
            txtBreakOut.Text = ""
        ElseIf Regex.IsMatch(txtBreakOut.Text, "[^0-9]") Then
            MessageBox.Show("Please enter only numbers.")
            txtBreakOut.Text = ""
        End If
        If sTextChange <> "ValveAssigned" Then
            sTextChange = "TextChange"
            TorqueIntoFS()
            sTextChange = "SelectedActSize"
        End If
    End Sub

#End Region

#Region "Run-2"

    ''' <summary>
    ''' Same validation as run-1. The second run value is scaled into txtRunSA.
    ''' </summary>
    Private Sub txtRun2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRun2.TextChanged
        If String.IsNullOrWhiteSpace(txtRun2.Text) Then
            txtRun2.Text = ""
        ElseIf Regex.IsMatch(txtRun2.Text, "[^0-9]") Then
            MessageBox.Show("Please enter only numbers.")
            txtRun2.Text = ""
        End If
        If sTextChange <> "ValveAssigned" Then
            sTextChange = "TextChange"
            TorqueIntoFS()
            sTextChange = "SelectedActSize"
        End If
    End Sub

#End Region

#Region "Seating"

    ''' <summary>
    ''' Same validation as run-1. The seating value is scaled into txtSeatingSA. This row is visible
    ''' in every display mode, only moved by HideDisplayRows.
    ''' </summary>
    Private Sub txtSeating_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSeating.TextChanged
        If String.IsNullOrWhiteSpace(txtSeating.Text) Then
            txtSeating.Text = ""
        ElseIf Regex.IsMatch(txtSeating.Text, "[^0-9]") Then
            MessageBox.Show("Please enter only numbers.")
            txtSeating.Text = ""
        End If
        If sTextChange <> "ValveAssigned" Then
            sTextChange = "TextChange"
            TorqueIntoFS()
            sTextChange = "SelectedActSize"
        End If
    End Sub

#End Region

#End Region

End Class
