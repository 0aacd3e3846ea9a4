' Sets the captions of the seven actuator torque rows (A–G) on this form and on frmConfigurator
' from the action and fail-position radio buttons and the cmbValveDisplay mode, then makes those
' rows visible. The remaining helpers round to a step, look up a maximum torque from the model's
' last character and the pressure unit, check the supply pressure against maxps and minps, clear
' and color output text boxes, widen combo drop-downs, set unit labels, fill combos from
' DataTables and clear group boxes. The state they share is module fields such as strPrUnit,
' trqunit and textbackcolor. OutputClearance must set textbackcolor before
' ColorActuatorTorqueTextBoxes reads it.
Imports ActuatorSizing.modPublicConstants
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms.Control
Imports System.Math
Imports System.Threading.Thread


Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

#Region "        S92 Tab "
    ''' <summary>
    ''' In double-acting mode rows A–C and D–F are two pneumatic sets. In spring-return fail-closed
    ''' mode A–C are pneumatic and D–F are spring. Fail-open swaps them, so A–C are spring and D–F
    ''' are pneumatic. Row G reads "Min Run" only in "3 Values" mode. Every caption is also written
    ''' to the matching label on frmConfigurator so the two forms agree.
    ''' </summary>
    Private Sub S92DisplayActuatorControls()
        If rbS92Double.Checked = True Then
            lbA.Text = "Pneumatic Start :"
            frmConfigurator.lbA.Text = "Pneumatic Start :"
            lbB.Text = "Pneumatic Min   :"
            frmConfigurator.lbB.Text = "Pneumatic Min   :"
            lbC.Text = "Pneumatic End   :"
            frmConfigurator.lbC.Text = "Pneumatic End   :"

            lbD.Text = "Pneumatic Start2:"
            frmConfigurator.lbD.Text = "Pneumatic Start2:"
            lbE.Text = "Pneumatic Min2  :"
            frmConfigurator.lbE.Text = "Pneumatic Min2  :"
            ' Only "6 Values" mode gives row F the second-set caption; any other mode captions it
            ' as the single pneumatic end.
            If (cmbValveDisplay.Text.Trim = "6 Values") Then
                lbF.Text = "Pneumatic End2  :"
                frmConfigurator.lbF.Text = "Pneumatic End2  :"
            Else
                lbF.Text = "Pneumatic End  :"
                frmConfigurator.lbF.Text = "Pneumatic End  :"
            End If
            If (cmbValveDisplay.Text = "3 Values") Then
                lbG.Text = "Min Run  :"
                frmConfigurator.lbG.Text = "Min Run  :"
            Else
                lbG.Text = "Pneumatic Min   :"
                frmConfigurator.lbG.Text = "Pneumatic Min   :"
            End If

            'A
            ShowHideActuatorControls(True, lbA, txtA, txtASF, TUnitA)

            'B
            ShowHideActuatorControls(True, lbB, txtB, txtBSF, TUnitB)
            'C
            ShowHideActuatorControls(True, lbC, txtC, txtCSF, TUnitC)
            'D
            ShowHideActuatorControls(True, lbD, txtD, txtDSF, TUnitD)
            'E
            ShowHideActuatorControls(True, lbE, txtE, txtESF, TUnitE)
            'F
            ShowHideActuatorControls(True, lbF, txtF, txtFSF, TUnitF)
            'G
            ShowHideActuatorControls(True, lbG, txtG, txtGSF, TUnitG)
        ElseIf rbS92SpringRetrun.Checked = True Then
            ' If neither fail position is checked, the captions stay as they were and this method
            ' shows no rows; only HideDisplayRows below still runs.
            If rbS92FC.Checked = True Then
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
                If (cmbValveDisplay.Text = "3 Values") Then
                    lbG.Text = "Min Run  :"
                    frmConfigurator.lbG.Text = "Min Run  :"
                Else
                    lbG.Text = "Pneumatic Min   :"
                    frmConfigurator.lbG.Text = "Pneumatic Min  :"
                End If
                'A
                ShowHideActuatorControls(True, lbA, txtA, txtASF, TUnitA)

                'B
                ShowHideActuatorControls(True, lbB, txtB, txtBSF, TUnitB)
                'C
                ShowHideActuatorControls(True, lbC, txtC, txtCSF, TUnitC)
                'D
                ShowHideActuatorControls(True, lbD, txtD, txtDSF, TUnitD)
                'E
                ShowHideActuatorControls(True, lbE, txtE, txtESF, TUnitE)
                'F
                ShowHideActuatorControls(True, lbF, txtF, txtFSF, TUnitF)
                'G
                ShowHideActuatorControls(True, lbG, txtG, txtGSF, TUnitG)

            ElseIf rbS92FO.Checked = True Then
                lbA.Text = "Spring Start    :"
                lbB.Text = "Spring Min      :"
                lbC.Text = "Spring End      :"
                frmConfigurator.lbA.Text = "Spring Start    :"
                frmConfigurator.lbB.Text = "Spring Min      :"
                frmConfigurator.lbC.Text = "Spring End      :"
                If (cmbValveDisplay.Text = "3 Values") Then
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

                'A
                ShowHideActuatorControls(True, lbA, txtA, txtASF, TUnitA)

                'B
                ShowHideActuatorControls(True, lbB, txtB, txtBSF, TUnitB)
                'C
                ShowHideActuatorControls(True, lbC, txtC, txtCSF, TUnitC)
                'D
                ShowHideActuatorControls(True, lbD, txtD, txtDSF, TUnitD)
                'E
                ShowHideActuatorControls(True, lbE, txtE, txtESF, TUnitE)
                'F
                ShowHideActuatorControls(True, lbF, txtF, txtFSF, TUnitF)
                'G
                ShowHideActuatorControls(True, lbG, txtG, txtGSF, TUnitG)
            End If
        End If
        ' Runs after every branch, once all rows have been made visible.
        HideDisplayRows()
    End Sub
    ''' <summary>
    ''' Only TextBox and Label controls are changed; any other control type in the list is passed
    ''' over. Both branches copy isVisible into Visible, so True shows the controls and False hides
    ''' them.
    ''' </summary>
    Private Sub ShowHideActuatorControls(ByVal isVisible As Boolean, ByVal ParamArray cntrls() As Control)
        If isVisible = True Then
            For Each ctrl As Control In cntrls
                If TypeOf ctrl Is TextBox Then
                    Dim txt As TextBox = DirectCast(ctrl, TextBox)
                    txt.Visible = isVisible
                ElseIf TypeOf ctrl Is Label Then
                    Dim lbl As Label = DirectCast(ctrl, Label)
                    lbl.Visible = isVisible
                End If
            Next
        Else
            For Each ctrl As Control In cntrls
                If TypeOf ctrl Is TextBox Then
                    Dim txt As TextBox = DirectCast(ctrl, TextBox)
                    txt.Visible = isVisible
                ElseIf TypeOf ctrl Is Label Then
                    Dim lbl As Label = DirectCast(ctrl, Label)
                    lbl.Visible = isVisible
                End If
            Next
        End If
    End Sub
#End Region
#Region " Helper Functions "
    ''' <summary>
    ''' Snaps Value1 to a multiple of Value2, using the remainder from Int (a floor) to tell whether
    ''' Value1 is already on a step. For example, Value1 23 and Value2 5 give Int(4.6)*5 = 20 and a
    ''' remainder of 3. "HIGHER" then returns 25 and "LOWER" returns 20, while 20 itself returns 20
    ''' under either flag. The flag is compared in upper case, so its letter case does not matter.
    ''' </summary>
    Private Function RoundedNextValue(ByVal Value1 As Double, ByVal Value2 As Double, ByVal Flag As String) As Double
        If Value1 - (Int(Value1 / Value2) * Value2) > 0 Then
            If Flag.ToUpper = "HIGHER" Then
                RoundedNextValue = (Int(Value1 / Value2) * Value2) + Value2
            End If
            If Flag.ToUpper = "LOWER" Then
                RoundedNextValue = (Int(Value1 / Value2) * Value2)
            End If
        Else
            RoundedNextValue = (Int(Value1 / Value2) * Value2)
        End If
    End Function
    ''' <summary>
    ''' The last character of the model name is read with Val and used as an index into a ten-entry
    ''' table chosen by strPrUnit. A model ending in "3" gives 15932 under psig and 1800 under bar.
    ''' A non-digit last character makes Val return 0, which selects the first entry of 0.
    ''' </summary>
    Private Function GetMaxActuatorTorque(ByVal ScotchYokeModel As String) As Double
        Dim maxActuatorTorque
        Dim maxActTorque
        If strPrUnit = "psig" Then
            maxActTorque = New Double() {0, 3983, 10621, 15932, 39830, 64612, 123914, 212424, 398295, 885100}
        ElseIf strPrUnit = "bar" Then
            maxActTorque = New Double() {0, 250, 1200, 1800, 4500, 7300, 14000, 24000, 45000, 100000}
        Else
            MessageBox.Show(" Invalid strPrUnit in function GetMaxActuatorTorque. ")
        End If
        maxActuatorTorque = maxActTorque(Val(Microsoft.VisualBasic.Right(ScotchYokeModel, 1)))
        GetMaxActuatorTorque = maxActuatorTorque
    End Function
    ''' <summary>
    ''' Returns True only if the supply pressure lies within minps..maxps. On failure it shows a
    ''' message, clears the outputs and returns False. The minimum check is skipped for the
    ''' "RG-Series Scotch Yoke" model. An exception shows a message box and leaves the result at its
    ''' default of False.
    ''' </summary>
    Private Function ValidateMOPs() As Boolean
        Try
            Dim sSupplyPressure As String

            ' Val reads only a period as the decimal separator, so the text is converted first.
            ' Without this, an entry such as "5,5" would be read as 5.
            sSupplyPressure = ConvertRegionalFormat(Me.txtSupplyPressure.Text)
            If Val(sSupplyPressure) > Val(maxps) Then
                MsgBox("Supply Pressure for this model can not be more than " & maxps & " psig", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ActSize")
                OutputClearance()
                ValidateMOPs = False
                Exit Function
            End If
            If Val(sSupplyPressure) < Val(minps) And cmbActuatorModel.Text <> "RG-Series Scotch Yoke" Then
                MsgBox("Supply Pressure for this model can not be less than " & minps & " psig", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "ActSize")
                OutputClearance()
                ValidateMOPs = False
                Exit Function
            End If

            ValidateMOPs = True

        Catch ex As Exception
            MessageBox.Show(ex.Message & " in " & ex.TargetSite.Name, "ActSize : Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Function
#End Region
#Region "ClearForm"

    ''' <summary>
    ''' Only text boxes placed directly in grbActuatorTorque are recolored. Boxes whose name
    ''' contains "SF" (a case-sensitive test) become silver, and all others take the current
    ''' textbackcolor.
    ''' </summary>
    Private Sub ColorActuatorTorqueTextBoxes()
        Try
            Dim txt As TextBox

            For Each ctrl As Control In grbActuatorTorque.Controls
                If TypeOf ctrl Is TextBox Then

                    txt = DirectCast(ctrl, TextBox)
                    If ctrl.Name.IndexOf("SF") > -1 Then
                        txt.BackColor = Color.Silver
                    Else
                        txt.BackColor = textbackcolor
                    End If

                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & " in " & ex.TargetSite.Name, "ActSize : Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    Sub OutputClearance()

        ' Must come before the recolor call, which reads this field; the torque boxes are
        ' therefore reset to white.
        textbackcolor = Color.White
        ColorActuatorTorqueTextBoxes()
        ' Rows A–F and their SF boxes are emptied, but row G's boxes are left as they are.
        txtA.Text = Nothing
        txtB.Text = Nothing
        txtC.Text = Nothing
        txtD.Text = Nothing
        txtE.Text = Nothing
        txtF.Text = Nothing
        txtASF.Text = Nothing
        txtBSF.Text = Nothing
        txtCSF.Text = Nothing
        txtDSF.Text = Nothing
        txtESF.Text = Nothing
        txtFSF.Text = Nothing

    End Sub
#End Region
#Region " Form Color "
    ''' <summary>
    ''' A factor above 2.0 turns only the factor red. A factor below 1.0 turns both the factor and
    ''' the torque red, and anything from 1.0 to 2.0 turns both black. For example, 2.5 gives a red
    ''' factor with black torque, and 0.8 gives both red. Empty text reads as 0 through Val and so
    ''' counts as below 1.0.
    ''' </summary>
    Private Sub ColorText(ByVal txtSF As TextBox, ByVal txtTrq As TextBox)
        If Val(txtSF.Text) > 2.0 Then
            txtSF.ForeColor = Color.Red
            txtTrq.ForeColor = Color.Black
        ElseIf Val(txtSF.Text) < 1.0 Then
            txtSF.ForeColor = Color.Red
            txtTrq.ForeColor = Color.Red
        Else
            txtSF.ForeColor = Color.Black
            txtTrq.ForeColor = Color.Black
        End If
        txtSF.BackColor = Color.Silver

    End Sub
#End Region
    ''' <summary>
    ''' The drop-down is widened to fit the widest item, adding the scroll bar width when the item
    ''' count exceeds MaxDropDownItems. It starts from the current DropDownWidth, so it never
    ''' shrinks. For example, a widest item measuring 180 pixels in a list longer than
    ''' MaxDropDownItems gives 180 plus the scroll bar width. Every item is read as a String.
    ''' </summary>
    Private Sub AdjustWidthComboBox_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    cmbVSize.DropDown, cmbFilter2.DropDown, cmbFilter1.DropDown, _
    cmbValveModel.DropDown, cmbProductBrand.DropDown


        Dim senderComboBox As ComboBox = DirectCast(sender, ComboBox)
        Dim width As Integer = senderComboBox.DropDownWidth
        Dim g As Graphics = senderComboBox.CreateGraphics()
        Dim font As Font = senderComboBox.Font

        Dim vertScrollBarWidth As Integer = If((senderComboBox.Items.Count > senderComboBox.MaxDropDownItems), SystemInformation.VerticalScrollBarWidth, 0)

        Dim newWidth As Integer
        For Each s As String In DirectCast(sender, ComboBox).Items
            newWidth = CInt(g.MeasureString(s, font).Width) + vertScrollBarWidth
            If width < newWidth Then
                width = newWidth
            End If
        Next
        ' The Graphics object from CreateGraphics is released once measuring is done.
        g.Dispose()
        senderComboBox.DropDownWidth = width
    End Sub
    ''' <summary>
    ''' Each empty argument copies the matching global unit into prunit, trqunit or sizeunit. The
    ''' torque and size labels are then filled from those fields. The pressure label comes straight
    ''' from strPrUnit, with "psig" shown as "psi".
    ''' </summary>
    Public Sub InitialUnitLabels(ByVal punit As String, ByVal tunit As String, ByVal sunit As String)
        If punit = "" Then
            prunit = strPrUnit
        End If
        If tunit = "" Then
            trqunit = strTrqUnit
        End If
        If sunit = "" Then
            sizeunit = strSizeUnit
        End If

        If strPrUnit = "psig" Then
            DPunit.Text = "psi"
        ElseIf strPrUnit = "bar" Then
            DPunit.Text = "bar"
        End If
        TrqUnitV.Text = trqunit
        TrqUnitVMCU.Text = trqunit
        TUnit1.Text = trqunit
        TUnit2.Text = trqunit
        TUnit3.Text = trqunit
        TUnit4.Text = trqunit
        TUnit5.Text = trqunit
        TUnit6.Text = trqunit
        TUnitA.Text = trqunit
        TUnitB.Text = trqunit
        TUnitC.Text = trqunit
        TUnitD.Text = trqunit
        TUnitE.Text = trqunit
        TUnitF.Text = trqunit
        TUnitG.Text = trqunit
        TUnitM.Text = trqunit
        lbSizeUnit.Text = sizeunit

    End Sub
    ''' <summary>
    ''' Under de-DE and it-IT, commas in the first column are turned into periods before both the
    ''' duplicate test and the add. For example, rows "1,5", "1.5" and "2" give just "1.5" and "2".
    ''' Any exception is swallowed without a message.
    ''' </summary>
    Private Sub AddItemToCombo(ByVal cmb As System.Windows.Forms.ComboBox, ByVal dt As DataTable)
        Try
            cmb.Items.Clear()
            For Each dr As DataRow In dt.Rows
                ' The duplicate test checks the value in the form it is stored in the list.
                If Not cmb.Items.Contains(If(SizingVariables.strCurCulture = "de-DE" Or SizingVariables.strCurCulture = "it-IT", dr(0).ToString.Replace(",", "."), dr(0).ToString)) Then
                    If SizingVariables.strCurCulture = "de-DE" Or SizingVariables.strCurCulture = "it-IT" Then
                        cmb.Items.Add(dr(0).ToString.Replace(",", "."))
                    Else
                        cmb.Items.Add(dr(0).ToString)
                    End If
                End If
            Next

            ' With one item, cmbVSize gets a "SELECT" prompt at index 0 and other combos select
            ' the item itself. With several items, combos outside the four named here get the
            ' prompt. The four named combos select their first item, except under fr-CA, where a
            ' selection is made only if none exists. With no rows, the text reads "NONE".
            If cmb.Items.Count > 0 Then
                If cmb.Items.Count = 1 Then
                    If cmb.Name = "cmbVSize" Then
                        cmb.Items.Insert(0, "SELECT")
                        cmb.SelectedIndex = 0
                    Else
                        cmb.SelectedIndex = 0
                    End If
                ElseIf cmb.Name <> "cmbProductBrand" And cmb.Name <> "cmbValveModel" And cmb.Name <> "cmbFilter1" And cmb.Name <> "cmbFilter2" Then
                    cmb.Items.Insert(0, "SELECT")
                    cmb.SelectedIndex = 0
                Else
                    If SizingVariables.strCurCulture <> "fr-CA" Then
                        cmb.SelectedIndex = 0
                    Else
                        If cmb.SelectedIndex = -1 Then
                            cmb.SelectedIndex = 0
                        End If

                    End If
                End If
            Else
                cmb.Text = "NONE"
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Only direct children of the group box are touched. gtype "A" clears every text box and sets
    ''' it white. Any other gtype skips boxes whose name contains "SF", leaving their text and color
    ''' as they are. Every combo except cmbValveDisplay loses both its text and its items.
    ''' </summary>
    Private Sub ClearValues(ByVal gbox As GroupBox, ByVal gtype As String)
        Try
            Dim txt As TextBox
            Dim cmb As ComboBox
            For Each ctrl As Control In gbox.Controls
                If TypeOf ctrl Is TextBox Then

                    txt = DirectCast(ctrl, TextBox)
                    If gtype = "A" Then
                        txt.Text = ""
                        txt.BackColor = Color.White
                    Else
                        If ctrl.Name.IndexOf("SF") > -1 Then
                        Else
                            txt.Text = ""
                            txt.BackColor = Color.White
                        End If
                    End If
                ElseIf TypeOf ctrl Is ComboBox Then
                    If ctrl.Name <> "cmbValveDisplay" Then
                        cmb = DirectCast(ctrl, ComboBox)
                        cmb.Text = ""
                        cmb.Items.Clear()
                    End If

                End If
            Next
        Catch ex As Exception
            MessageBox.Show(ex.Message & " in " & ex.TargetSite.Name, "ActSelect : Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
