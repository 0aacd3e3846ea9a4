' Keeps one shared configurator form and one shared property object, lays out the valve torque
' rows, and fills the S98 option lists from the DropdownOptions and actuator tables through
' FillData on conValve. Load sets the first defaults. Activated rebuilds every list only when
' SelectedActuator differs from populatedActuator, and it fills the lists in a set order because
' later fills read earlier selections. FormClosed clears the shared sizing state and drops the
' stored form, so the next call to Instance builds a new one. Each fill method catches its own
' exceptions and shows the message with its stack trace.
Imports System.Data.SqlClient


Partial Public Class frmConfigurator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates the form on first use. FormClosed sets formInstance back to Nothing, so after a
    ''' close the next read returns a fresh form instead of the closed one.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As frmConfigurator
        Get
            If formInstance Is Nothing Then
                formInstance = New frmConfigurator()
            End If
            Return formInstance
        End Get
    End Property

    ''' <summary>
    ''' Creates the clsProperty holder on first use. It is not reset on close; FormClosed only
    ''' clears its UnitType.
    ''' </summary>
    Public Shared ReadOnly Property clsPropertyInstance() As clsProperty
        Get
            If objProperty Is Nothing Then
                objProperty = New clsProperty
            End If
            Return objProperty
        End Get
    End Property

    ''' <summary>
    ''' Sets Visible to isVisible on each TextBox or Label passed. Any other control type in the
    ''' list is skipped, and an empty list changes nothing. Both branches do the same work.
    ''' </summary>
    Private Sub ShowHideActuatorControls(ByVal isVisible As Boolean, ByVal ParamArray cntrls() As Control)

        If (isVisible = True) Then

            For Each obj As Control In cntrls
                If TypeOf (obj) Is TextBox Then
                    Dim txt As TextBox = CType(obj, TextBox)
                    txt.Visible = isVisible
                ElseIf TypeOf (obj) Is Label Then
                    Dim lbl As Label = CType(obj, Label)
                    lbl.Visible = isVisible
                End If
            Next

        Else

            For Each obj As Control In cntrls
                If TypeOf (obj) Is TextBox Then
                    Dim txt As TextBox = CType(obj, TextBox)
                    txt.Visible = isVisible
                ElseIf TypeOf (obj) Is Label Then
                    Dim lbl As Label = CType(obj, Label)
                    lbl.Visible = isVisible
                End If
            Next

        End If

    End Sub

    ''' <summary>
    ''' Reads only cmbValveDisplay.Text, so ticking cbDisplayTorque just reapplies the layout for
    ''' the current display choice. "6 Values" shows rows C to E and places the seating and F rows
    ''' below them. Any other text hides those rows and moves the seating and F rows up. The
    ''' coordinate set depends on where gbxValveTorque2 sits: (6,13) and (8,16) each have their own
    ''' set, and any other position uses the (6,13) set. For example, "6 Values" with the box at
    ''' (8,16) puts txtSeating at (121,188).
    ''' </summary>
    Private Sub HideDisplayRows() Handles cmbValveDisplay.SelectedIndexChanged, cbDisplayTorque.CheckedChanged
        Dim blVisible As Boolean
        Dim p2 As New Point
        If (cmbValveDisplay.Text = "6 Values") Then
            blVisible = True
            p2 = gbxValveTorque2.Location
            ' Reads the box position to pick the coordinates, so a designer change to
            ' gbxValveTorque2's location falls through to the (6,13) layout unless these checks
            ' are updated.
            If (p2.X = 6 And gbxValveTorque2.Location.Y = 13) Then
                txtSeating.Location = New Point(91, 153)
                lblSeating1.Location = New Point(6, 153)
                TUnit6.Location = New Point(151, 157)
                LabSeat.Location = New Point(6, 169)
                lbF.Location = New Point(6, 157)
                txtF.Location = New Point(111, 158)
                TUnitF.Location = New Point(162, 161)
                txtFSF.Location = New Point(193, 158)
            Else
                p2 = gbxValveTorque2.Location
                If (p2.X = 8 And gbxValveTorque2.Location.Y = 16) Then
                    lblSeating1.Location = New Point(8, 188)
                    LabSeat.Location = New Point(8, 208)
                    txtSeating.Location = New Point(121, 188)
                    TUnit6.Location = New Point(201, 193)
                    lbF.Location = New Point(8, 193)
                    txtF.Location = New Point(148, 194)
                    TUnitF.Location = New Point(216, 198)
                    txtFSF.Location = New Point(257, 194)
                Else
                    txtSeating.Location = New Point(91, 153)
                    lblSeating1.Location = New Point(6, 153)
                    TUnit6.Location = New Point(151, 157)
                    LabSeat.Location = New Point(6, 169)
                    lbF.Location = New Point(6, 157)
                    txtF.Location = New Point(111, 158)
                    TUnitF.Location = New Point(162, 161)
                    txtFSF.Location = New Point(193, 158)
                End If
            End If
        Else
            blVisible = False
            p2 = gbxValveTorque2.Location
            If (p2.X = 6 And gbxValveTorque2.Location.Y = 13) Then
                txtSeating.Location = New Point(91, 81)
                lblSeating1.Location = New Point(6, 85)
                TUnit6.Location = New Point(151, 85)
                LabSeat.Location = New Point(25, 100)
                txtF.Location = New Point(111, 82)
                lbF.Location = New Point(6, 85)
                TUnitF.Location = New Point(161, 84)
                txtFSF.Location = New Point(193, 81)
            Else
                p2 = gbxValveTorque2.Location
                If (p2.X = 8 And gbxValveTorque2.Location.Y = 16) Then
                    lblSeating1.Location = New Point(8, 103)
                    LabSeat.Location = New Point(8, 125)
                    txtSeating.Location = New Point(121, 100)
                    TUnit6.Location = New Point(201, 105)
                    lbF.Location = New Point(8, 105)
                    txtF.Location = New Point(148, 101)
                    TUnitF.Location = New Point(216, 103)
                    txtFSF.Location = New Point(257, 100)
                Else
                    txtSeating.Location = New Point(91, 81)
                    lblSeating1.Location = New Point(6, 85)
                    TUnit6.Location = New Point(151, 85)
                    LabSeat.Location = New Point(25, 100)
                    txtF.Location = New Point(111, 82)
                    lbF.Location = New Point(6, 85)
                    TUnitF.Location = New Point(161, 84)
                    txtFSF.Location = New Point(193, 81)
                End If
            End If
        End If

        ' Applied after the positions are set. Row B and gbAllowSize are always hidden whatever
        ' the display choice; only rows C to E and the seating labels follow blVisible.
        lblSeating.Visible = blVisible
        lblBreakout1.Visible = blVisible
        lblRun1.Visible = blVisible
        txtEnd.Visible = blVisible
        txtBreakOut.Visible = blVisible
        txtRun2.Visible = blVisible
        TUnit3.Visible = blVisible
        TUnit4.Visible = blVisible
        TUnit5.Visible = blVisible
        lbB.Visible = False
        lbC.Visible = blVisible
        lbD.Visible = blVisible
        lbE.Visible = blVisible
        txtB.Visible = False
        txtC.Visible = blVisible
        txtD.Visible = blVisible
        txtE.Visible = blVisible
        TUnitB.Visible = False
        TUnitC.Visible = blVisible
        TUnitD.Visible = blVisible
        TUnitE.Visible = blVisible
        txtBSF.Visible = False
        txtCSF.Visible = blVisible
        txtDSF.Visible = blVisible
        txtESF.Visible = blVisible
        gbAllowSize.Visible = False
    End Sub

    ''' <summary>
    ''' Applies the same layout as the non "6 Values" case with the box at (6,13), without checking
    ''' the box position. It also hides row B with the others and leaves gbAllowSize unchanged.
    ''' </summary>
    Private Sub HideDisplayRows_changed20131130()
        Dim blVisible As Boolean = False

        txtSeating.Location = New Point(91, 81)
        lblSeating1.Location = New Point(6, 85)
        TUnit6.Location = New Point(151, 85)
        LabSeat.Location = New Point(25, 100)
        txtF.Location = New Point(111, 82)

        lbF.Location = New Point(6, 85)
        TUnitF.Location = New Point(161, 84)
        txtFSF.Location = New Point(193, 81)

        lblSeating.Visible = blVisible
        lblBreakout1.Visible = blVisible
        lblRun1.Visible = blVisible
        txtEnd.Visible = blVisible
        txtBreakOut.Visible = blVisible
        txtRun2.Visible = blVisible
        TUnit3.Visible = blVisible
        TUnit4.Visible = blVisible
        TUnit5.Visible = blVisible
        lbB.Visible = blVisible
        lbC.Visible = blVisible
        lbD.Visible = blVisible
        lbE.Visible = blVisible
        txtB.Visible = blVisible
        txtC.Visible = blVisible
        txtD.Visible = blVisible
        txtE.Visible = blVisible
        TUnitB.Visible = blVisible
        TUnitC.Visible = blVisible
        TUnitD.Visible = blVisible
        TUnitE.Visible = blVisible
        txtBSF.Visible = blVisible
        txtCSF.Visible = blVisible
        txtDSF.Visible = blVisible
        txtESF.Visible = blVisible
    End Sub

    ''' <summary>
    ''' Resets the kit choices, fills the mounting kit and spring lists, sets the default
    ''' orientation, and lays out the torque rows before the user sees the form.
    ''' </summary>
    Private Sub Configurator_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            gbAllowSize.Visible = False
            gbElsaTo.Visible = False
            cb_Kit.Checked = False
            rb_RepairKit.Checked = False
            rb_SealKit.Checked = False
            GetMountingKitNew()
            ' If LabAction is still empty here, FillcmbSmod sets it to "X" and leaves cmbSmod as
            ' it is.
            FillcmbSmod()
            LabModel.Text = "Part Number :"
            LabModelCode.Text = ""
            txtOrientation.Text = "" '' Added on 27/10/2014 as per customer feedback
            ' The text is cleared and then set, so the form always opens on orientation "1H1".
            ' FillcmbDesignCode and OrientationPopupOptions both read this value.
            txtOrientation.Text = "1H1" '' Added on 27/10/2014 as per customer feedback
            HideDisplayRows()
            ' We need a default
            If String.IsNullOrEmpty(LabTempTrim.Text) Then LabTempTrim.Text = "S"

        Catch ex As Exception
            ' If any step throws, the steps after it in the Try are skipped. For example, a
            ' failure in FillcmbSmod leaves the orientation and temperature trim defaults unset.
            MessageBox.Show(ex.Message + ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Names the actuator the lists were last built for. An empty value means nothing is populated,
    ''' so the next Activated with a selection always rebuilds.
    ''' </summary>
    Friend populatedActuator As String = String.Empty

    ''' <summary>
    ''' Runs every time the form gets focus. When the selected actuator differs from the one the
    ''' form was last filled for, or a new S98 selection has cleared that record, the kit choices
    ''' and port texts are cleared and all lists are rebuilt.
    ''' </summary>
    Private Sub frmConfigurator_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' The early exit keeps the user's entries when the form only regains focus. For example,
        ' with SelectedActuator and populatedActuator both holding the same value, nothing below
        ' runs.
        If (SelectedActuator <> "" AndAlso SelectedActuator = populatedActuator) Then Exit Sub
        gbElsaTo.Visible = False
        If (SelectedActuator <> "") Then
            ' Recorded before the fills. The fills catch their own errors, so a failed list still
            ' counts as populated, and a later activation for the same actuator does not retry it.
            populatedActuator = SelectedActuator
            gbElsaTo.Visible = False
            cb_Kit.Checked = False
            rb_RepairKit.Checked = False
            rb_SealKit.Checked = False
            txt_Ports.Text = String.Empty
            txt_PortsCustom.Text = String.Empty

            SetValveDataVisibility(True)
            ExportToExcel.Enabled = True
            ' The torque module and action lists are rebuilt before FillcmbSmod, which reads
            ' cmbTmod.SelectedItem and LabAction.Text to choose what to load.
            FillcmbTmod()
            FillcmbYokeType()
            FillcmbAction()

            FillcmbPort()
            FillcmbMOC()
            FillcmbTempTrim()
            FillcmbCoating()
            FillcmbSmod()

            GetAssemblyPartData()
            GetMountingKitNew()
            GetYokebore()
            ' Filled before FillcmbDesignCode further down, because the design code query depends
            ' on the override selected in cmbOvrRd.
            FillcmbOvrRd() '' Added for resolving PED ThrustData issue on 24/09/1014
            ' For a "User Defined" brand, the bore size is picked from a list and the valve fields
            ' below are editable. For any other brand, the bore size is a text box and those
            ' fields are locked.
            If (txtProductBrand.Text = "User Defined") Then
                cmbBoreSize.Visible = True
                txtBoreSize.Visible = False
                FillcmbBoreSize()
            Else
                cmbBoreSize.Visible = False
                txtBoreSize.Visible = True
            End If

            GroupBox1.Visible = True : GroupBox5.Visible = True : gbxValveTorque2.Visible = True : grbActuatorTorque.Visible = True : GroupBox4.Visible = True
            FillcmbDesignCode()
            If (txtProductBrand.Text = "User Defined") Then
                txtProductBrand.Enabled = True
                txtVtype.Enabled = True
                txtVSize.Enabled = True
                txtValveModel.Enabled = True
                txtFilter.Enabled = True
                txtDP.Enabled = True
            Else
                txtProductBrand.Enabled = False
                txtVtype.Enabled = False
                txtVSize.Enabled = False
                txtValveModel.Enabled = False
                txtFilter.Enabled = False
                txtDP.Enabled = False
            End If
        Else
            ' With no actuator selected, the record is cleared so the next selection triggers a
            ' full rebuild. The data groups are hidden, and the main selectors are re-enabled for
            ' a new choice.
            populatedActuator = String.Empty
            GroupBox1.Visible = False : gbValveInfo.Visible = False : GroupBox5.Visible = False : gbxValveTorque2.Visible = False : grbActuatorTorque.Visible = False : GroupBox4.Visible = False
            SetValveDataVisibility(False)
            ExportToExcel.Enabled = False

            cmbTmod.Enabled = True
            txtAMtgBase.Enabled = True
            cmbYokeType.Enabled = True
            cmbPmod.Enabled = True
            cmbAction.Enabled = True
            cmbSmod.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clears the unit type and sizing variables and the MDI highlight. Releasing formInstance
    ''' makes Instance build a new form next time.
    ''' </summary>
    Private Sub frmConfigurator_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        clsPropertyInstance.UnitType = String.Empty
        ClearSizingVariables()
        frmMDIAutoSize.HighLightButton("")
        formInstance = Nothing
    End Sub

    ''' <summary>
    ''' Leaving the form also clears the MDI button highlight, the same as closing it.
    ''' </summary>
    Private Sub frmConfigurator_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        frmMDIAutoSize.HighLightButton("")
    End Sub

    Private Sub btOrientations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btOrientations.Click
        frmOrientations.ShowDialog()
    End Sub

    ''' <summary>
    ''' The seal and repair choices read by GetSealKit can be made only while the kit is ticked.
    ''' </summary>
    Private Sub cb_Kit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb_Kit.CheckedChanged
        ' Unticking only disables the two choices and keeps their checked state. Load and
        ' Activated clear them explicitly.
        rb_SealKit.Enabled = cb_Kit.Checked
        rb_RepairKit.Enabled = cb_Kit.Checked
    End Sub


    ''' <summary>
    ''' Shows or hides each valve data label with its value control and unit. Whether the values are
    ''' editable is set separately in Activated.
    ''' </summary>
    Public Sub SetValveDataVisibility(ByVal Status As Boolean)

        LabBrand.Visible = Status
        txtProductBrand.Visible = Status
        LabVtype.Visible = Status
        txtVtype.Visible = Status
        LabVsize.Visible = Status
        txtVSize.Visible = Status
        LabValveModel.Visible = Status
        txtValveModel.Visible = Status
        LabFilter.Visible = Status
        txtFilter.Visible = Status
        LabDP.Visible = Status
        txtDP.Visible = Status
        DPunit.Visible = Status
        LabStemMat.Visible = Status
        txtStemMat.Visible = Status
        LabSFactor.Visible = Status
        txtSFactor.Visible = Status
        LabMASTmsg.Visible = Status
        txtMAST.Visible = Status
        TUnitMAST.Visible = Status

    End Sub

    ''' <summary>
    ''' Same pattern as the other fills: FillData returns a DataSet, and its first table is passed
    ''' to AddItemToCombo with the mode string.
    ''' </summary>
    Public Sub FillcmbTmod()

        Try
            Dim ds As DataSet
            Dim sqlQ As String = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Torque Module' and ProductCat='S98' Order by SortOrder"
            ds = FillData(sqlQ, conValve)
            AddItemToCombo(cmbTmod, ds.Tables(0), "SELECT")

        Catch ex As Exception
            MessageBox.Show(ex.Message + ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Picks one of three DropdownOptions filters, keyed on PED: 1 means 'PED' and 0 means 'Non
    ''' PED'. The F35-2/F35-3 check on actuator 10E4 takes precedence over the override case. For
    ''' example, PED = 0 with "Hydraulic Override" and orientation "3H1" selects OptText2 'Non PED'
    ''' and OptText3 '3H1'. Any other PED value leaves sqlQ as String.Empty when it reaches
    ''' FillData.
    ''' </summary>
    Public Sub FillcmbDesignCode()

        Try
            Dim ds As DataSet

            Dim sSelectExpr As String

            Dim sqlQ As String = String.Empty

            ' With no override selected, the expression is empty, so only the F35 rows or the
            ' 'Standard' rows can match.
            If (cmbOvrRd.SelectedItem <> Nothing) Then
                sSelectExpr = cmbOvrRd.SelectedItem.ToString()
            Else
                sSelectExpr = String.Empty
            End If

            If (PED = 1) Then

                ' Example: LabVMC "F35-2" and size "10E4" get the F35 rows even when a hydraulic
                ' override and orientation "2H1" are also selected.
                If ((LabVMC.Text = "F35-2" Or LabVMC.Text = "F35-3") And txtActuatorSize.Text = "10E4") Then
                    sqlQ = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Design Code' and ProductCat='S98' and OptText2 = 'PED' and OptText3 = 'F35_2' and OptText4 = 'F35_3'  Order by SortOrder"

                ElseIf (sSelectExpr = "Hydraulic Override" And (txtOrientation.Text = "2H1" Or txtOrientation.Text = "3H1" Or txtOrientation.Text = "4V1")) Then
                    ' In this branch the orientation text placed in the query can only be 2H1, 3H1
                    ' or 4V1, because the condition above checked for those three values.
                    sqlQ = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Design Code' and ProductCat='S98' and OptText2 = 'PED' and OptText3 ='" + txtOrientation.Text + "' Order by SortOrder"

                Else
                    sqlQ = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Design Code' and ProductCat='S98' and OptText2 = 'PED' and OptText3 = 'Standard' Order by SortOrder"

                End If

            ElseIf (PED = 0) Then
                If ((LabVMC.Text = "F35-2" Or LabVMC.Text = "F35-3") And txtActuatorSize.Text = "10E4") Then

                    sqlQ = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Design Code' and ProductCat='S98' and OptText2 = 'Non PED' and OptText3 = 'F35_2' and OptText4 = 'F35_3' Order by SortOrder"
                ElseIf (sSelectExpr = "Hydraulic Override" And (txtOrientation.Text = "2H1" Or txtOrientation.Text = "3H1" Or txtOrientation.Text = "4V1")) Then
                    sqlQ = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Design Code' and ProductCat='S98' and OptText2 = 'Non PED' and OptText3 ='" + txtOrientation.Text + "' Order by SortOrder"
                Else
                    sqlQ = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Design Code' and ProductCat='S98' and OptText2 = 'Non PED' and OptText3 = 'Standard' Order by SortOrder"

                End If
            End If

            ds = FillData(sqlQ, conValve)
            AddItemToCombo(cmbDesignCode, ds.Tables(0), "SELECT")
        Catch ex As Exception
            MessageBox.Show(ex.Message + ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Only warns; it does not change the drive or orientation selection. All four conditions must
    ''' hold on the trimmed texts: actuator 45E2, VMC F, G, F16-1 or E, OH "Jackscrew Direct Drive",
    ''' and orientation 1H1, 2H1, 2H2 or 3H1. The "1H1" default set in Load therefore matches
    ''' whenever the other three hold.
    ''' </summary>
    Public Sub OrientationPopupOptions()

        If (txtActuatorSize.Text.Trim = "45E2" AndAlso (LabVMC.Text.Trim = "F" Or LabVMC.Text.Trim = "G" Or LabVMC.Text.Trim = "F16-1" Or LabVMC.Text.Trim = "E") AndAlso OH = "Jackscrew Direct Drive" AndAlso (txtOrientation.Text.Trim = "1H1" Or txtOrientation.Text.Trim = "2H1" Or txtOrientation.Text.Trim = "2H2" Or txtOrientation.Text.Trim = "3H1")) Then

            Dim msg As String = "For selected actuator & orientation 1H1, 2H1, 2H2, 3H1 JS Direct Drive option is not avaliable." & vbCrLf & vbCrLf & "Please select JS Gear Drive option."

            MessageBox.Show(msg)

        End If

    End Sub

    ''' <summary>
    ''' Uses the first six characters of the selected torque module text as the T_Nm key, with any
    ''' single quote doubled. For example, "ABCDEFGH" looks up T_Nm = 'ABCDEF'. The cylinder sizes
    ''' come back ordered by PM.
    ''' </summary>
    Private Sub FillcmbPmod()

        Try
            Dim ds As DataSet
            Dim seltmod As String
            Dim sqlQ As String
            seltmod = cmbTmod.SelectedItem

            '' Change made on 18/09/2013
            sqlQ = "Select CylinderSize from ActPrModData where T_Nm = '" & Strings.Left(seltmod, 6).Replace("'", "''") & "' Order by PM"
            ds = FillData(sqlQ, conValve)
            AddItemToCombo(cmbPmod, ds.Tables(0), "SELECT")

        Catch ex As Exception
            MessageBox.Show(ex.Message + ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Driven by LabAction. A or B forces a single disabled "None" spring with LabSmod "0". C or D
    ''' loads spring sizes whose LoadFi is above zero for the selected torque module, sets LabSmod
    ''' to "X" and enables the list. X or empty only normalises LabAction to "X" and leaves cmbSmod
    ''' as it is. Any other text shows a message.
    ''' </summary>
    Private Sub FillcmbSmod()

        Try
            If (LabAction.Text = "A" Or LabAction.Text = "B") Then
                cmbSmod.Items.Clear()
                cmbSmod.Items.Insert(0, "None")
                cmbSmod.SelectedItem = "None"
                LabSmod.Text = "0"
                cmbSmod.Enabled = False
            ElseIf (LabAction.Text = "C" Or LabAction.Text = "D") Then
                Dim ds As DataSet
                Dim seltmod As String
                Dim sqlQ As String
                seltmod = cmbTmod.SelectedItem

                '' Change made on 18/09/2013 
                sqlQ = "Select SpringSize from ActSpringdata where T_Nm = '" & Strings.Left(seltmod, 6).Replace("'", "''") & "' and LoadFi > 0 Order by SpringCan"
                ds = FillData(sqlQ, conValve)
                LabSmod.Text = "X"
                AddItemToCombo(cmbSmod, ds.Tables(0), "SELECT")
                cmbSmod.Enabled = True
            ElseIf (LabAction.Text = "X" Or LabAction.Text = "") Then
                LabAction.Text = "X"
            Else
                MsgBox("Invalid option selected for - Action")
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message + ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Filled with the "NoBlank" mode, then preselects "Symmetric".
    ''' </summary>
    Public Sub FillcmbYokeType()

        Try
            Dim ds As DataSet
            Dim sqlQ As String = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Mounting Yoke' and ProductCat='S98' Order by SortOrder"
            ds = FillData(sqlQ, conValve)
            AddItemToCombo(cmbYokeType, ds.Tables(0), "NoBlank")
            cmbYokeType.SelectedItem = "Symmetric"

        Catch ex As Exception
            MessageBox.Show(ex.Message + ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Filled with the "SELECT" mode, like the torque module and design code lists.
    ''' </summary>
    Public Sub FillcmbAction()

        Try
            Dim ds As DataSet
            Dim sqlQ As String = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Action' and ProductCat='S98' Order by SortOrder"
            ds = FillData(sqlQ, conValve)
            AddItemToCombo(cmbAction, ds.Tables(0), "SELECT")

        Catch ex As Exception
            MessageBox.Show(ex.Message + ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Preselects "None" after filling, in the same way as the yoke and port lists.
    ''' </summary>
    Private Sub FillcmbTrStop()

        Try
            Dim ds As DataSet
            Dim sqlQ As String = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Travel Stop' and ProductCat='S98' Order by SortOrder"
            ds = FillData(sqlQ, conValve)
            AddItemToCombo(cmbTrStop, ds.Tables(0), "NoBlank")
            cmbTrStop.SelectedItem = "None"

        Catch ex As Exception
            MessageBox.Show(ex.Message + ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Preselects "ISO" and then disables the list, so the user cannot change the mounting base.
    ''' </summary>
    Private Sub FillcmbMtgBase()

        Try
            Dim ds As DataSet
            Dim sqlQ As String = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'MtgBase' and ProductCat='S98' Order by SortOrder"
            ds = FillData(sqlQ, conValve)
            AddItemToCombo(cmbMtgBase, ds.Tables(0), "NoBlank")
            cmbMtgBase.SelectedItem = "ISO"
            cmbMtgBase.Enabled = False
        Catch ex As Exception
            MessageBox.Show(ex.Message + ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Preselects "Standard". Activated rebuilds this list on each new actuator, so any earlier
    ''' port choice is lost.
    ''' </summary>
    Public Sub FillcmbPort()

        Try
            Dim ds As DataSet
            Dim sqlQ As String = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Ports' and ProductCat='S98' Order by SortOrder"
            ds = FillData(sqlQ, conValve)
            AddItemToCombo(cmbPort, ds.Tables(0), "NoBlank")
            cmbPort.SelectedItem = "Standard"
        Catch ex As Exception
            MessageBox.Show(ex.Message + ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
