' Drives the valve-selection side of the sizing form, in which a cascade of combo boxes narrows
' the choice from brand and model through two filters to a size and then a pressure-drop list.
' Each stage clears the values that depended on the previous choice before it reloads its own
' list. The chkUDOnly check box switches between two sources. In standard mode the ValveTableNames
' and ValveTorques tables are read, and in user-defined mode tb_valvetorque and TorqueFactors are
' read. The shared fields sizeunit and sizefield pick the inch or mm size column for every query.
' The actuator-type radio handlers swap the diagram and the configuration options, then clear the
' actuator torque results.
Imports System.Data.SqlClient
Imports ActuatorSizing.clsProperty

Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only sets the shared sizefield column name for standard mode. The locals it reads from the
    ''' combos are not passed anywhere.
    ''' </summary>
    Private Sub FillValveSize()

        If chkUDOnly.Checked = False Then
            Dim valvemodel, productbrand, filter1, filter2 As String
            Dim defvalue As Decimal

            If cmbValveModel.Items.Count > 0 Then
                valvemodel = cmbValveModel.SelectedItem.ToString.Trim
            End If
            If cmbProductBrand.Items.Count > 0 Then
                productbrand = cmbProductBrand.SelectedItem.ToString.Trim
            End If
            If (cmbFilter1.Enabled And cmbFilter1.Items.Count > 0) Then
                filter1 = cmbFilter1.SelectedItem.ToString.Trim
            End If
            If (cmbFilter2.Enabled And cmbFilter2.Items.Count > 0) Then
                filter2 = cmbFilter2.SelectedItem.ToString.Trim
            End If

            ' Any sizeunit other than "inch" or "mm" leaves sizefield at its previous value.
            If sizeunit = "inch" Then
                sizefield = "[size_inch]"
                defvalue = 3 'default size value
            ElseIf sizeunit = "mm" Then
                sizefield = "[size_mm]"
                defvalue = 80 'default size value
            End If

        End If

    End Sub

    ''' <summary>
    ''' Reloads the valve size list after the second filter changes, and first clears everything
    ''' that depends on size: stem data, valve torque, stem material and valve type.
    ''' </summary>
    Private Sub cmbFilter2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilter2.SelectedIndexChanged
        Dim productbrand As String
        Dim valvemodel, filter1, filter2, AddQry, Query As String

        Dim defvalue As Decimal

        Dim ds, ds3 As DataSet
        Try
            txtStemDia.Text = String.Empty
            TxtValveTorque.Text = ""
            ClearValues(gbxValveTorque2, "V")
            ClearS92Content()
            ClearElsaTo()

            txtM.Enabled = False
            CmbStemMat.Items.Clear()
            CmbStemMat.Text = ""
            txtM.Text = ""
            cmbVtype.Items.Clear()

            ' In user-defined mode sizes come from tb_valvetorque, which holds inch values only.
            If chkUDOnly.Checked = True Then

                ds = FillData("select valvesize from tb_valvetorque where seatmaterial='" & cmbFilter1.Text.Replace("'", "''") & "' and packingmaterial='" & cmbFilter2.Text.Replace("'", "''") & "' and packingmaterial='" & cmbFilter2.Text.Replace("'", "''") & "' and ValveModel='" & cmbValveModel.Text.Replace("'", "''") & "' and manufacturer='" & cmbProductBrand.Text.Replace("'", "''") & "'", conValve)

                ' In mm mode each returned inch size is overwritten in place with its tb_ValveSize
                ' mm equivalent before binding, one lookup query per row.
                If sizeunit = "mm" Then
                    For Each dr As DataRow In ds.Tables(0).Rows

                        dr(0) = GetValue("select size_mm from tb_ValveSize where size_inch='" & dr(0).ToString & "' and isVisible = '1' ", conValve)

                    Next
                End If

                AddItemToCombo(Me.cmbVSize, ds.Tables(0))

            Else
                ClearValues(grbActuatorTorque, "A")
                valvemodel = cmbValveModel.SelectedItem.ToString.Trim
                productbrand = cmbProductBrand.SelectedItem.ToString.Trim
                ' SelectedItem is read directly in this branch, so every filter combo must have a
                ' selection by the time this handler runs.
                filter1 = cmbFilter1.SelectedItem.ToString.Trim
                filter2 = cmbFilter2.SelectedItem.ToString.Trim


                If sizeunit = "inch" Then
                    sizefield = "[size_inch]"
                    defvalue = 3 'default size value
                ElseIf sizeunit = "mm" Then
                    sizefield = "[size_mm]"
                    defvalue = 80 'default size value
                End If

                ' The S98 query keeps only sizes of at least the default. For example, in inch
                ' mode a 2 row fails Val(2) >= Val(3) and is omitted, while in mm mode 80 and
                ' above are kept. The S92 query applies no lower limit.
                If rbS98.Checked = True Or rbS981.Checked = True Then

                    ' The nested select resolves the valve table id (tid) from brand, model and
                    ' both filters. If several rows match, top 1 is taken.
                    AddQry = "select " & sizefield & " from ValveTorques where tid = (select top 1 tid from ValveTableNames where brand ='" & productbrand.Replace("'", "''") & "' and model='" & valvemodel.Replace("'", "''") & "' and Filter1 = '" & filter1.Replace("'", "''") & "' and Filter2 = '" & filter2.Replace("'", "''") & "' ) and Val(" & sizefield & ") >= Val(" & defvalue & ")  and isVisible = '1' order by SortOrder"

                    ds = FillData(AddQry, conValve)


                ElseIf rbS92.Checked = True Or rbS921.Checked = True Then

                    Query = "select " & sizefield & " from ValveTorques where tid = (select top 1 tid from ValveTableNames where brand ='" & productbrand.Replace("'", "''") & "' and model='" & valvemodel.Replace("'", "''") & "' and Filter1 = '" & filter1.Replace("'", "''") & "' and Filter2 = '" & filter2.Replace("'", "''") & "' )   and isVisible = '1' order by SortOrder"

                    ds = FillData(Query, conValve)
                End If


                ' When no S98 or S92 radio button is checked, ds stays Nothing and the size combo
                ' keeps its current items.
                If Not ds Is Nothing Then

                    ' Keeps the size shown before the list is rebuilt, in the shared prvsizevalue.
                    prvsizevalue = cmbVSize.Text

                    AddItemToCombo(Me.cmbVSize, ds.Tables(0))

                End If

            End If

            ' Leaves "SELECT" in the size combo, which cmbVSize_Selected treats as no size chosen,
            ' and empties the pressure-drop list.
            cmbVSize.SelectedText = "SELECT"
            CmbDP.Items.Clear()
            CmbDP.SelectedText = ""
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Blanks the six actuator torque boxes (A to F) and their safety-factor counterparts, then
    ''' hides the seating and unseating pressure display.
    ''' </summary>
    Private Sub BlankActTorque()

        txtA.Text = ""
        txtB.Text = ""
        txtC.Text = ""
        txtD.Text = ""
        txtE.Text = ""
        txtF.Text = ""

        txtASF.Text = ""
        txtBSF.Text = ""
        txtCSF.Text = ""
        txtDSF.Text = ""
        txtESF.Text = ""
        txtFSF.Text = ""

        GroupBox6.Visible = False
        LabSeatingPr.Visible = False
        LabUnSeatingPr.Visible = False

    End Sub


    ''' <summary>
    ''' Runs whenever a size is picked. It clears the dependent valve data, resolves the valve table
    ''' id and type, loads the pressure-drop list, and enables the S98 options only for large enough
    ''' sizes.
    ''' </summary>
    Private Sub cmbVSize_Selected()

        Dim ds, ds1, ds2, ds3 As DataSet
        Dim qrySelectTid, Tid, valvetype0, valvetype1, valvetype2, valvetype3, valvetype As String
        Dim rowcount As Integer
        Dim defvalue As Decimal

        txtStemDia.Text = String.Empty
        TxtValveTorque.Text = ""
        btS92DataSheet.Visible = False
        ClearValues(gbxValveTorque2, "V")
        ClearS92Content()
        ClearElsaTo()

        txtM.Enabled = False
        CmbStemMat.Items.Clear()
        CmbStemMat.Text = ""
        txtM.Text = ""
        cmbVtype.Items.Clear()

        cmbActuatorModel.Text = "SELECT"

        ' Stops after clearing when no real size is chosen, so the placeholder "SELECT" never
        ' reaches the numeric conversion at the end.
        If cmbVSize.Text = "SELECT" Or cmbVSize.Text = "" Then
            Exit Sub
        End If


        Tid = ""
        valvetype = ""

        ' The tid lookup falls back in three steps: brand, model and both filters first; then
        ' brand, model and Filter1; then brand and model only. Each step runs only when the
        ' previous step found no row.
        qrySelectTid = "select tid,VType from ValveTableNames where brand = '" & Me.cmbProductBrand.Text.Replace("'", "''") & "' and model='" & Me.cmbValveModel.Text.Replace("'", "''") & "' and Filter1='" & cmbFilter1.Text.Replace("'", "''") & "' and Filter2='" & cmbFilter2.Text.Replace("'", "''") & "'"
        ds3 = FillData(qrySelectTid, conValve)

        rowcount = ds3.Tables(0).Rows.Count
        If rowcount = 1 Then
            Tid = ds3.Tables(0).Rows(0)(0).ToString
            valvetype = ds3.Tables(0).Rows(0)(1)
            Me.cmbVtype.Text = valvetype
        ElseIf ds3.Tables(0).Rows.Count > 1 Then
            Tid = ds3.Tables(0).Rows(0)(0).ToString
            MessageBox.Show("  Warning : MORE than ONE matching Records found with 2 filter. No.of records = " & rowcount)
        Else
            qrySelectTid = "select tid,VType from ValveTableNames where brand = '" & Me.cmbProductBrand.Text.Replace("'", "''") & "' and model='" & Me.cmbValveModel.Text.Replace("'", "''") & "' and Filter1='" & cmbFilter1.Text.Replace("'", "''") & "'"
            ds2 = FillData(qrySelectTid, conValve)
            rowcount = ds2.Tables(0).Rows.Count
            If rowcount = 1 Then
                Tid = ds2.Tables(0).Rows(0)(0).ToString
                valvetype = ds2.Tables(0).Rows(0)(1)
                Me.cmbVtype.Text = valvetype
            ElseIf rowcount > 1 Then
                Tid = ds2.Tables(0).Rows(0)(0).ToString
                MessageBox.Show("  Warning : MORE than ONE matching Records found with 1 filter. No.of records = " & rowcount)
            Else
                qrySelectTid = "select tid,VType from ValveTableNames where brand = '" & Me.cmbProductBrand.Text.Replace("'", "''") & "' and model='" & Me.cmbValveModel.Text.Replace("'", "''") & "'"

                ds = FillData(qrySelectTid, conValve)

                rowcount = ds.Tables(0).Rows.Count

                If rowcount = 1 Then
                    Tid = ds.Tables(0).Rows(0)(0).ToString
                    valvetype = ds.Tables(0).Rows(0)(1)
                    Me.cmbVtype.Text = valvetype
                ElseIf rowcount > 1 Then
                    Tid = ds.Tables(0).Rows(0)(0).ToString
                    MessageBox.Show("  Warning : MORE than ONE matching Records found for Selected Brand & ValveModel. No.of records = " & rowcount)
                Else
                    MessageBox.Show("  Warning : NO matching record (Tid) found for Selected Brand & ValveModel")
                End If
            End If
        End If

        ' rowcount holds the count from whichever lookup step ran last. Only an exact single match
        ' continues into the loading below.
        Me.cmbVtype.Items.Clear()

        If rowcount = 1 Then

            ' Loads the pressure-drop choices for this size column value and tid. Tid is
            ' concatenated unquoted, so it has to be the numeric text read from the table.
            Me.FillPressureDropList("select [Pressure Columns] from ValveTorques where " & Me.sizefield & "='" & cmbVSize.Text.Replace("'", "''") & "' and tid= " & Tid & "")
            lbTid.Text = Tid

            Me.cmbVtype.Items.Insert(0, valvetype)
            Me.cmbVtype.SelectedIndex = 0

            ' A disabled pressure-drop combo means no pressure choice is needed, so the valve
            ' torque is fetched at once.
            If Me.CmbDP.Enabled = False And cmbVSize.Text <> "" Then

                GetValveTorque()
            End If


        End If

        defvalue = 0
        If sizeunit = "inch" Then
            sizefield = "[size_inch]"
            defvalue = 3 'default size value
        ElseIf sizeunit = "mm" Then
            sizefield = "[size_mm]"
            defvalue = 80 'default size value
        End If

        ' Sizes below the default disable the S98 radio buttons. For example, 2 inch is below 3
        ' and disables them, while 100 mm is at least 80 and enables them.
        If Convert.ToDecimal(cmbVSize.Text) < defvalue Then

            rbS98.Enabled = False
            rbS981.Enabled = False

        Else
            rbS98.Enabled = True
            rbS981.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Passes the size selection to cmbVSize_Selected, which holds the logic.
    ''' </summary>
    Private Sub cmbVSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVSize.SelectedIndexChanged

        cmbVSize_Selected()

    End Sub

    ''' <summary>
    ''' Maps the chosen stem material to its MAST value.
    ''' </summary>
    Private Sub CmbStemMat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbStemMat.SelectedIndexChanged

        ' The "<Enter stem material>" placeholder unlocks txtM for a typed MAST value.
        If CmbStemMat.Text = "<Enter stem material>" Then
            LabMASTmsg.Text = "Enter MAST Value"
            LabMASTmsg2.Visible = True
            txtM.Text = ""
            txtM.Enabled = True

        ElseIf CmbStemMat.SelectedItem = eStemMat1 Then
            LabMASTmsg.Text = "MAST Value"
            LabMASTmsg2.Visible = False
            txtM.Text = eMAST1
            txtM.Enabled = False
        ElseIf CmbStemMat.SelectedItem = eStemMat2 Then
            LabMASTmsg.Text = "MAST Value"
            LabMASTmsg2.Visible = False
            txtM.Text = eMAST2
            txtM.Enabled = False
        ElseIf CmbStemMat.SelectedItem = eStemMat3 Then
            LabMASTmsg.Text = "MAST Value"
            LabMASTmsg2.Visible = False
            txtM.Text = eMAST3
            txtM.Enabled = False
        ElseIf CmbStemMat.SelectedItem = eStemMat4 Then
            LabMASTmsg.Text = "MAST Value"
            LabMASTmsg2.Visible = False
            txtM.Text = eMAST4
            txtM.Enabled = False
        ElseIf CmbStemMat.SelectedItem = eStemMat5 Then
            LabMASTmsg.Text = "MAST Value"
            LabMASTmsg2.Visible = False
            txtM.Text = eMAST5
            txtM.Enabled = False
        ElseIf CmbStemMat.SelectedItem = eStemMat6 Then
            LabMASTmsg.Text = "MAST Value"
            LabMASTmsg2.Visible = False
            txtM.Text = eMAST6
            txtM.Enabled = False
        ElseIf CmbStemMat.SelectedItem = eStemMat7 Then
            LabMASTmsg.Text = "MAST Value"
            LabMASTmsg2.Visible = False
            txtM.Text = eMAST7
            txtM.Enabled = False
        ElseIf CmbStemMat.SelectedItem = eStemMat8 Then
            LabMASTmsg.Text = "MAST Value"
            LabMASTmsg2.Visible = False
            txtM.Text = eMAST8
            txtM.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Shared by all the actuator radio handlers. It hides the seating-pressure display and
    ''' relabels the group box for the chosen type.
    ''' </summary>
    Private Sub rbtn_DA_SR_Changed()
        Try
            GroupBox6.Visible = False
            LabSeatingPr.Visible = False
            LabUnSeatingPr.Visible = False

            ' Double-acting shows the single and dual cylinder choices, and spring-return shows
            ' the clockwise and counter-clockwise fail directions.
            If rbtnDA.Checked = True Then
                gbxFailDirection.Text = "Actuator Configuration"


                rbtnSingleCyl.Visible = True
                rbtnDualCyl.Visible = True
                rbtnClock.Visible = False
                rbtnCounterClock.Visible = False

            ElseIf rbtnSR.Checked = True Then
                gbxFailDirection.Text = "Fail Safe Condition"

                rbtnSingleCyl.Visible = False
                rbtnDualCyl.Visible = False
                rbtnClock.Visible = True
                rbtnCounterClock.Visible = True


            End If

            ' Any actuator type change invalidates the computed actuator torques, so they are
            ' cleared before the controls are redrawn.
            ClearValues(grbActuatorTorque, "A")
            DisplayActuatorControls()

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both checking and unchecking, so switching type runs
    ''' rbtn_DA_SR_Changed and Promptmessage once for each of the two buttons.
    ''' </summary>
    Private Sub rbtnDA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnDA.CheckedChanged

        If rbtnDA.Checked = True Then
            ' Checking the default sub-option raises that button's own handler, which sets the
            ' same DA image.
            rbtnSingleCyl.Checked = True
            PictureBox.Image = My.Resources.DA
            Label38.Visible = False
            Label39.Visible = False

        End If
        rbtn_DA_SR_Changed()
        Promptmessage()
    End Sub


    Private Sub rbtnSR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnSR.CheckedChanged

        If rbtnSR.Checked = True Then
            ' Spring-return defaults to clockwise fail, and its handler shows the CW image.
            rbtnClock.Checked = True
            PictureBox.Image = My.Resources.CW
            Label38.Visible = True
            Label39.Visible = True
        End If
        rbtn_DA_SR_Changed()
        Promptmessage()
    End Sub

    ''' <summary>
    ''' The four sub-option handlers below update only the diagram before running the shared
    ''' refresh.
    ''' </summary>
    Private Sub rbtnSingleCyl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnSingleCyl.CheckedChanged
        If rbtnSingleCyl.Checked = True Then
            PictureBox.Image = My.Resources.DA
        End If
        rbtn_DA_SR_Changed()
        Promptmessage()
    End Sub

    Private Sub rbtnDualCyl_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnDualCyl.CheckedChanged
        If rbtnDualCyl.Checked = True Then
            PictureBox.Image = My.Resources.DD
        End If
        rbtn_DA_SR_Changed()
        Promptmessage()
    End Sub

    Private Sub rbtnClock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnClock.CheckedChanged
        If rbtnClock.Checked = True Then
            PictureBox.Image = My.Resources.CW
        End If
        rbtn_DA_SR_Changed()
        Promptmessage()
    End Sub

    Private Sub rbtnCounterClock_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtnCounterClock.CheckedChanged
        If rbtnCounterClock.Checked = True Then
            PictureBox.Image = My.Resources.CCW
        End If
        rbtn_DA_SR_Changed()
        Promptmessage()
    End Sub

    ''' <summary>
    ''' Recomputes the actuator control display, and shows any failure in an error box.
    ''' </summary>
    Private Sub cmbASize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            DisplayActuatorControls()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OKCancel, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Returns the largest of the six valve torque boxes (break, run and seating, two sets). Each
    ''' text is normalised by ComaToString and ConvertRegionalFormat before Val.
    ''' </summary>
    Private Function GetMaxValveTorque() As Double
        Dim FinalStrings As New ArrayList
        FinalStrings.Add(ComaToString(txtBreakSA1.Text))
        FinalStrings.Add(ComaToString(txtRunSA1.Text))
        FinalStrings.Add(ComaToString(txtSeatingSA1.Text))
        FinalStrings.Add(ComaToString(txtBreakSA.Text))
        FinalStrings.Add(ComaToString(txtRunSA.Text))
        FinalStrings.Add(ComaToString(txtSeatingSA.Text))
        ' Starting from 0 means empty, non-numeric or negative entries never win. For example, 10,
        ' 25 and blanks give 25, and all-blank gives 0.
        Dim Maxvalue As Double = 0
        For Each s As String In FinalStrings
            If Val(ConvertRegionalFormat(s)) > Maxvalue Then
                Maxvalue = Val(ConvertRegionalFormat(s))
            End If
        Next
        Return Maxvalue
    End Function

    ''' <summary>
    ''' Fills the brand combo with the distinct manufacturers from the user-defined torque table.
    ''' </summary>
    Private Sub LoadUserDefined()
        Dim query As String = "select distinct manufacturer from tb_valveTorque order by manufacturer"
        Dim ds As DataSet = FillData(query, conValve)
        AddItemToCombo(cmbProductBrand, ds.Tables(0))
    End Sub

    ''' <summary>
    ''' Switches the form between user-defined and standard valve data. It toggles which inputs are
    ''' editable, and it resets both this form and the shared configurator fields.
    ''' </summary>
    Private Sub chkUDOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUDOnly.CheckedChanged
        Try
            Dim qry As String
            Dim ds As DataSet
            If chkUDOnly.Checked = True Then
                ' User-defined mode marks the shared property object and the configurator as user
                ' defined, and requires a mounting kit.
                objPropert.UserDefine = True
                frmConfigurator.txtProductBrand.Text = "User Defined"
                USERDEF = "User Defined"
                eMtgKitReqd = True

                cmbSFactor.Enabled = True
                TxtValveTorque.Visible = False
                TrqUnitV.Visible = False
                LabValTorque.Visible = False
                gbS98.Visible = True
                rbS98.Checked = True
                rbS981.Checked = True
                rbS98.Enabled = True
                rbS981.Enabled = True
                rbS921.Enabled = True
                rbS92.Enabled = True

                cmbVtype.Items.Clear()
                Promptmessage()


                ' All cascade combos are emptied because their contents came from the other data
                ' source.
                cmbProductBrand.Items.Clear()
                cmbValveModel.Items.Clear()
                cmbFilter1.Items.Clear()
                cmbFilter2.Items.Clear()
                cmbVSize.Items.Clear()
                CmbDP.Items.Clear()

                lbFilter1.Text = ""
                lbFilter2.Text = ""

                TxtValveTorque.Text = ""
                ClearValues(gbxValveTorque2, "V")
                txtM.Enabled = False
                CmbStemMat.Items.Clear()
                CmbStemMat.Text = ""
                txtM.Text = ""

                frmConfigurator.gbValveInfo.Visible = False

                ' Clears the shared stem dimension globals and the configurator's valve summary,
                ' since no catalogue valve is selected any more.
                frmConfigurator.rbStemInch.Checked = False
                frmConfigurator.rbStemMetric.Checked = False
                eStemDia = ""
                eStem_AF_KEY = ""
                eStem_Proj = ""
                eStemType = ""

                eValveMtgFlg = ""

                frmConfigurator.txtVSize.Text = ""
                frmConfigurator.txtValveModel.Text = ""
                frmConfigurator.txtFilter.Text = ""
                frmConfigurator.txtDP.Text = ""
                frmConfigurator.TxtStemdia.Text = ""
                frmConfigurator.txtVMtgBase.Text = ""

                frmConfigurator.DPunit.Text = DPunit.Text
                frmConfigurator.txtAMtgBase.Text = eActMtgFlg
                frmConfigurator.LabAllowSize.Text = ""

                ' One blank pressure-drop item is inserted and selected, so the combo has a
                ' selection even though it is disabled below.
                CmbDP.Items.Insert(0, "")
                CmbDP.SelectedIndex = 0

                ' Valve types come from TorqueFactors rows flagged for display, and the user picks
                ' one directly.
                qry = "select distinct Vtype from TorqueFactors where DisplayFlag = '1'"

                ds = FillData(qry, conValve)
                AddItemToCombo(cmbVtype, ds.Tables(0))
                cmbVtype.Enabled = True

                cmbProductBrand.Enabled = False
                cmbValveModel.Enabled = False
                cmbFilter1.Enabled = False
                cmbFilter2.Enabled = False
                cmbVSize.Enabled = False
                CmbDP.Enabled = False
                TxtValveTorque.Enabled = False

                ' In user-defined mode the six torque values are typed in by the user instead of
                ' looked up.
                txtBreakIn.Enabled = True
                txtRun1.Enabled = True
                txtEnd.Enabled = True
                txtBreakOut.Enabled = True
                txtRun2.Enabled = True
                txtSeating.Enabled = True

                ElsaToFactorControlsVisible(False)
                txtAppFactor.Text = String.Empty
                txtFrqFactor.Text = String.Empty
                txtMCUFactor.Text = String.Empty
            Else
                ' Standard mode restores the catalogue cascade and locks the manual torque inputs.
                objPropert.UserDefine = False
                frmConfigurator.gbValveInfo.Visible = True
                TxtValveTorque.Visible = True
                TrqUnitV.Visible = True
                LabValTorque.Visible = True
                TxtValveTorque.Text = ""
                ClearValues(gbxValveTorque2, "V")
                txtM.Enabled = False
                gbS92.Visible = True
                rbS92.Checked = True
                rbS921.Enabled = True
                rbS92.Enabled = True

                CmbStemMat.Items.Clear()
                CmbStemMat.Text = ""
                txtM.Text = ""
                Promptmessage()
                cmbVtype.Enabled = False

                cmbProductBrand.Enabled = True
                cmbValveModel.Enabled = True
                cmbFilter1.Enabled = True
                cmbFilter2.Enabled = True
                cmbVSize.Enabled = True
                CmbDP.Enabled = True
                TxtValveTorque.Enabled = False

                txtBreakIn.Enabled = False
                txtRun1.Enabled = False
                txtEnd.Enabled = False
                txtBreakOut.Enabled = False
                txtRun2.Enabled = False
                txtSeating.Enabled = False

                Dim ds1 As DataSet
                Dim qrySelect As String = ""
                ' Standard brands are listed in pbid order, and only those whose ProductType is
                ' 'Standard'.
                qrySelect = "SELECT ProductBrand FROM ProductBrands where ProductType='Standard' order by pbid"
                ds1 = FillData(qrySelect, conValve)
                AddItemToCombo(cmbProductBrand, ds1.Tables(0))

                ElsaToFactorControlsVisible(False)
                txtAppFactor.Text = String.Empty
                txtFrqFactor.Text = String.Empty
                txtMCUFactor.Text = String.Empty
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
