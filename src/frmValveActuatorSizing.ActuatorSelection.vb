' Chooses and records an actuator for the valve entered on this sizing form.
' GetS98SelectedActuator and GetS92_92_SelectedActuator both check the inputs in a fixed order and
' stop at the first one that fails. They then run the selection and copy the form's values into
' frmConfigurator.clsPropertyInstance or the size radio buttons. The event handlers keep the
' display, the stem diameter and the PED flags in step with the user's choices. S54ECLoad fills
' the electrical connection list from the database. The shared string sLoad gates both selection
' routines, and sTextChange changes value as the S98 path moves through its steps.
#Region "Imports "

Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Globalization

#End Region


Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

#Region "---- PREDEFINED RELATIVE ROUTINE"

    ''' <summary>
    ''' Runs the S98 selection. It checks the inputs, may derive Tri Lok torques, selects with a
    ''' yoke preference, rewrites the torques as whole numbers and pushes every value to the
    ''' configurator. Nothing runs while sLoad is "Page Load".
    ''' </summary>
    Private Sub GetS98SelectedActuator()

        If sLoad <> "Page Load" Then
            ' The flag is set to False just before it is tested, so the selected-model label on
            ' frmExceedingMOPx always ends up hidden here.
            DebugMessage = False
            If DebugMessage Then
                frmExceedingMOPx.lbSelectedModel.Visible = True
            Else
                frmExceedingMOPx.lbSelectedModel.Visible = False
            End If
            ' Any runtime error from here on jumps to the Err label, which shows one generic
            ' message box and leaves the method.
            On Error GoTo Err
            ' Clears the values left by the last selection and hides the seating and
            ' symmetric-yoke displays, so a failed or partial run shows nothing stale.
            eTM = "" : eSM = "" : ePM = "" : eYokeType = "" : eFSdir = ""
            eActType = "" '' Resetting Act Type value
            LabMOP.Text = ""
            GroupBox6.Visible = False
            LabSeatingPr.Visible = False
            LabUnSeatingPr.Visible = False
            frmConfigurator.txtSeatingPr.Text = ""
            frmConfigurator.txtSupplyPressure.Text = ""
            LabSymYokeOnly.Visible = False
            GbSymYokeOnly.Visible = False

            ''----  SETTING SAFETY FACTOR -------------
            Dim safety, strSp, sSF1 As String


            ' Val reads only the leading number and uses "." as the decimal mark. The result is
            ' re-formatted with two decimals in the current culture, so "1.5" becomes "1.50", and
            ' the checks below pass it through ConvertRegionalFormat before Val reads it again.
            Dim dblTempValue As Double = Val(cmbSFactor.Text)
            safety = dblTempValue.ToString("0.00", CultureInfo.CurrentCulture)

            dblTempValue = Val(txtSupplyPressure.Text)
            strSp = dblTempValue.ToString("0.00", CultureInfo.CurrentCulture)


            ' The checks run in this order and stop at the first failure. User-defined mode needs
            ' a valve type and three torques; otherwise size, differential pressure and all six
            ' torques are needed. Supply pressure is then checked against 150 psig or 10.3 bar,
            ' and the safety factor is checked last.
            If chkUDOnly.Checked = True And (cmbVtype.Text = "" Or cmbVtype.Text = "SELECT") Then
                MessageBox.Show(" Select Valve Type . . . ")
                Exit Sub
            ElseIf chkUDOnly.Checked = True And (txtBreakIn.Text = "" Or txtRun1.Text = "" Or txtSeating.Text = "") Then
                MessageBox.Show(" Enter Valve Torque . . . ")
                Exit Sub
            ElseIf chkUDOnly.Checked = False And cmbVSize.Text = "SELECT" Then
                MessageBox.Show(" Select Valve Size . . . ")
                Exit Sub
            ElseIf chkUDOnly.Checked = False And CmbDP.Text = "" Then
                MessageBox.Show(" Select Differential Pressure . . . ")
                Exit Sub
            ElseIf chkUDOnly.Checked = False And (txtBreakIn.Text = "" Or txtRun1.Text = "" Or txtSeating.Text = "" Or txtEnd.Text = "" Or txtBreakOut.Text = "" Or txtRun2.Text = "") Then
                MessageBox.Show(" Enter ALL the Valve Torques . . . ")
                Exit Sub
            ElseIf txtSupplyPressure.Text = "SELECT" Or txtSupplyPressure.Text = "" Then
                MessageBox.Show(" Please Enter Supply Pressure . . . ")
                Exit Sub
            ElseIf strPrUnit = "psig" And Val(ConvertRegionalFormat(strSp)) > 150 Then
                MessageBox.Show(" Supply Pressure can't exceed 150 psi ")
                Exit Sub
            ElseIf strPrUnit = "bar" And Val(ConvertRegionalFormat(strSp)) > 10.3 Then
                MessageBox.Show(" Supply Pressure can't exceed 10.3 bar ")
                Exit Sub

            ElseIf cmbSFactor.Text = "" Then
                MessageBox.Show(" Enter Safety factor . . . ")
                Exit Sub
            ElseIf cmbProductBrand.Text <> "ElsaTo" Then
                If Val(ConvertRegionalFormat(safety)) > 2 Then
                    MessageBox.Show(" Safety factor can't exceed 2.00")
                    Exit Sub
                ElseIf Val(ConvertRegionalFormat(safety)) < 1 Then
                    MessageBox.Show(" Safety Factor can't be less than 1.00")
                    cmbSFactor.Text = "1.0"
                    Exit Sub
                End If
            End If

            ''---- VALIDATING CONDITION BETWEEN VALVE TORQUE RUN TORQUE ----'
            If chkUDOnly.Checked Then
                ' This only warns and does not stop the run. For example, break-in 50, seating 40
                ' and run 60 trigger it, because both end torques are below the run torque.
                If Val(ComaToString(txtBreakIn.Text)) < Val(ComaToString(txtRun1.Text)) And Val(ComaToString(txtSeating.Text)) < Val(ComaToString(txtRun1.Text)) Then
                    MessageBox.Show("Caution : Valve Run torque is greater than BTO / BTC torque")
                End If
            End If

            ''----------------------------------------

            If cmbValveModel.Text = "Tri Lok" Or cmbVtype.Text = "Tri Lok" Then
                ' For Tri Lok, a break-to-open torque below the seating torque stops the run.
                ' Otherwise the three closing-side boxes are derived from the opening side.
                If Val(ComaToString(txtBreakIn.Text.Trim)) < Val(ComaToString(txtSeating.Text.Trim)) Then
                    MessageBox.Show("ERROR : For Tri Lok break to open can not be less than seating torque")
                    Exit Sub
                Else
                    ' End torque is (break-in + run) / 8, shown without decimals; for example, 400
                    ' and 80 give 480 / 8 = 60. The same value is copied to break-out, and the run
                    ' torque is copied to the second run box.
                    txtEnd.Text = Format((Val(ComaToString(txtBreakIn.Text)) + Val(ComaToString(txtRun1.Text))) / 8, "#.")
                    txtBreakOut.Text = txtEnd.Text
                    txtRun2.Text = txtRun1.Text
                End If
            End If

            ' Clears both selected-actuator results before the selection routine fills them.
            SelectedActuator1 = "" : SelectedActuator2 = ""

            sTextChange = "SelectedActSize"
            ' The symmetric-only radio sets the "Symmetric Only" preference and SelectedYoke
            ' "Yes". SelectedYoke is later written to SymmetricYoke.
            If rbtnSymYokeOnly.Checked = True Then
                SelectedYoke = "Yes"
                SelectAct_withYokePref("Symmetric Only", "S981")
            Else
                SelectedYoke = "No"
                SelectAct_withYokePref("Symmetric", "S981")
            End If


            ''-----Code add to uncheck analyzer mode
            Dim committedArraySp As String() = LabSelectedModel.Text.Split(New Char() {"-"c}) 'split act model data value
            ' Element 0 is the model text before the first hyphen, trimmed. For example, "A - B"
            ' gives "A", and a label without a hyphen is passed whole.
            If committedArraySp.Length > 0 Then
                CheckAvaliableSize(committedArraySp(0).Trim()) 'check analyzer selection
            End If

            sTextChange = "ValveAssigned"
            ' Each torque box is rewritten as a whole number while sTextChange is "ValveAssigned".
            ' Convert.ToInt32 accepts only whole-number text after ComaToString, so any other text
            ' raises an error and the On Error handler reports it.
            txtBreakIn.Text = Convert.ToInt32(ComaToString(txtBreakIn.Text)).ToString()
            txtRun1.Text = Convert.ToInt32(ComaToString(txtRun1.Text)).ToString()
            txtEnd.Text = Convert.ToInt32(ComaToString(txtEnd.Text)).ToString()
            txtBreakOut.Text = Convert.ToInt32(ComaToString(txtBreakOut.Text)).ToString()
            txtRun2.Text = Convert.ToInt32(ComaToString(txtRun2.Text)).ToString()
            txtSeating.Text = Convert.ToInt32(ComaToString(txtSeating.Text)).ToString()

            ''-----------------------------------------------------------------------------------------

            ''---- ASSIGNING PROPERTY FROM ACTUATOR METHOD --------------------------------
            GetS92ValveCode()

            ' From here the form's inputs are copied into the configurator's shared property
            ' object as trimmed text. The configurator reads the valve, torque, actuator and
            ' supply values from that object rather than from this form.
            frmConfigurator.clsPropertyInstance.Brand = cmbProductBrand.Text.Trim
            frmConfigurator.clsPropertyInstance.ValveSeries = cmbValveModel.Text.Trim
            ' The volume tank supply is set only for "psi" or "bar". Any other unit leaves its
            ' previous text unchanged.
            If DPunit.Text.Trim() = "psi" Then 'Volume tank mole formula parameter
                frmVolumeTank.txtActSupply.Text = txtSupplyPressure.Text.Trim()
            ElseIf DPunit.Text.Trim() = "bar" Then
                ' The volume tank always receives psi. A bar supply is multiplied by 14.5 and
                ' rounded half away from zero; for example, 7 bar gives 101.5, which becomes 102.
                ' A fractional bar value is converted as well.
                frmVolumeTank.txtActSupply.Text = CStr(Decimal.Round(CDec(Val(ComaToString(txtSupplyPressure.Text)) * 14.5), 0, MidpointRounding.AwayFromZero))
            End If

            frmConfigurator.clsPropertyInstance.Filter1 = cmbFilter1.Text.Trim
            frmConfigurator.clsPropertyInstance.Filter2 = cmbFilter2.Text.Trim
            frmConfigurator.clsPropertyInstance.ValveSize = cmbVSize.Text.Trim
            frmConfigurator.clsPropertyInstance.DiffPressure = CmbDP.Text.Trim
            frmConfigurator.clsPropertyInstance.VMC = txtVMC.Text.Trim
            frmConfigurator.clsPropertyInstance.StemMaterial = CmbStemMat.Text.Trim
            frmConfigurator.clsPropertyInstance.UnitType = DPunit.Text.Trim
            frmConfigurator.clsPropertyInstance.MAST = txtM.Text.Trim
            ' If neither stem radio is checked, StemDiaType keeps its earlier value.
            If rbStemInch.Checked Then
                frmConfigurator.clsPropertyInstance.StemDiaType = "Inch"
            ElseIf rbStemMetric.Checked Then
                frmConfigurator.clsPropertyInstance.StemDiaType = "Mertic"
            End If
            frmConfigurator.clsPropertyInstance.StemDia = txtStemDia.Text.Trim
            frmConfigurator.clsPropertyInstance.SafetyFactor = cmbSFactor.Text.Trim
            frmConfigurator.clsPropertyInstance.UserDefineType = cmbVtype.Text.Trim
            frmConfigurator.clsPropertyInstance.ValveDisplay = cmbValveDisplay.Text.Trim

            frmConfigurator.clsPropertyInstance.BreakOpen = txtBreakIn.Text.Trim
            frmConfigurator.clsPropertyInstance.Running = txtRun1.Text.Trim
            frmConfigurator.clsPropertyInstance.EndOpen = txtEnd.Text.Trim
            frmConfigurator.clsPropertyInstance.BreakClose = txtBreakOut.Text.Trim
            frmConfigurator.clsPropertyInstance.RunClose = txtRun2.Text.Trim
            frmConfigurator.clsPropertyInstance.EndClose = txtSeating.Text.Trim
            frmConfigurator.clsPropertyInstance.PneumaticStart = txtA.Text.Trim
            frmConfigurator.clsPropertyInstance.ActSF1 = txtASF.Text.Trim
            frmConfigurator.clsPropertyInstance.PneumaticMin = txtG.Text.Trim
            frmConfigurator.clsPropertyInstance.ActSF2 = txtGSF.Text.Trim
            frmConfigurator.clsPropertyInstance.PneumaticEnd = txtC.Text.Trim
            frmConfigurator.clsPropertyInstance.ActSF3 = txtCSF.Text.Trim
            frmConfigurator.clsPropertyInstance.SpringStart = txtD.Text.Trim
            frmConfigurator.clsPropertyInstance.ActSF4 = txtDSF.Text.Trim
            frmConfigurator.clsPropertyInstance.SpringMin = txtE.Text.Trim
            frmConfigurator.clsPropertyInstance.ActSF5 = txtESF.Text.Trim
            frmConfigurator.clsPropertyInstance.SpringEnd = txtF.Text.Trim
            frmConfigurator.clsPropertyInstance.ActSF6 = txtFSF.Text.Trim
            frmConfigurator.clsPropertyInstance.SupplyPressure = txtSupplyPressure.Text.Trim
            ' MOP was cleared at the start of the run, so this holds only what the selection wrote
            ' to the label, with the "MOP" prefix removed.
            frmConfigurator.clsPropertyInstance.MOP = LabMOP.Text.Replace("MOP", String.Empty).Trim()

            ' Single-acting actuators take their fail-safe text from the clockwise or
            ' counter-clockwise radios. Double-acting ones take it from the single or dual
            ' cylinder radios. If neither type is checked, both properties are left as they were.
            If rbtnSR.Checked Then
                frmConfigurator.clsPropertyInstance.ActuatorType = rbtnSR.Text.Trim
                If rbtnClock.Checked Then
                    frmConfigurator.clsPropertyInstance.FailSafeCondition = rbtnClock.Text.Trim()
                ElseIf rbtnCounterClock.Checked Then
                    frmConfigurator.clsPropertyInstance.FailSafeCondition = rbtnCounterClock.Text.Trim()
                End If
            ElseIf rbtnDA.Checked Then
                frmConfigurator.clsPropertyInstance.ActuatorType = rbtnDA.Text.Trim
                If rbtnSingleCyl.Checked Then
                    frmConfigurator.clsPropertyInstance.FailSafeCondition = rbtnSingleCyl.Text.Trim()
                ElseIf rbtnDualCyl.Checked Then
                    frmConfigurator.clsPropertyInstance.FailSafeCondition = rbtnDualCyl.Text.Trim()
                End If
            End If
            frmConfigurator.clsPropertyInstance.SymmetricYoke = SelectedYoke.ToString()
            frmConfigurator.clsPropertyInstance.ActSizeModel = LabSelectedModel.Text.Trim
            ' Clears the configurator's user-data id and populated actuator, so the new selection
            ' is not shown with an earlier saved record.
            frmConfigurator.lblUserDataID.Text = String.Empty
            frmConfigurator.populatedActuator = String.Empty
            sTextChange = "SelectedActSize"
            ' For S98, the all-sizes option is checked and all eight fixed size radios are
            ' disabled.
            If sLoad = "S98" Then
                ASize = "All Sizes"
                rbAllSizes.Checked = True
                rb63.Enabled = False : rb83.Enabled = False : rb93.Enabled = False
                rb119.Enabled = False : rb128.Enabled = False : rb160.Enabled = False
                rb210.Enabled = False : rb255.Enabled = False
            End If
            ' For S92, the size text is matched to one of the eight size radios. A size outside
            ' that set checks none of them.
            If sLoad = "S92" Then
                S54Size = txtS92ActSize.Text.Trim
                sSF1 = txtS92ActSize.Text.Trim
                If sSF1 = "63" Then rb63.Checked = True
                If sSF1 = "83" Then rb83.Checked = True
                If sSF1 = "93" Then rb93.Checked = True
                If sSF1 = "119" Then rb119.Checked = True
                If sSF1 = "128" Then rb128.Checked = True
                If sSF1 = "160" Then rb160.Checked = True
                If sSF1 = "210" Then rb210.Checked = True
                If sSF1 = "255" Then rb255.Checked = True
            End If

            ' Leaves before the Err label so a successful run never shows the error message.
            Exit Sub
Err:        MessageBox.Show("Error : SelectAct_Click", "Error_Message")
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' Runs the S92 selection with the same torque checks as the S98 path. The supply comes from
    ''' cmbS92AirSupply and has no pressure ceiling or safety-factor check. There is no On Error
    ''' handler here.
    ''' </summary>
    Private Sub GetS92_92_SelectedActuator()
        If sLoad <> "Page Load" Then
            Dim sSF1 As String

            If chkUDOnly.Checked = True And (cmbVtype.Text = "" Or cmbVtype.Text = "SELECT") Then
                MessageBox.Show(" Select Valve Type . . . ")
                Exit Sub
            ElseIf chkUDOnly.Checked = True And (txtBreakIn.Text = "" Or txtRun1.Text = "" Or txtSeating.Text = "") Then
                MessageBox.Show(" Enter Valve Torque . . . ")
                Exit Sub
            ElseIf chkUDOnly.Checked = False And cmbVSize.Text = "SELECT" Then
                MessageBox.Show(" Select Valve Size . . . ")
                Exit Sub
            ElseIf chkUDOnly.Checked = False And CmbDP.Text = "" Then
                MessageBox.Show(" Select Differential Pressure . . . ")
                Exit Sub
            ElseIf chkUDOnly.Checked = False And (txtBreakIn.Text = "" Or txtRun1.Text = "" Or txtSeating.Text = "" Or txtEnd.Text = "" Or txtBreakOut.Text = "" Or txtRun2.Text = "") Then
                MessageBox.Show(" Enter ALL the Valve Torques . . . ")
                Exit Sub
            ElseIf cmbS92AirSupply.Text = "" Or cmbS92AirSupply.Text = "SELECT" Then
                MessageBox.Show(" Please Enter Supply Pressure . . . ")
                Exit Sub
            End If

            ''---- VALIDATING CONDITION BETWEEN VALVE TORQUE RUN TORQUE ----'
            If chkUDOnly.Checked Then
                If Val(txtBreakIn.Text) < Val(txtRun1.Text) And Val(txtSeating.Text) < Val(txtRun1.Text) Then
                    MessageBox.Show("Caution : Valve Run torque is greater than BTO / BTC torque")
                End If
            End If
            ''----------------------------------------
            GetS92ActSelected()
            ' The valve code is looked up after the S92 selection has filled the actuator torque
            ' boxes that are compared below.
            GetS92ValveCode()

            ' maxAT starts at 0 and becomes the largest of the six actuator torque boxes A to F.
            ' Blank boxes count as 0.
            Dim maxAT As Double = 0.0
            maxAT = Math.Max(maxAT, Val(ComaToString(txtA.Text)))
            maxAT = Math.Max(maxAT, Val(ComaToString(txtB.Text)))
            maxAT = Math.Max(maxAT, Val(ComaToString(txtC.Text)))
            maxAT = Math.Max(maxAT, Val(ComaToString(txtD.Text)))
            maxAT = Math.Max(maxAT, Val(ComaToString(txtE.Text)))
            maxAT = Math.Max(maxAT, Val(ComaToString(txtF.Text)))

            ' A MAST above maxAT passes silently. A blank MAST only shows a note, since Val("") is
            ' 0 and cannot exceed a maximum that starts at 0. Otherwise a warning appears; for
            ' example, MAST 400 against 450 warns, and so does an equal value.
            If Val(txtM.Text) > maxAT Then
            ElseIf txtM.Text = "" Then
                MsgBox("Actuator Sizing done without MAST Value.")
            Else
                MsgBox("WARNING : Actuator Torque is higher than MAST", MsgBoxStyle.Exclamation)
            End If

            If sLoad = "S98" Then
                rbAllSizes.Checked = True
            End If
            If sLoad = "S92" Then
                sSF1 = txtS92ActSize.Text.Trim
                If sSF1 = "63" Then rb63.Checked = True
                If sSF1 = "83" Then rb83.Checked = True
                If sSF1 = "93" Then rb93.Checked = True
                If sSF1 = "119" Then rb119.Checked = True
                If sSF1 = "128" Then rb128.Checked = True
                If sSF1 = "160" Then rb160.Checked = True
                If sSF1 = "210" Then rb210.Checked = True
                If sSF1 = "255" Then rb255.Checked = True
            End If


        End If
    End Sub


    ''' <summary>
    ''' Any change to the S92 air supply hides the datasheet button.
    ''' </summary>
    Private Sub cmbS92AirSupply_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbS92AirSupply.TextChanged
        btS92DataSheet.Visible = False
    End Sub
    ''' <summary>
    ''' In user-defined mode, the break-in torque is copied to the valve torque and all six torques
    ''' are set from it. Otherwise they are recalculated, but only once a differential pressure is
    ''' set. The rows, picture and controls for the series are then refreshed, and TorqueIntoFS runs
    ''' with sTextChange set to "TextChange".
    ''' </summary>
    Private Sub cmbValveDisplay_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbValveDisplay.SelectedIndexChanged
        If chkUDOnly.Checked Then TxtValveTorque.Text = txtBreakIn.Text
        If Not chkUDOnly.Checked Then
            If CmbDP.Text <> "" Then
                GetValveTorque()
            End If
        Else
            SetAllTorques(ComaToString(TxtValveTorque.Text), cmbVtype.Text, cmbSFactor.Text, txtBreakIn, txtRun1, txtEnd, txtBreakOut, txtRun2, txtSeating)
        End If
        If rbS98.Checked Or rbS981.Checked Then
            ' "3 Values" and "6 Values" both call HideDisplayRows; any other display text skips
            ' it.
            If cmbValveDisplay.Text = "3 Values" Then
                HideDisplayRows()
            ElseIf cmbValveDisplay.Text = "6 Values" Then
                HideDisplayRows()
            End If
            If rbtnSR.Checked Then
                PictureBox.Image = My.Resources.CW
            ElseIf rbtnDA.Checked Then
                PictureBox.Image = My.Resources.DA
            End If
            DisplayActuatorControls()
        ElseIf rbS92.Checked Or rbS921.Checked Then
            If cmbValveDisplay.Text = "3 Values" Then
                HideDisplayRows()
            ElseIf cmbValveDisplay.Text = "6 Values" Then
                HideDisplayRows()
            End If
            PictureBox.Image = My.Resources.S922
            DisplayActuatorControls()
            S92DisplayActuatorControls()
        End If
        sTextChange = "TextChange"
        TorqueIntoFS()
    End Sub
    ''' <summary>
    ''' Fail-close clears the actuator torques and the S92 and ElsaTo content, then checks the
    ''' clockwise fail-safe radio.
    ''' </summary>
    Private Sub rbS92FC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbS92FC.CheckedChanged
        ClearValues(grbActuatorTorque, "A")
        ClearS92Content()
        ClearElsaTo()
        S92DisplayActuatorControls()
        rbtnClock.Checked = True : rbtnCounterClock.Checked = False
        PictureBox.Image = My.Resources.S922
    End Sub
    ''' <summary>
    ''' Fail-open does the same clearing but checks the counter-clockwise radio.
    ''' </summary>
    Private Sub rbS92FO_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbS92FO.CheckedChanged
        ClearValues(grbActuatorTorque, "A")
        ClearS92Content()
        ClearElsaTo()
        S92DisplayActuatorControls()
        rbtnClock.Checked = False : rbtnCounterClock.Checked = True
        PictureBox.Image = My.Resources.S922
    End Sub
    Private Sub rbStemInch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbStemInch.CheckedChanged
        ' The valve code is fetched first because GetStemDia fills eStemDia from it. The inch
        ' value is then shown here and mirrored to the configurator's stem controls.
        If rbStemInch.Checked Then
            ''---- ASSIGNING PROPERTY FROM ACTUATOR METHOD --------------------------------
            GetS92ValveCode()
            GetStemDia()
            txtStemDia.Text = eStemDia
            frmConfigurator.TxtStemdia.Text = eStemDia
            frmConfigurator.rbStemInch.Checked = True
            frmConfigurator.rbStemMetric.Checked = False
        Else
            txtStemDia.Text = String.Empty
            frmConfigurator.rbStemMetric.Checked = False
        End If
    End Sub
    Private Sub rbStemMetric_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbStemMetric.CheckedChanged
        ' The same steps as the inch handler, using the millimetre value eStemDiaMM.
        If rbStemMetric.Checked Then
            ''---- ASSIGNING PROPERTY FROM ACTUATOR METHOD --------------------------------
            GetS92ValveCode()
            GetStemDia()
            txtStemDia.Text = eStemDiaMM
            frmConfigurator.TxtStemdia.Text = eStemDiaMM
            frmConfigurator.rbStemMetric.Checked = True
            frmConfigurator.rbStemInch.Checked = False
        Else
            txtStemDia.Text = String.Empty
            frmConfigurator.rbStemInch.Checked = False
        End If
    End Sub
    ''' <summary>
    ''' Sets the numeric and text PED flags together so that both stay consistent.
    ''' </summary>
    Private Sub rbPED_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPED.CheckedChanged
        PED = 1
        strPED = "PED"
    End Sub
    Private Sub rbNonPED_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNonPED.CheckedChanged
        PED = 0
        strPED = "Non PED"
    End Sub
    Private Sub txtBreakIn_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBreakIn.KeyUp
    End Sub
    Private Sub txtBreakIn_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBreakIn.Leave
        If chkUDOnly.Checked Then
        End If
    End Sub
    Private Sub txtRun1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRun1.Leave
    End Sub

    Private Sub txtRun2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRun2.Leave
    End Sub

    ''' <summary>
    ''' Draws a bold red 18-point Arial period (U+002E) at (55, -12) on the label's surface; the
    ''' negative y moves it up. The font is disposed after drawing.
    ''' </summary>
    Private Sub DrawAmount(ByVal Lbl As Windows.Forms.Label, ByVal e As System.Windows.Forms.PaintEventArgs)
        Dim loc As New Point(55, -12)

        Dim newFlags As TextFormatFlags = TextFormatFlags.NoPadding
        Dim newfont As New Font("Arial", 18, FontStyle.Bold)

        System.Windows.Forms.TextRenderer.DrawText(e.Graphics, ChrW(&H2E), newfont, loc, Color.Red, newFlags)
        newfont.Dispose()

    End Sub
    Private Sub lblFormat_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles lblFormat.Paint
        DrawAmount(DirectCast(sender, Windows.Forms.Label), e)
    End Sub

    ''' <summary>
    ''' Fills cmbEC with the distinct electrical connections for the current electrical output
    ''' (ActType), filtered by the solenoid connector radio. If ActType is empty or neither radio is
    ''' checked, the list is only cleared.
    ''' </summary>
    Private Sub S54ECLoad()

        Dim sSQL As String = ""

        cmbEC.Items.Clear()

        If ActType <> Nothing And ActType <> "" And (rbYes.Checked = True Or rbNo.Checked = True) Then

            ' Single quotes in ActType are doubled so that the value stays inside the SQL string
            ' literal.
            sSQL = "SELECT DISTINCT Electricalconnection FROM S54SensorPartNo WHERE Electricaloutput='" + ActType.Trim().ToString().Replace("'", "''") + "'"

            If rbYes.Checked = True Then
                sSQL = sSQL + " AND SolenoidConnector='Yes'"
            End If
            If rbNo.Checked = True Then
                sSQL = sSQL + " AND SolenoidConnector='No'"
            End If

            Dim ds As DataSet = DataModule.FillData(sSQL, conValve)

            ' If the query returns no table or no rows, both the list and its text are cleared.
            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then
                    AddItemToCombo(cmbEC, ds.Tables(0))
                Else
                    cmbEC.Items.Clear()
                    cmbEC.Text = ""
                End If
            Else
                cmbEC.Items.Clear()
                cmbEC.Text = ""
            End If

        End If

    End Sub


#End Region

End Class
