Partial Class frmConfigurator
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmConfigurator))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblUserDataID = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.LabPU2 = New System.Windows.Forms.Label()
        Me.LabPU1 = New System.Windows.Forms.Label()
        Me.txtSeatingPr = New System.Windows.Forms.TextBox()
        Me.LabSeatingPr = New System.Windows.Forms.Label()
        Me.txtSupplyPressure = New System.Windows.Forms.TextBox()
        Me.LabUnseating = New System.Windows.Forms.Label()
        Me.grbActuatorTorque = New System.Windows.Forms.GroupBox()
        Me.txtGSF = New System.Windows.Forms.TextBox()
        Me.TUnitG = New System.Windows.Forms.Label()
        Me.txtG = New System.Windows.Forms.TextBox()
        Me.lbG = New System.Windows.Forms.Label()
        Me.txtESF = New System.Windows.Forms.TextBox()
        Me.TUnitE = New System.Windows.Forms.Label()
        Me.txtE = New System.Windows.Forms.TextBox()
        Me.lbE = New System.Windows.Forms.Label()
        Me.txtBSF = New System.Windows.Forms.TextBox()
        Me.TUnitB = New System.Windows.Forms.Label()
        Me.txtFSF = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TUnitF = New System.Windows.Forms.Label()
        Me.txtB = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.lbB = New System.Windows.Forms.Label()
        Me.txtDSF = New System.Windows.Forms.TextBox()
        Me.txtF = New System.Windows.Forms.TextBox()
        Me.TUnitD = New System.Windows.Forms.Label()
        Me.txtD = New System.Windows.Forms.TextBox()
        Me.lbF = New System.Windows.Forms.Label()
        Me.lbD = New System.Windows.Forms.Label()
        Me.txtCSF = New System.Windows.Forms.TextBox()
        Me.TUnitC = New System.Windows.Forms.Label()
        Me.txtC = New System.Windows.Forms.TextBox()
        Me.lbC = New System.Windows.Forms.Label()
        Me.txtASF = New System.Windows.Forms.TextBox()
        Me.TUnitA = New System.Windows.Forms.Label()
        Me.txtA = New System.Windows.Forms.TextBox()
        Me.lbA = New System.Windows.Forms.Label()
        Me.gbxValveTorque2 = New System.Windows.Forms.GroupBox()
        Me.cmbValveDisplay = New System.Windows.Forms.ComboBox()
        Me.LabSeat = New System.Windows.Forms.Label()
        Me.txtBreakIn = New System.Windows.Forms.TextBox()
        Me.TUnit6 = New System.Windows.Forms.Label()
        Me.TUnit5 = New System.Windows.Forms.Label()
        Me.TUnit4 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TUnit3 = New System.Windows.Forms.Label()
        Me.TUnit2 = New System.Windows.Forms.Label()
        Me.TUnit1 = New System.Windows.Forms.Label()
        Me.txtSeating = New System.Windows.Forms.TextBox()
        Me.lblSeating1 = New System.Windows.Forms.Label()
        Me.txtRun2 = New System.Windows.Forms.TextBox()
        Me.lblRun1 = New System.Windows.Forms.Label()
        Me.txtBreakOut = New System.Windows.Forms.TextBox()
        Me.lblBreakout1 = New System.Windows.Forms.Label()
        Me.txtEnd = New System.Windows.Forms.TextBox()
        Me.lblSeating = New System.Windows.Forms.Label()
        Me.txtRun1 = New System.Windows.Forms.TextBox()
        Me.lblRun = New System.Windows.Forms.Label()
        Me.lblBreakOut = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.LabValveModel = New System.Windows.Forms.Label()
        Me.LabVtype = New System.Windows.Forms.Label()
        Me.LabSelectedModel = New System.Windows.Forms.Label()
        Me.gbValveInfo = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.rbStemMetric = New System.Windows.Forms.RadioButton()
        Me.rbStemInch = New System.Windows.Forms.RadioButton()
        Me.TxtStemdia = New System.Windows.Forms.TextBox()
        Me.LabVMC = New System.Windows.Forms.Label()
        Me.LabMountingKit = New System.Windows.Forms.Label()
        Me.LabVMCText = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtVMtgBase = New System.Windows.Forms.TextBox()
        Me.LabVMtgBase = New System.Windows.Forms.Label()
        Me.txtStemMat = New System.Windows.Forms.TextBox()
        Me.txtSFactor = New System.Windows.Forms.TextBox()
        Me.txtDP = New System.Windows.Forms.TextBox()
        Me.txtFilter = New System.Windows.Forms.TextBox()
        Me.txtVtype = New System.Windows.Forms.TextBox()
        Me.txtProductBrand = New System.Windows.Forms.TextBox()
        Me.txtValveModel = New System.Windows.Forms.TextBox()
        Me.txtVSize = New System.Windows.Forms.TextBox()
        Me.LabStemMat = New System.Windows.Forms.Label()
        Me.TUnitMAST = New System.Windows.Forms.Label()
        Me.LabBrand = New System.Windows.Forms.Label()
        Me.LabMASTmsg = New System.Windows.Forms.Label()
        Me.txtMAST = New System.Windows.Forms.TextBox()
        Me.LabVsize = New System.Windows.Forms.Label()
        Me.LabFilter = New System.Windows.Forms.Label()
        Me.DPunit = New System.Windows.Forms.Label()
        Me.LabDP = New System.Windows.Forms.Label()
        Me.LabSFactor = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.gb_Kit = New System.Windows.Forms.GroupBox()
        Me.cb_Kit = New System.Windows.Forms.CheckBox()
        Me.rb_RepairKit = New System.Windows.Forms.RadioButton()
        Me.rb_SealKit = New System.Windows.Forms.RadioButton()
        Me.txt_PortsCustom = New System.Windows.Forms.TextBox()
        Me.txt_Ports = New System.Windows.Forms.TextBox()
        Me.txtOrientation = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.btOrientations = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtMOP = New System.Windows.Forms.TextBox()
        Me.lblMOPUnit = New System.Windows.Forms.Label()
        Me.txtActuatorSize = New System.Windows.Forms.TextBox()
        Me.gbAllowSize = New System.Windows.Forms.GroupBox()
        Me.LabAllowSize = New System.Windows.Forms.Label()
        Me.LabAllowSizeText = New System.Windows.Forms.Label()
        Me.LabSizeCodeNew = New System.Windows.Forms.Label()
        Me.LabDesignCode = New System.Windows.Forms.Label()
        Me.cmbDesignCode = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtBoreSize = New System.Windows.Forms.TextBox()
        Me.LabBoreSize = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmbYokeType = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtBaseCode = New System.Windows.Forms.TextBox()
        Me.LabYokeType = New System.Windows.Forms.Label()
        Me.cmbTmod = New System.Windows.Forms.ComboBox()
        Me.ExportToExcel = New System.Windows.Forms.Button()
        Me.txtAMtgBase = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.LabModel = New System.Windows.Forms.Label()
        Me.LabModelCode = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.LabCoating = New System.Windows.Forms.Label()
        Me.LabTempTrim = New System.Windows.Forms.Label()
        Me.LabMOC = New System.Windows.Forms.Label()
        Me.LabOvrRd = New System.Windows.Forms.Label()
        Me.LabPort = New System.Windows.Forms.Label()
        Me.cmbPort = New System.Windows.Forms.ComboBox()
        Me.TxtActSeries = New System.Windows.Forms.TextBox()
        Me.LabSmod = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabAction = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LabPmod = New System.Windows.Forms.Label()
        Me.cmbPmod = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbCoating = New System.Windows.Forms.ComboBox()
        Me.cmbAction = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbSmod = New System.Windows.Forms.ComboBox()
        Me.cmbTempTrim = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbMOC = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbOvrRd = New System.Windows.Forms.ComboBox()
        Me.cmbBoreSize = New System.Windows.Forms.ComboBox()
        Me.LabStemDia = New System.Windows.Forms.Label()
        Me.cbDisplayTorque = New System.Windows.Forms.CheckBox()
        Me.cmbYokeBore = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabYokeBore = New System.Windows.Forms.Label()
        Me.LabSizeCode = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbValveModel = New System.Windows.Forms.Label()
        Me.cmbMtgBase = New System.Windows.Forms.ComboBox()
        Me.cmbTrStop = New System.Windows.Forms.ComboBox()
        Me.LabTrStop = New System.Windows.Forms.Label()
        Me.LabMtgBase = New System.Windows.Forms.Label()
        Me.TxtMedia = New System.Windows.Forms.TextBox()
        Me.LabMedia = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LabNote = New System.Windows.Forms.Label()
        Me.gbElsaTo = New System.Windows.Forms.GroupBox()
        Me.txtFBOpen1 = New System.Windows.Forms.TextBox()
        Me.txtFBEndClose1 = New System.Windows.Forms.TextBox()
        Me.txtFBRunClose1 = New System.Windows.Forms.TextBox()
        Me.txtFBClose1 = New System.Windows.Forms.TextBox()
        Me.txtFBEndOpen1 = New System.Windows.Forms.TextBox()
        Me.txtFBRunning1 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtFBOpen = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.txtFBEndClose = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtFBRunClose = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtFBClose = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtFBEndOpen = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtFBRunning = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.grbActuatorTorque.SuspendLayout()
        Me.gbxValveTorque2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.gbValveInfo.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gb_Kit.SuspendLayout()
        Me.gbAllowSize.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbElsaTo.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.lblUserDataID)
        Me.Panel1.Controls.Add(Me.GroupBox5)
        Me.Panel1.Controls.Add(Me.grbActuatorTorque)
        Me.Panel1.Controls.Add(Me.gbxValveTorque2)
        Me.Panel1.Controls.Add(Me.GroupBox4)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Location = New System.Drawing.Point(5, 8)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(808, 574)
        Me.Panel1.TabIndex = 262
        '
        'lblUserDataID
        '
        Me.lblUserDataID.AutoSize = True
        Me.lblUserDataID.Location = New System.Drawing.Point(377, 539)
        Me.lblUserDataID.Name = "lblUserDataID"
        Me.lblUserDataID.Size = New System.Drawing.Size(63, 13)
        Me.lblUserDataID.TabIndex = 277
        Me.lblUserDataID.Text = "UserDataID"
        Me.lblUserDataID.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.LabPU2)
        Me.GroupBox5.Controls.Add(Me.LabPU1)
        Me.GroupBox5.Controls.Add(Me.txtSeatingPr)
        Me.GroupBox5.Controls.Add(Me.LabSeatingPr)
        Me.GroupBox5.Controls.Add(Me.txtSupplyPressure)
        Me.GroupBox5.Controls.Add(Me.LabUnseating)
        Me.GroupBox5.Location = New System.Drawing.Point(373, 270)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(428, 34)
        Me.GroupBox5.TabIndex = 276
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Important Note"
        '
        'LabPU2
        '
        Me.LabPU2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabPU2.Location = New System.Drawing.Point(391, 13)
        Me.LabPU2.Name = "LabPU2"
        Me.LabPU2.Size = New System.Drawing.Size(32, 14)
        Me.LabPU2.TabIndex = 280
        Me.LabPU2.Text = "PU2"
        '
        'LabPU1
        '
        Me.LabPU1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabPU1.Location = New System.Drawing.Point(261, 13)
        Me.LabPU1.Name = "LabPU1"
        Me.LabPU1.Size = New System.Drawing.Size(28, 14)
        Me.LabPU1.TabIndex = 279
        Me.LabPU1.Text = "PU1"
        '
        'txtSeatingPr
        '
        Me.txtSeatingPr.BackColor = System.Drawing.SystemColors.Info
        Me.txtSeatingPr.Enabled = False
        Me.txtSeatingPr.Location = New System.Drawing.Point(345, 10)
        Me.txtSeatingPr.Name = "txtSeatingPr"
        Me.txtSeatingPr.Size = New System.Drawing.Size(44, 20)
        Me.txtSeatingPr.TabIndex = 278
        '
        'LabSeatingPr
        '
        Me.LabSeatingPr.AutoSize = True
        Me.LabSeatingPr.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabSeatingPr.Location = New System.Drawing.Point(296, 13)
        Me.LabSeatingPr.Name = "LabSeatingPr"
        Me.LabSeatingPr.Size = New System.Drawing.Size(43, 14)
        Me.LabSeatingPr.TabIndex = 277
        Me.LabSeatingPr.Text = "Seating"
        '
        'txtSupplyPressure
        '
        Me.txtSupplyPressure.BackColor = System.Drawing.SystemColors.Info
        Me.txtSupplyPressure.Enabled = False
        Me.txtSupplyPressure.Location = New System.Drawing.Point(209, 10)
        Me.txtSupplyPressure.Name = "txtSupplyPressure"
        Me.txtSupplyPressure.Size = New System.Drawing.Size(46, 20)
        Me.txtSupplyPressure.TabIndex = 276
        '
        'LabUnseating
        '
        Me.LabUnseating.AutoSize = True
        Me.LabUnseating.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabUnseating.Location = New System.Drawing.Point(9, 16)
        Me.LabUnseating.Name = "LabUnseating"
        Me.LabUnseating.Size = New System.Drawing.Size(55, 14)
        Me.LabUnseating.TabIndex = 275
        Me.LabUnseating.Text = "Unseating"
        '
        'grbActuatorTorque
        '
        Me.grbActuatorTorque.Controls.Add(Me.txtGSF)
        Me.grbActuatorTorque.Controls.Add(Me.TUnitG)
        Me.grbActuatorTorque.Controls.Add(Me.txtG)
        Me.grbActuatorTorque.Controls.Add(Me.lbG)
        Me.grbActuatorTorque.Controls.Add(Me.txtESF)
        Me.grbActuatorTorque.Controls.Add(Me.TUnitE)
        Me.grbActuatorTorque.Controls.Add(Me.txtE)
        Me.grbActuatorTorque.Controls.Add(Me.lbE)
        Me.grbActuatorTorque.Controls.Add(Me.txtBSF)
        Me.grbActuatorTorque.Controls.Add(Me.TUnitB)
        Me.grbActuatorTorque.Controls.Add(Me.txtFSF)
        Me.grbActuatorTorque.Controls.Add(Me.Label58)
        Me.grbActuatorTorque.Controls.Add(Me.TUnitF)
        Me.grbActuatorTorque.Controls.Add(Me.txtB)
        Me.grbActuatorTorque.Controls.Add(Me.Label57)
        Me.grbActuatorTorque.Controls.Add(Me.lbB)
        Me.grbActuatorTorque.Controls.Add(Me.txtDSF)
        Me.grbActuatorTorque.Controls.Add(Me.txtF)
        Me.grbActuatorTorque.Controls.Add(Me.TUnitD)
        Me.grbActuatorTorque.Controls.Add(Me.txtD)
        Me.grbActuatorTorque.Controls.Add(Me.lbF)
        Me.grbActuatorTorque.Controls.Add(Me.lbD)
        Me.grbActuatorTorque.Controls.Add(Me.txtCSF)
        Me.grbActuatorTorque.Controls.Add(Me.TUnitC)
        Me.grbActuatorTorque.Controls.Add(Me.txtC)
        Me.grbActuatorTorque.Controls.Add(Me.lbC)
        Me.grbActuatorTorque.Controls.Add(Me.txtASF)
        Me.grbActuatorTorque.Controls.Add(Me.TUnitA)
        Me.grbActuatorTorque.Controls.Add(Me.txtA)
        Me.grbActuatorTorque.Controls.Add(Me.lbA)
        Me.grbActuatorTorque.Location = New System.Drawing.Point(571, 310)
        Me.grbActuatorTorque.Name = "grbActuatorTorque"
        Me.grbActuatorTorque.Size = New System.Drawing.Size(230, 218)
        Me.grbActuatorTorque.TabIndex = 271
        Me.grbActuatorTorque.TabStop = False
        '
        'txtGSF
        '
        Me.txtGSF.BackColor = System.Drawing.SystemColors.Info
        Me.txtGSF.Enabled = False
        Me.txtGSF.Location = New System.Drawing.Point(193, 55)
        Me.txtGSF.Name = "txtGSF"
        Me.txtGSF.Size = New System.Drawing.Size(32, 20)
        Me.txtGSF.TabIndex = 173
        '
        'TUnitG
        '
        Me.TUnitG.AutoSize = True
        Me.TUnitG.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitG.Location = New System.Drawing.Point(161, 58)
        Me.TUnitG.Name = "TUnitG"
        Me.TUnitG.Size = New System.Drawing.Size(30, 14)
        Me.TUnitG.TabIndex = 171
        Me.TUnitG.Text = "Tunit"
        '
        'txtG
        '
        Me.txtG.BackColor = System.Drawing.SystemColors.Info
        Me.txtG.Enabled = False
        Me.txtG.Location = New System.Drawing.Point(111, 57)
        Me.txtG.Name = "txtG"
        Me.txtG.Size = New System.Drawing.Size(51, 20)
        Me.txtG.TabIndex = 172
        '
        'lbG
        '
        Me.lbG.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbG.Location = New System.Drawing.Point(6, 59)
        Me.lbG.Name = "lbG"
        Me.lbG.Size = New System.Drawing.Size(109, 15)
        Me.lbG.TabIndex = 170
        Me.lbG.Text = "lbG  :"
        '
        'txtESF
        '
        Me.txtESF.BackColor = System.Drawing.SystemColors.Info
        Me.txtESF.Enabled = False
        Me.txtESF.Location = New System.Drawing.Point(193, 132)
        Me.txtESF.Name = "txtESF"
        Me.txtESF.Size = New System.Drawing.Size(32, 20)
        Me.txtESF.TabIndex = 60
        '
        'TUnitE
        '
        Me.TUnitE.AutoSize = True
        Me.TUnitE.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitE.Location = New System.Drawing.Point(161, 135)
        Me.TUnitE.Name = "TUnitE"
        Me.TUnitE.Size = New System.Drawing.Size(30, 14)
        Me.TUnitE.TabIndex = 32
        Me.TUnitE.Text = "Tunit"
        '
        'txtE
        '
        Me.txtE.BackColor = System.Drawing.SystemColors.Info
        Me.txtE.Enabled = False
        Me.txtE.Location = New System.Drawing.Point(111, 132)
        Me.txtE.Name = "txtE"
        Me.txtE.Size = New System.Drawing.Size(51, 20)
        Me.txtE.TabIndex = 54
        '
        'lbE
        '
        Me.lbE.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbE.Location = New System.Drawing.Point(6, 135)
        Me.lbE.Name = "lbE"
        Me.lbE.Size = New System.Drawing.Size(109, 14)
        Me.lbE.TabIndex = 30
        Me.lbE.Text = "lbE  :"
        '
        'txtBSF
        '
        Me.txtBSF.BackColor = System.Drawing.SystemColors.Info
        Me.txtBSF.Enabled = False
        Me.txtBSF.Location = New System.Drawing.Point(193, 183)
        Me.txtBSF.Name = "txtBSF"
        Me.txtBSF.Size = New System.Drawing.Size(32, 20)
        Me.txtBSF.TabIndex = 57
        '
        'TUnitB
        '
        Me.TUnitB.AutoSize = True
        Me.TUnitB.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitB.Location = New System.Drawing.Point(161, 186)
        Me.TUnitB.Name = "TUnitB"
        Me.TUnitB.Size = New System.Drawing.Size(30, 14)
        Me.TUnitB.TabIndex = 28
        Me.TUnitB.Text = "Tunit"
        '
        'txtFSF
        '
        Me.txtFSF.BackColor = System.Drawing.SystemColors.Info
        Me.txtFSF.Enabled = False
        Me.txtFSF.Location = New System.Drawing.Point(193, 158)
        Me.txtFSF.Name = "txtFSF"
        Me.txtFSF.Size = New System.Drawing.Size(32, 20)
        Me.txtFSF.TabIndex = 61
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(184, -2)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(40, 27)
        Me.Label58.TabIndex = 169
        Me.Label58.Text = "Actual     S.F."
        '
        'TUnitF
        '
        Me.TUnitF.AutoSize = True
        Me.TUnitF.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitF.Location = New System.Drawing.Point(161, 161)
        Me.TUnitF.Name = "TUnitF"
        Me.TUnitF.Size = New System.Drawing.Size(30, 14)
        Me.TUnitF.TabIndex = 24
        Me.TUnitF.Text = "Tunit"
        '
        'txtB
        '
        Me.txtB.BackColor = System.Drawing.SystemColors.Info
        Me.txtB.Enabled = False
        Me.txtB.Location = New System.Drawing.Point(111, 185)
        Me.txtB.Name = "txtB"
        Me.txtB.Size = New System.Drawing.Size(51, 20)
        Me.txtB.TabIndex = 51
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(8, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(107, 14)
        Me.Label57.TabIndex = 168
        Me.Label57.Text = "Actuator Torques"
        '
        'lbB
        '
        Me.lbB.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbB.Location = New System.Drawing.Point(6, 187)
        Me.lbB.Name = "lbB"
        Me.lbB.Size = New System.Drawing.Size(109, 15)
        Me.lbB.TabIndex = 26
        Me.lbB.Text = "lbB  :"
        '
        'txtDSF
        '
        Me.txtDSF.BackColor = System.Drawing.SystemColors.Info
        Me.txtDSF.Enabled = False
        Me.txtDSF.Location = New System.Drawing.Point(193, 107)
        Me.txtDSF.Name = "txtDSF"
        Me.txtDSF.Size = New System.Drawing.Size(32, 20)
        Me.txtDSF.TabIndex = 59
        '
        'txtF
        '
        Me.txtF.BackColor = System.Drawing.SystemColors.Info
        Me.txtF.Enabled = False
        Me.txtF.Location = New System.Drawing.Point(111, 158)
        Me.txtF.Name = "txtF"
        Me.txtF.Size = New System.Drawing.Size(51, 20)
        Me.txtF.TabIndex = 55
        '
        'TUnitD
        '
        Me.TUnitD.AutoSize = True
        Me.TUnitD.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitD.Location = New System.Drawing.Point(161, 110)
        Me.TUnitD.Name = "TUnitD"
        Me.TUnitD.Size = New System.Drawing.Size(30, 14)
        Me.TUnitD.TabIndex = 20
        Me.TUnitD.Text = "Tunit"
        '
        'txtD
        '
        Me.txtD.BackColor = System.Drawing.SystemColors.Info
        Me.txtD.Enabled = False
        Me.txtD.Location = New System.Drawing.Point(111, 107)
        Me.txtD.Name = "txtD"
        Me.txtD.Size = New System.Drawing.Size(51, 20)
        Me.txtD.TabIndex = 53
        '
        'lbF
        '
        Me.lbF.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbF.Location = New System.Drawing.Point(6, 157)
        Me.lbF.Name = "lbF"
        Me.lbF.Size = New System.Drawing.Size(109, 20)
        Me.lbF.TabIndex = 22
        Me.lbF.Text = "lbF  :"
        '
        'lbD
        '
        Me.lbD.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbD.Location = New System.Drawing.Point(6, 111)
        Me.lbD.Name = "lbD"
        Me.lbD.Size = New System.Drawing.Size(109, 16)
        Me.lbD.TabIndex = 18
        Me.lbD.Text = "lbD  :"
        '
        'txtCSF
        '
        Me.txtCSF.BackColor = System.Drawing.SystemColors.Info
        Me.txtCSF.Enabled = False
        Me.txtCSF.Location = New System.Drawing.Point(193, 81)
        Me.txtCSF.Name = "txtCSF"
        Me.txtCSF.Size = New System.Drawing.Size(32, 20)
        Me.txtCSF.TabIndex = 58
        '
        'TUnitC
        '
        Me.TUnitC.AutoSize = True
        Me.TUnitC.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitC.Location = New System.Drawing.Point(161, 84)
        Me.TUnitC.Name = "TUnitC"
        Me.TUnitC.Size = New System.Drawing.Size(30, 14)
        Me.TUnitC.TabIndex = 16
        Me.TUnitC.Text = "Tunit"
        '
        'txtC
        '
        Me.txtC.BackColor = System.Drawing.SystemColors.Info
        Me.txtC.Enabled = False
        Me.txtC.Location = New System.Drawing.Point(111, 82)
        Me.txtC.Name = "txtC"
        Me.txtC.Size = New System.Drawing.Size(51, 20)
        Me.txtC.TabIndex = 52
        '
        'lbC
        '
        Me.lbC.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbC.Location = New System.Drawing.Point(6, 85)
        Me.lbC.Name = "lbC"
        Me.lbC.Size = New System.Drawing.Size(109, 15)
        Me.lbC.TabIndex = 14
        Me.lbC.Text = "lbC  :"
        '
        'txtASF
        '
        Me.txtASF.BackColor = System.Drawing.SystemColors.Info
        Me.txtASF.Enabled = False
        Me.txtASF.Location = New System.Drawing.Point(193, 28)
        Me.txtASF.Name = "txtASF"
        Me.txtASF.Size = New System.Drawing.Size(32, 20)
        Me.txtASF.TabIndex = 56
        '
        'TUnitA
        '
        Me.TUnitA.AutoSize = True
        Me.TUnitA.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitA.Location = New System.Drawing.Point(161, 32)
        Me.TUnitA.Name = "TUnitA"
        Me.TUnitA.Size = New System.Drawing.Size(30, 14)
        Me.TUnitA.TabIndex = 12
        Me.TUnitA.Text = "Tunit"
        '
        'txtA
        '
        Me.txtA.BackColor = System.Drawing.SystemColors.Info
        Me.txtA.Enabled = False
        Me.txtA.Location = New System.Drawing.Point(111, 29)
        Me.txtA.Name = "txtA"
        Me.txtA.Size = New System.Drawing.Size(51, 20)
        Me.txtA.TabIndex = 50
        '
        'lbA
        '
        Me.lbA.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbA.Location = New System.Drawing.Point(6, 33)
        Me.lbA.Name = "lbA"
        Me.lbA.Size = New System.Drawing.Size(109, 14)
        Me.lbA.TabIndex = 10
        Me.lbA.Text = "lbA  :"
        '
        'gbxValveTorque2
        '
        Me.gbxValveTorque2.Controls.Add(Me.cmbValveDisplay)
        Me.gbxValveTorque2.Controls.Add(Me.LabSeat)
        Me.gbxValveTorque2.Controls.Add(Me.txtBreakIn)
        Me.gbxValveTorque2.Controls.Add(Me.TUnit6)
        Me.gbxValveTorque2.Controls.Add(Me.TUnit5)
        Me.gbxValveTorque2.Controls.Add(Me.TUnit4)
        Me.gbxValveTorque2.Controls.Add(Me.Label17)
        Me.gbxValveTorque2.Controls.Add(Me.TUnit3)
        Me.gbxValveTorque2.Controls.Add(Me.TUnit2)
        Me.gbxValveTorque2.Controls.Add(Me.TUnit1)
        Me.gbxValveTorque2.Controls.Add(Me.txtSeating)
        Me.gbxValveTorque2.Controls.Add(Me.lblSeating1)
        Me.gbxValveTorque2.Controls.Add(Me.txtRun2)
        Me.gbxValveTorque2.Controls.Add(Me.lblRun1)
        Me.gbxValveTorque2.Controls.Add(Me.txtBreakOut)
        Me.gbxValveTorque2.Controls.Add(Me.lblBreakout1)
        Me.gbxValveTorque2.Controls.Add(Me.txtEnd)
        Me.gbxValveTorque2.Controls.Add(Me.lblSeating)
        Me.gbxValveTorque2.Controls.Add(Me.txtRun1)
        Me.gbxValveTorque2.Controls.Add(Me.lblRun)
        Me.gbxValveTorque2.Controls.Add(Me.lblBreakOut)
        Me.gbxValveTorque2.Location = New System.Drawing.Point(373, 310)
        Me.gbxValveTorque2.Name = "gbxValveTorque2"
        Me.gbxValveTorque2.Size = New System.Drawing.Size(192, 218)
        Me.gbxValveTorque2.TabIndex = 270
        Me.gbxValveTorque2.TabStop = False
        '
        'cmbValveDisplay
        '
        Me.cmbValveDisplay.BackColor = System.Drawing.SystemColors.Info
        Me.cmbValveDisplay.CausesValidation = False
        Me.cmbValveDisplay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbValveDisplay.Enabled = False
        Me.cmbValveDisplay.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbValveDisplay.ItemHeight = 14
        Me.cmbValveDisplay.Items.AddRange(New Object() {"3 Values", "6 Values"})
        Me.cmbValveDisplay.Location = New System.Drawing.Point(90, 0)
        Me.cmbValveDisplay.MaxDropDownItems = 15
        Me.cmbValveDisplay.Name = "cmbValveDisplay"
        Me.cmbValveDisplay.Size = New System.Drawing.Size(72, 22)
        Me.cmbValveDisplay.TabIndex = 388
        '
        'LabSeat
        '
        Me.LabSeat.AutoSize = True
        Me.LabSeat.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabSeat.Location = New System.Drawing.Point(6, 169)
        Me.LabSeat.Name = "LabSeat"
        Me.LabSeat.Size = New System.Drawing.Size(51, 14)
        Me.LabSeat.TabIndex = 178
        Me.LabSeat.Text = "(Seating)"
        '
        'txtBreakIn
        '
        Me.txtBreakIn.BackColor = System.Drawing.SystemColors.Info
        Me.txtBreakIn.Enabled = False
        Me.txtBreakIn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtBreakIn.Location = New System.Drawing.Point(91, 33)
        Me.txtBreakIn.Name = "txtBreakIn"
        Me.txtBreakIn.Size = New System.Drawing.Size(60, 20)
        Me.txtBreakIn.TabIndex = 97
        '
        'TUnit6
        '
        Me.TUnit6.AutoSize = True
        Me.TUnit6.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnit6.Location = New System.Drawing.Point(151, 157)
        Me.TUnit6.Name = "TUnit6"
        Me.TUnit6.Size = New System.Drawing.Size(30, 14)
        Me.TUnit6.TabIndex = 114
        Me.TUnit6.Text = "Tunit"
        '
        'TUnit5
        '
        Me.TUnit5.AutoSize = True
        Me.TUnit5.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnit5.Location = New System.Drawing.Point(151, 132)
        Me.TUnit5.Name = "TUnit5"
        Me.TUnit5.Size = New System.Drawing.Size(30, 14)
        Me.TUnit5.TabIndex = 113
        Me.TUnit5.Text = "Tunit"
        '
        'TUnit4
        '
        Me.TUnit4.AutoSize = True
        Me.TUnit4.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnit4.Location = New System.Drawing.Point(151, 110)
        Me.TUnit4.Name = "TUnit4"
        Me.TUnit4.Size = New System.Drawing.Size(30, 14)
        Me.TUnit4.TabIndex = 112
        Me.TUnit4.Text = "Tunit"
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(6, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 14)
        Me.Label17.TabIndex = 177
        Me.Label17.Text = "Valve Torques"
        '
        'TUnit3
        '
        Me.TUnit3.AutoSize = True
        Me.TUnit3.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnit3.Location = New System.Drawing.Point(151, 85)
        Me.TUnit3.Name = "TUnit3"
        Me.TUnit3.Size = New System.Drawing.Size(30, 14)
        Me.TUnit3.TabIndex = 111
        Me.TUnit3.Text = "Tunit"
        '
        'TUnit2
        '
        Me.TUnit2.AutoSize = True
        Me.TUnit2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnit2.Location = New System.Drawing.Point(151, 60)
        Me.TUnit2.Name = "TUnit2"
        Me.TUnit2.Size = New System.Drawing.Size(30, 14)
        Me.TUnit2.TabIndex = 110
        Me.TUnit2.Text = "Tunit"
        '
        'TUnit1
        '
        Me.TUnit1.AutoSize = True
        Me.TUnit1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnit1.Location = New System.Drawing.Point(151, 36)
        Me.TUnit1.Name = "TUnit1"
        Me.TUnit1.Size = New System.Drawing.Size(30, 14)
        Me.TUnit1.TabIndex = 109
        Me.TUnit1.Text = "Tunit"
        '
        'txtSeating
        '
        Me.txtSeating.BackColor = System.Drawing.SystemColors.Info
        Me.txtSeating.Enabled = False
        Me.txtSeating.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtSeating.Location = New System.Drawing.Point(91, 153)
        Me.txtSeating.Name = "txtSeating"
        Me.txtSeating.Size = New System.Drawing.Size(60, 20)
        Me.txtSeating.TabIndex = 102
        '
        'lblSeating1
        '
        Me.lblSeating1.AutoSize = True
        Me.lblSeating1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblSeating1.Location = New System.Drawing.Point(6, 153)
        Me.lblSeating1.Name = "lblSeating1"
        Me.lblSeating1.Size = New System.Drawing.Size(73, 14)
        Me.lblSeating1.TabIndex = 108
        Me.lblSeating1.Text = "End to Close :"
        '
        'txtRun2
        '
        Me.txtRun2.BackColor = System.Drawing.SystemColors.Info
        Me.txtRun2.Enabled = False
        Me.txtRun2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtRun2.Location = New System.Drawing.Point(91, 129)
        Me.txtRun2.Name = "txtRun2"
        Me.txtRun2.Size = New System.Drawing.Size(60, 20)
        Me.txtRun2.TabIndex = 101
        '
        'lblRun1
        '
        Me.lblRun1.AutoSize = True
        Me.lblRun1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRun1.Location = New System.Drawing.Point(6, 132)
        Me.lblRun1.Name = "lblRun1"
        Me.lblRun1.Size = New System.Drawing.Size(74, 14)
        Me.lblRun1.TabIndex = 107
        Me.lblRun1.Text = "Run to Close :"
        '
        'txtBreakOut
        '
        Me.txtBreakOut.BackColor = System.Drawing.SystemColors.Info
        Me.txtBreakOut.Enabled = False
        Me.txtBreakOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtBreakOut.Location = New System.Drawing.Point(91, 105)
        Me.txtBreakOut.Name = "txtBreakOut"
        Me.txtBreakOut.Size = New System.Drawing.Size(60, 20)
        Me.txtBreakOut.TabIndex = 100
        '
        'lblBreakout1
        '
        Me.lblBreakout1.AutoSize = True
        Me.lblBreakout1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBreakout1.Location = New System.Drawing.Point(6, 107)
        Me.lblBreakout1.Name = "lblBreakout1"
        Me.lblBreakout1.Size = New System.Drawing.Size(83, 14)
        Me.lblBreakout1.TabIndex = 106
        Me.lblBreakout1.Text = "Break to Close :"
        '
        'txtEnd
        '
        Me.txtEnd.BackColor = System.Drawing.SystemColors.Info
        Me.txtEnd.Enabled = False
        Me.txtEnd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtEnd.Location = New System.Drawing.Point(91, 81)
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Size = New System.Drawing.Size(60, 20)
        Me.txtEnd.TabIndex = 99
        '
        'lblSeating
        '
        Me.lblSeating.AutoSize = True
        Me.lblSeating.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblSeating.Location = New System.Drawing.Point(6, 84)
        Me.lblSeating.Name = "lblSeating"
        Me.lblSeating.Size = New System.Drawing.Size(72, 14)
        Me.lblSeating.TabIndex = 105
        Me.lblSeating.Text = "End to Open :"
        '
        'txtRun1
        '
        Me.txtRun1.BackColor = System.Drawing.SystemColors.Info
        Me.txtRun1.Enabled = False
        Me.txtRun1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtRun1.Location = New System.Drawing.Point(91, 57)
        Me.txtRun1.Name = "txtRun1"
        Me.txtRun1.Size = New System.Drawing.Size(60, 20)
        Me.txtRun1.TabIndex = 98
        '
        'lblRun
        '
        Me.lblRun.AutoSize = True
        Me.lblRun.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRun.Location = New System.Drawing.Point(6, 60)
        Me.lblRun.Name = "lblRun"
        Me.lblRun.Size = New System.Drawing.Size(52, 14)
        Me.lblRun.TabIndex = 104
        Me.lblRun.Text = "Running :"
        '
        'lblBreakOut
        '
        Me.lblBreakOut.AutoSize = True
        Me.lblBreakOut.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBreakOut.Location = New System.Drawing.Point(6, 35)
        Me.lblBreakOut.Name = "lblBreakOut"
        Me.lblBreakOut.Size = New System.Drawing.Size(82, 14)
        Me.lblBreakOut.TabIndex = 103
        Me.lblBreakOut.Text = "Break to Open :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.LabValveModel)
        Me.GroupBox4.Controls.Add(Me.LabVtype)
        Me.GroupBox4.Controls.Add(Me.LabSelectedModel)
        Me.GroupBox4.Controls.Add(Me.gbValveInfo)
        Me.GroupBox4.Controls.Add(Me.txtStemMat)
        Me.GroupBox4.Controls.Add(Me.txtSFactor)
        Me.GroupBox4.Controls.Add(Me.txtDP)
        Me.GroupBox4.Controls.Add(Me.txtFilter)
        Me.GroupBox4.Controls.Add(Me.txtVtype)
        Me.GroupBox4.Controls.Add(Me.txtProductBrand)
        Me.GroupBox4.Controls.Add(Me.txtValveModel)
        Me.GroupBox4.Controls.Add(Me.txtVSize)
        Me.GroupBox4.Controls.Add(Me.LabStemMat)
        Me.GroupBox4.Controls.Add(Me.TUnitMAST)
        Me.GroupBox4.Controls.Add(Me.LabBrand)
        Me.GroupBox4.Controls.Add(Me.LabMASTmsg)
        Me.GroupBox4.Controls.Add(Me.txtMAST)
        Me.GroupBox4.Controls.Add(Me.LabVsize)
        Me.GroupBox4.Controls.Add(Me.LabFilter)
        Me.GroupBox4.Controls.Add(Me.DPunit)
        Me.GroupBox4.Controls.Add(Me.LabDP)
        Me.GroupBox4.Controls.Add(Me.LabSFactor)
        Me.GroupBox4.Location = New System.Drawing.Point(373, 4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(428, 258)
        Me.GroupBox4.TabIndex = 269
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Valve Information"
        '
        'LabValveModel
        '
        Me.LabValveModel.AutoSize = True
        Me.LabValveModel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabValveModel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabValveModel.Location = New System.Drawing.Point(214, 53)
        Me.LabValveModel.Name = "LabValveModel"
        Me.LabValveModel.Size = New System.Drawing.Size(75, 14)
        Me.LabValveModel.TabIndex = 272
        Me.LabValveModel.Text = "Series / Model"
        '
        'LabVtype
        '
        Me.LabVtype.AutoSize = True
        Me.LabVtype.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabVtype.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabVtype.Location = New System.Drawing.Point(229, 24)
        Me.LabVtype.Name = "LabVtype"
        Me.LabVtype.Size = New System.Drawing.Size(60, 14)
        Me.LabVtype.TabIndex = 271
        Me.LabVtype.Text = "Valve Type"
        '
        'LabSelectedModel
        '
        Me.LabSelectedModel.AutoSize = True
        Me.LabSelectedModel.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabSelectedModel.ForeColor = System.Drawing.Color.Crimson
        Me.LabSelectedModel.Location = New System.Drawing.Point(242, 163)
        Me.LabSelectedModel.Name = "LabSelectedModel"
        Me.LabSelectedModel.Size = New System.Drawing.Size(130, 16)
        Me.LabSelectedModel.TabIndex = 272
        Me.LabSelectedModel.Text = "LabSelectedModel"
        Me.LabSelectedModel.Visible = False
        '
        'gbValveInfo
        '
        Me.gbValveInfo.BackColor = System.Drawing.SystemColors.Control
        Me.gbValveInfo.Controls.Add(Me.GroupBox11)
        Me.gbValveInfo.Controls.Add(Me.LabVMC)
        Me.gbValveInfo.Controls.Add(Me.LabMountingKit)
        Me.gbValveInfo.Controls.Add(Me.LabVMCText)
        Me.gbValveInfo.Controls.Add(Me.Label16)
        Me.gbValveInfo.Controls.Add(Me.txtVMtgBase)
        Me.gbValveInfo.Controls.Add(Me.LabVMtgBase)
        Me.gbValveInfo.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gbValveInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbValveInfo.Location = New System.Drawing.Point(7, 179)
        Me.gbValveInfo.Name = "gbValveInfo"
        Me.gbValveInfo.Size = New System.Drawing.Size(416, 73)
        Me.gbValveInfo.TabIndex = 270
        Me.gbValveInfo.TabStop = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.rbStemMetric)
        Me.GroupBox11.Controls.Add(Me.rbStemInch)
        Me.GroupBox11.Controls.Add(Me.TxtStemdia)
        Me.GroupBox11.Location = New System.Drawing.Point(4, 10)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(201, 34)
        Me.GroupBox11.TabIndex = 399
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Stem Diameter"
        '
        'rbStemMetric
        '
        Me.rbStemMetric.AutoSize = True
        Me.rbStemMetric.Enabled = False
        Me.rbStemMetric.Location = New System.Drawing.Point(64, 13)
        Me.rbStemMetric.Name = "rbStemMetric"
        Me.rbStemMetric.Size = New System.Drawing.Size(54, 18)
        Me.rbStemMetric.TabIndex = 1
        Me.rbStemMetric.TabStop = True
        Me.rbStemMetric.Text = "Metric"
        Me.rbStemMetric.UseVisualStyleBackColor = True
        '
        'rbStemInch
        '
        Me.rbStemInch.AutoSize = True
        Me.rbStemInch.Enabled = False
        Me.rbStemInch.Location = New System.Drawing.Point(10, 13)
        Me.rbStemInch.Name = "rbStemInch"
        Me.rbStemInch.Size = New System.Drawing.Size(45, 18)
        Me.rbStemInch.TabIndex = 0
        Me.rbStemInch.TabStop = True
        Me.rbStemInch.Text = "Inch"
        Me.rbStemInch.UseVisualStyleBackColor = True
        '
        'TxtStemdia
        '
        Me.TxtStemdia.BackColor = System.Drawing.SystemColors.Info
        Me.TxtStemdia.Enabled = False
        Me.TxtStemdia.Location = New System.Drawing.Point(124, 13)
        Me.TxtStemdia.Name = "TxtStemdia"
        Me.TxtStemdia.Size = New System.Drawing.Size(60, 20)
        Me.TxtStemdia.TabIndex = 266
        '
        'LabVMC
        '
        Me.LabVMC.AutoSize = True
        Me.LabVMC.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabVMC.Location = New System.Drawing.Point(260, 50)
        Me.LabVMC.Name = "LabVMC"
        Me.LabVMC.Size = New System.Drawing.Size(14, 14)
        Me.LabVMC.TabIndex = 281
        Me.LabVMC.Text = "X"
        '
        'LabMountingKit
        '
        Me.LabMountingKit.AutoSize = True
        Me.LabMountingKit.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabMountingKit.Location = New System.Drawing.Point(83, 50)
        Me.LabMountingKit.Name = "LabMountingKit"
        Me.LabMountingKit.Size = New System.Drawing.Size(14, 14)
        Me.LabMountingKit.TabIndex = 270
        Me.LabMountingKit.Text = "X"
        '
        'LabVMCText
        '
        Me.LabVMCText.AutoSize = True
        Me.LabVMCText.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabVMCText.Location = New System.Drawing.Point(226, 50)
        Me.LabVMCText.Name = "LabVMCText"
        Me.LabVMCText.Size = New System.Drawing.Size(30, 14)
        Me.LabVMCText.TabIndex = 280
        Me.LabVMCText.Text = "VMC"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label16.Location = New System.Drawing.Point(6, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(65, 14)
        Me.Label16.TabIndex = 269
        Me.Label16.Text = "Mounting Kit"
        '
        'txtVMtgBase
        '
        Me.txtVMtgBase.BackColor = System.Drawing.SystemColors.Info
        Me.txtVMtgBase.Enabled = False
        Me.txtVMtgBase.Location = New System.Drawing.Point(317, 21)
        Me.txtVMtgBase.Name = "txtVMtgBase"
        Me.txtVMtgBase.Size = New System.Drawing.Size(60, 20)
        Me.txtVMtgBase.TabIndex = 268
        '
        'LabVMtgBase
        '
        Me.LabVMtgBase.AutoSize = True
        Me.LabVMtgBase.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabVMtgBase.Location = New System.Drawing.Point(226, 24)
        Me.LabVMtgBase.Name = "LabVMtgBase"
        Me.LabVMtgBase.Size = New System.Drawing.Size(85, 14)
        Me.LabVMtgBase.TabIndex = 267
        Me.LabVMtgBase.Text = "Mounting Flange"
        '
        'txtStemMat
        '
        Me.txtStemMat.BackColor = System.Drawing.SystemColors.Info
        Me.txtStemMat.Enabled = False
        Me.txtStemMat.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtStemMat.Location = New System.Drawing.Point(132, 133)
        Me.txtStemMat.Name = "txtStemMat"
        Me.txtStemMat.Size = New System.Drawing.Size(282, 20)
        Me.txtStemMat.TabIndex = 268
        Me.txtStemMat.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSFactor
        '
        Me.txtSFactor.BackColor = System.Drawing.SystemColors.Info
        Me.txtSFactor.Enabled = False
        Me.txtSFactor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtSFactor.Location = New System.Drawing.Point(132, 159)
        Me.txtSFactor.Name = "txtSFactor"
        Me.txtSFactor.Size = New System.Drawing.Size(55, 20)
        Me.txtSFactor.TabIndex = 268
        Me.txtSFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDP
        '
        Me.txtDP.BackColor = System.Drawing.SystemColors.Info
        Me.txtDP.Enabled = False
        Me.txtDP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtDP.Location = New System.Drawing.Point(132, 104)
        Me.txtDP.Name = "txtDP"
        Me.txtDP.Size = New System.Drawing.Size(55, 20)
        Me.txtDP.TabIndex = 267
        Me.txtDP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFilter
        '
        Me.txtFilter.BackColor = System.Drawing.SystemColors.Info
        Me.txtFilter.Enabled = False
        Me.txtFilter.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFilter.Location = New System.Drawing.Point(132, 78)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(282, 20)
        Me.txtFilter.TabIndex = 269
        Me.txtFilter.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVtype
        '
        Me.txtVtype.BackColor = System.Drawing.SystemColors.Info
        Me.txtVtype.Enabled = False
        Me.txtVtype.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtVtype.Location = New System.Drawing.Point(295, 20)
        Me.txtVtype.Name = "txtVtype"
        Me.txtVtype.Size = New System.Drawing.Size(119, 20)
        Me.txtVtype.TabIndex = 269
        Me.txtVtype.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtProductBrand
        '
        Me.txtProductBrand.BackColor = System.Drawing.SystemColors.Info
        Me.txtProductBrand.Enabled = False
        Me.txtProductBrand.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtProductBrand.Location = New System.Drawing.Point(132, 22)
        Me.txtProductBrand.Name = "txtProductBrand"
        Me.txtProductBrand.Size = New System.Drawing.Size(91, 20)
        Me.txtProductBrand.TabIndex = 268
        Me.txtProductBrand.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtValveModel
        '
        Me.txtValveModel.BackColor = System.Drawing.SystemColors.Info
        Me.txtValveModel.Enabled = False
        Me.txtValveModel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtValveModel.Location = New System.Drawing.Point(295, 50)
        Me.txtValveModel.Name = "txtValveModel"
        Me.txtValveModel.Size = New System.Drawing.Size(119, 20)
        Me.txtValveModel.TabIndex = 268
        Me.txtValveModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtVSize
        '
        Me.txtVSize.BackColor = System.Drawing.SystemColors.Info
        Me.txtVSize.Enabled = False
        Me.txtVSize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtVSize.Location = New System.Drawing.Point(131, 50)
        Me.txtVSize.Name = "txtVSize"
        Me.txtVSize.Size = New System.Drawing.Size(77, 20)
        Me.txtVSize.TabIndex = 267
        Me.txtVSize.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabStemMat
        '
        Me.LabStemMat.AutoSize = True
        Me.LabStemMat.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabStemMat.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabStemMat.Location = New System.Drawing.Point(8, 136)
        Me.LabStemMat.Name = "LabStemMat"
        Me.LabStemMat.Size = New System.Drawing.Size(71, 14)
        Me.LabStemMat.TabIndex = 224
        Me.LabStemMat.Text = "Stem Material"
        '
        'TUnitMAST
        '
        Me.TUnitMAST.AutoSize = True
        Me.TUnitMAST.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitMAST.Location = New System.Drawing.Point(382, 106)
        Me.TUnitMAST.Name = "TUnitMAST"
        Me.TUnitMAST.Size = New System.Drawing.Size(30, 14)
        Me.TUnitMAST.TabIndex = 221
        Me.TUnitMAST.Text = "Tunit"
        '
        'LabBrand
        '
        Me.LabBrand.AutoSize = True
        Me.LabBrand.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabBrand.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabBrand.Location = New System.Drawing.Point(6, 25)
        Me.LabBrand.Name = "LabBrand"
        Me.LabBrand.Size = New System.Drawing.Size(70, 14)
        Me.LabBrand.TabIndex = 2
        Me.LabBrand.Text = "Brand / Make"
        '
        'LabMASTmsg
        '
        Me.LabMASTmsg.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabMASTmsg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabMASTmsg.Location = New System.Drawing.Point(250, 108)
        Me.LabMASTmsg.Name = "LabMASTmsg"
        Me.LabMASTmsg.Size = New System.Drawing.Size(72, 14)
        Me.LabMASTmsg.TabIndex = 222
        Me.LabMASTmsg.Text = "MAST Value"
        '
        'txtMAST
        '
        Me.txtMAST.BackColor = System.Drawing.SystemColors.Info
        Me.txtMAST.Enabled = False
        Me.txtMAST.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtMAST.Location = New System.Drawing.Point(328, 104)
        Me.txtMAST.Name = "txtMAST"
        Me.txtMAST.Size = New System.Drawing.Size(51, 20)
        Me.txtMAST.TabIndex = 220
        '
        'LabVsize
        '
        Me.LabVsize.AutoSize = True
        Me.LabVsize.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabVsize.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabVsize.Location = New System.Drawing.Point(6, 53)
        Me.LabVsize.Name = "LabVsize"
        Me.LabVsize.Size = New System.Drawing.Size(58, 14)
        Me.LabVsize.TabIndex = 4
        Me.LabVsize.Text = "Valve Size"
        '
        'LabFilter
        '
        Me.LabFilter.AutoSize = True
        Me.LabFilter.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabFilter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabFilter.Location = New System.Drawing.Point(6, 82)
        Me.LabFilter.Name = "LabFilter"
        Me.LabFilter.Size = New System.Drawing.Size(110, 14)
        Me.LabFilter.TabIndex = 6
        Me.LabFilter.Text = "Additional Information"
        '
        'DPunit
        '
        Me.DPunit.AutoSize = True
        Me.DPunit.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.DPunit.Location = New System.Drawing.Point(193, 108)
        Me.DPunit.Name = "DPunit"
        Me.DPunit.Size = New System.Drawing.Size(37, 14)
        Me.DPunit.TabIndex = 202
        Me.DPunit.Text = "DPunit"
        '
        'LabDP
        '
        Me.LabDP.AutoSize = True
        Me.LabDP.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabDP.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LabDP.Location = New System.Drawing.Point(8, 108)
        Me.LabDP.Name = "LabDP"
        Me.LabDP.Size = New System.Drawing.Size(106, 14)
        Me.LabDP.TabIndex = 201
        Me.LabDP.Text = "Differential Pressure"
        '
        'LabSFactor
        '
        Me.LabSFactor.AutoSize = True
        Me.LabSFactor.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabSFactor.Location = New System.Drawing.Point(7, 162)
        Me.LabSFactor.Name = "LabSFactor"
        Me.LabSFactor.Size = New System.Drawing.Size(119, 14)
        Me.LabSFactor.TabIndex = 209
        Me.LabSFactor.Text = "Required Safety Factor"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.gb_Kit)
        Me.GroupBox1.Controls.Add(Me.txt_PortsCustom)
        Me.GroupBox1.Controls.Add(Me.txt_Ports)
        Me.GroupBox1.Controls.Add(Me.txtOrientation)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.btOrientations)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.txtMOP)
        Me.GroupBox1.Controls.Add(Me.lblMOPUnit)
        Me.GroupBox1.Controls.Add(Me.txtActuatorSize)
        Me.GroupBox1.Controls.Add(Me.gbAllowSize)
        Me.GroupBox1.Controls.Add(Me.LabSizeCodeNew)
        Me.GroupBox1.Controls.Add(Me.LabDesignCode)
        Me.GroupBox1.Controls.Add(Me.cmbDesignCode)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.txtBoreSize)
        Me.GroupBox1.Controls.Add(Me.LabBoreSize)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.cmbYokeType)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtBaseCode)
        Me.GroupBox1.Controls.Add(Me.LabYokeType)
        Me.GroupBox1.Controls.Add(Me.cmbTmod)
        Me.GroupBox1.Controls.Add(Me.ExportToExcel)
        Me.GroupBox1.Controls.Add(Me.txtAMtgBase)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.LabCoating)
        Me.GroupBox1.Controls.Add(Me.LabTempTrim)
        Me.GroupBox1.Controls.Add(Me.LabMOC)
        Me.GroupBox1.Controls.Add(Me.LabOvrRd)
        Me.GroupBox1.Controls.Add(Me.LabPort)
        Me.GroupBox1.Controls.Add(Me.cmbPort)
        Me.GroupBox1.Controls.Add(Me.TxtActSeries)
        Me.GroupBox1.Controls.Add(Me.LabSmod)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.LabAction)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.LabPmod)
        Me.GroupBox1.Controls.Add(Me.cmbPmod)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.cmbCoating)
        Me.GroupBox1.Controls.Add(Me.cmbAction)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.cmbSmod)
        Me.GroupBox1.Controls.Add(Me.cmbTempTrim)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cmbMOC)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cmbOvrRd)
        Me.GroupBox1.Controls.Add(Me.cmbBoreSize)
        Me.GroupBox1.Location = New System.Drawing.Point(3, -2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox1.Size = New System.Drawing.Size(367, 572)
        Me.GroupBox1.TabIndex = 261
        Me.GroupBox1.TabStop = False
        '
        'gb_Kit
        '
        Me.gb_Kit.Controls.Add(Me.cb_Kit)
        Me.gb_Kit.Controls.Add(Me.rb_RepairKit)
        Me.gb_Kit.Controls.Add(Me.rb_SealKit)
        Me.gb_Kit.Location = New System.Drawing.Point(41, 426)
        Me.gb_Kit.Name = "gb_Kit"
        Me.gb_Kit.Size = New System.Drawing.Size(318, 53)
        Me.gb_Kit.TabIndex = 402
        Me.gb_Kit.TabStop = False
        '
        'cb_Kit
        '
        Me.cb_Kit.AutoSize = True
        Me.cb_Kit.Location = New System.Drawing.Point(7, 12)
        Me.cb_Kit.Name = "cb_Kit"
        Me.cb_Kit.Size = New System.Drawing.Size(38, 17)
        Me.cb_Kit.TabIndex = 2
        Me.cb_Kit.Text = "Kit"
        Me.cb_Kit.UseVisualStyleBackColor = True
        '
        'rb_RepairKit
        '
        Me.rb_RepairKit.AutoSize = True
        Me.rb_RepairKit.Enabled = False
        Me.rb_RepairKit.Location = New System.Drawing.Point(71, 31)
        Me.rb_RepairKit.Name = "rb_RepairKit"
        Me.rb_RepairKit.Size = New System.Drawing.Size(56, 17)
        Me.rb_RepairKit.TabIndex = 1
        Me.rb_RepairKit.TabStop = True
        Me.rb_RepairKit.Text = "Repair"
        Me.rb_RepairKit.UseVisualStyleBackColor = True
        '
        'rb_SealKit
        '
        Me.rb_SealKit.AutoSize = True
        Me.rb_SealKit.Enabled = False
        Me.rb_SealKit.Location = New System.Drawing.Point(7, 31)
        Me.rb_SealKit.Name = "rb_SealKit"
        Me.rb_SealKit.Size = New System.Drawing.Size(46, 17)
        Me.rb_SealKit.TabIndex = 0
        Me.rb_SealKit.TabStop = True
        Me.rb_SealKit.Text = "Seal"
        Me.rb_SealKit.UseVisualStyleBackColor = True
        '
        'txt_PortsCustom
        '
        Me.txt_PortsCustom.Enabled = False
        Me.txt_PortsCustom.Location = New System.Drawing.Point(309, 248)
        Me.txt_PortsCustom.Name = "txt_PortsCustom"
        Me.txt_PortsCustom.Size = New System.Drawing.Size(47, 20)
        Me.txt_PortsCustom.TabIndex = 400
        '
        'txt_Ports
        '
        Me.txt_Ports.Enabled = False
        Me.txt_Ports.Location = New System.Drawing.Point(273, 248)
        Me.txt_Ports.Name = "txt_Ports"
        Me.txt_Ports.Size = New System.Drawing.Size(32, 20)
        Me.txt_Ports.TabIndex = 399
        '
        'txtOrientation
        '
        Me.txtOrientation.BackColor = System.Drawing.SystemColors.Info
        Me.txtOrientation.Enabled = False
        Me.txtOrientation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtOrientation.Location = New System.Drawing.Point(105, 398)
        Me.txtOrientation.Name = "txtOrientation"
        Me.txtOrientation.Size = New System.Drawing.Size(67, 20)
        Me.txtOrientation.TabIndex = 398
        Me.txtOrientation.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label20.Location = New System.Drawing.Point(38, 400)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 14)
        Me.Label20.TabIndex = 397
        Me.Label20.Text = "Orientation"
        '
        'btOrientations
        '
        Me.btOrientations.Location = New System.Drawing.Point(221, 396)
        Me.btOrientations.Name = "btOrientations"
        Me.btOrientations.Size = New System.Drawing.Size(84, 23)
        Me.btOrientations.TabIndex = 396
        Me.btOrientations.Text = "Orientations"
        Me.btOrientations.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label18.Location = New System.Drawing.Point(207, 126)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 14)
        Me.Label18.TabIndex = 395
        Me.Label18.Text = "MOP"
        '
        'txtMOP
        '
        Me.txtMOP.BackColor = System.Drawing.SystemColors.Info
        Me.txtMOP.Enabled = False
        Me.txtMOP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtMOP.Location = New System.Drawing.Point(242, 123)
        Me.txtMOP.Name = "txtMOP"
        Me.txtMOP.Size = New System.Drawing.Size(73, 20)
        Me.txtMOP.TabIndex = 394
        '
        'lblMOPUnit
        '
        Me.lblMOPUnit.AutoSize = True
        Me.lblMOPUnit.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblMOPUnit.Location = New System.Drawing.Point(319, 126)
        Me.lblMOPUnit.Name = "lblMOPUnit"
        Me.lblMOPUnit.Size = New System.Drawing.Size(38, 14)
        Me.lblMOPUnit.TabIndex = 393
        Me.lblMOPUnit.Text = "DPUnit"
        '
        'txtActuatorSize
        '
        Me.txtActuatorSize.BackColor = System.Drawing.SystemColors.Info
        Me.txtActuatorSize.Enabled = False
        Me.txtActuatorSize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtActuatorSize.Location = New System.Drawing.Point(105, 75)
        Me.txtActuatorSize.Name = "txtActuatorSize"
        Me.txtActuatorSize.Size = New System.Drawing.Size(81, 20)
        Me.txtActuatorSize.TabIndex = 389
        '
        'gbAllowSize
        '
        Me.gbAllowSize.Controls.Add(Me.LabAllowSize)
        Me.gbAllowSize.Controls.Add(Me.LabAllowSizeText)
        Me.gbAllowSize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAllowSize.Location = New System.Drawing.Point(4, 514)
        Me.gbAllowSize.Name = "gbAllowSize"
        Me.gbAllowSize.Size = New System.Drawing.Size(360, 60)
        Me.gbAllowSize.TabIndex = 388
        Me.gbAllowSize.TabStop = False
        Me.gbAllowSize.Text = "Important Note "
        Me.gbAllowSize.Visible = False
        '
        'LabAllowSize
        '
        Me.LabAllowSize.AutoSize = True
        Me.LabAllowSize.Location = New System.Drawing.Point(258, 37)
        Me.LabAllowSize.Name = "LabAllowSize"
        Me.LabAllowSize.Size = New System.Drawing.Size(80, 14)
        Me.LabAllowSize.TabIndex = 380
        Me.LabAllowSize.Text = "CheckVisible"
        Me.LabAllowSize.Visible = False
        '
        'LabAllowSizeText
        '
        Me.LabAllowSizeText.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabAllowSizeText.ForeColor = System.Drawing.Color.Crimson
        Me.LabAllowSizeText.Location = New System.Drawing.Point(6, 17)
        Me.LabAllowSizeText.Name = "LabAllowSizeText"
        Me.LabAllowSizeText.Size = New System.Drawing.Size(340, 34)
        Me.LabAllowSizeText.TabIndex = 379
        Me.LabAllowSizeText.Text = "This model may not be in current manufacturing range. Consult Factory"
        '
        'LabSizeCodeNew
        '
        Me.LabSizeCodeNew.AutoSize = True
        Me.LabSizeCodeNew.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabSizeCodeNew.Location = New System.Drawing.Point(192, 78)
        Me.LabSizeCodeNew.Name = "LabSizeCodeNew"
        Me.LabSizeCodeNew.Size = New System.Drawing.Size(35, 14)
        Me.LabSizeCodeNew.TabIndex = 279
        Me.LabSizeCodeNew.Text = "XXXX"
        '
        'LabDesignCode
        '
        Me.LabDesignCode.AutoSize = True
        Me.LabDesignCode.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabDesignCode.Location = New System.Drawing.Point(257, 299)
        Me.LabDesignCode.Name = "LabDesignCode"
        Me.LabDesignCode.Size = New System.Drawing.Size(14, 14)
        Me.LabDesignCode.TabIndex = 278
        Me.LabDesignCode.Text = "X"
        '
        'cmbDesignCode
        '
        Me.cmbDesignCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDesignCode.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbDesignCode.FormattingEnabled = True
        Me.cmbDesignCode.Items.AddRange(New Object() {"0 - Standard", "1 - Dual Ports", "x - Special Ports"})
        Me.cmbDesignCode.Location = New System.Drawing.Point(105, 296)
        Me.cmbDesignCode.Name = "cmbDesignCode"
        Me.cmbDesignCode.Size = New System.Drawing.Size(146, 22)
        Me.cmbDesignCode.TabIndex = 276
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label22.Location = New System.Drawing.Point(29, 299)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(68, 14)
        Me.Label22.TabIndex = 277
        Me.Label22.Text = "Design Code"
        '
        'txtBoreSize
        '
        Me.txtBoreSize.BackColor = System.Drawing.SystemColors.Info
        Me.txtBoreSize.Enabled = False
        Me.txtBoreSize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtBoreSize.Location = New System.Drawing.Point(105, 99)
        Me.txtBoreSize.Name = "txtBoreSize"
        Me.txtBoreSize.Size = New System.Drawing.Size(81, 20)
        Me.txtBoreSize.TabIndex = 273
        '
        'LabBoreSize
        '
        Me.LabBoreSize.AutoSize = True
        Me.LabBoreSize.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabBoreSize.Location = New System.Drawing.Point(192, 102)
        Me.LabBoreSize.Name = "LabBoreSize"
        Me.LabBoreSize.Size = New System.Drawing.Size(14, 14)
        Me.LabBoreSize.TabIndex = 275
        Me.LabBoreSize.Text = "X"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label21.Location = New System.Drawing.Point(43, 102)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 14)
        Me.Label21.TabIndex = 274
        Me.Label21.Text = "Bore Size"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label19.Location = New System.Drawing.Point(37, 176)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 14)
        Me.Label19.TabIndex = 272
        Me.Label19.Text = "Base Code"
        '
        'cmbYokeType
        '
        Me.cmbYokeType.BackColor = System.Drawing.SystemColors.Info
        Me.cmbYokeType.CausesValidation = False
        Me.cmbYokeType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYokeType.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbYokeType.ItemHeight = 14
        Me.cmbYokeType.Location = New System.Drawing.Point(105, 221)
        Me.cmbYokeType.MaxDropDownItems = 15
        Me.cmbYokeType.Name = "cmbYokeType"
        Me.cmbYokeType.Size = New System.Drawing.Size(107, 22)
        Me.cmbYokeType.TabIndex = 224
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(14, 224)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 14)
        Me.Label4.TabIndex = 226
        Me.Label4.Text = "Mounting / Yoke"
        '
        'txtBaseCode
        '
        Me.txtBaseCode.BackColor = System.Drawing.SystemColors.Info
        Me.txtBaseCode.Enabled = False
        Me.txtBaseCode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtBaseCode.Location = New System.Drawing.Point(105, 173)
        Me.txtBaseCode.Name = "txtBaseCode"
        Me.txtBaseCode.Size = New System.Drawing.Size(81, 20)
        Me.txtBaseCode.TabIndex = 271
        Me.txtBaseCode.Text = "213"
        '
        'LabYokeType
        '
        Me.LabYokeType.AutoSize = True
        Me.LabYokeType.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabYokeType.Location = New System.Drawing.Point(218, 226)
        Me.LabYokeType.Name = "LabYokeType"
        Me.LabYokeType.Size = New System.Drawing.Size(14, 14)
        Me.LabYokeType.TabIndex = 247
        Me.LabYokeType.Text = "X"
        '
        'cmbTmod
        '
        Me.cmbTmod.BackColor = System.Drawing.SystemColors.Info
        Me.cmbTmod.CausesValidation = False
        Me.cmbTmod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTmod.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbTmod.ItemHeight = 14
        Me.cmbTmod.Location = New System.Drawing.Point(276, 316)
        Me.cmbTmod.MaxDropDownItems = 15
        Me.cmbTmod.Name = "cmbTmod"
        Me.cmbTmod.Size = New System.Drawing.Size(81, 22)
        Me.cmbTmod.TabIndex = 219
        Me.cmbTmod.Visible = False
        '
        'ExportToExcel
        '
        Me.ExportToExcel.Location = New System.Drawing.Point(278, 52)
        Me.ExportToExcel.Name = "ExportToExcel"
        Me.ExportToExcel.Size = New System.Drawing.Size(84, 50)
        Me.ExportToExcel.TabIndex = 267
        Me.ExportToExcel.Text = "Generate Data Sheet"
        Me.ExportToExcel.UseVisualStyleBackColor = True
        '
        'txtAMtgBase
        '
        Me.txtAMtgBase.BackColor = System.Drawing.SystemColors.Info
        Me.txtAMtgBase.Enabled = False
        Me.txtAMtgBase.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtAMtgBase.Location = New System.Drawing.Point(260, 221)
        Me.txtAMtgBase.Name = "txtAMtgBase"
        Me.txtAMtgBase.Size = New System.Drawing.Size(55, 20)
        Me.txtAMtgBase.TabIndex = 270
        Me.txtAMtgBase.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.LabModel)
        Me.GroupBox3.Controls.Add(Me.LabModelCode)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 478)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox3.Size = New System.Drawing.Size(354, 37)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        '
        'LabModel
        '
        Me.LabModel.Font = New System.Drawing.Font("Arial Narrow", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabModel.ForeColor = System.Drawing.Color.Crimson
        Me.LabModel.Location = New System.Drawing.Point(3, 11)
        Me.LabModel.Name = "LabModel"
        Me.LabModel.Size = New System.Drawing.Size(89, 20)
        Me.LabModel.TabIndex = 263
        Me.LabModel.Text = "Part Number :"
        '
        'LabModelCode
        '
        Me.LabModelCode.Font = New System.Drawing.Font("Arial Narrow", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabModelCode.ForeColor = System.Drawing.Color.Crimson
        Me.LabModelCode.Location = New System.Drawing.Point(92, 13)
        Me.LabModelCode.Name = "LabModelCode"
        Me.LabModelCode.Size = New System.Drawing.Size(256, 20)
        Me.LabModelCode.TabIndex = 262
        Me.LabModelCode.Text = "98XXXX-XXXXXXXXXXXX"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 9)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox2.Size = New System.Drawing.Size(354, 39)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Label14
        '
        Me.Label14.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Crimson
        Me.Label14.Location = New System.Drawing.Point(38, 13)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(300, 22)
        Me.Label14.TabIndex = 260
        Me.Label14.Text = "Actuator Specification Sheet"
        '
        'LabCoating
        '
        Me.LabCoating.AutoSize = True
        Me.LabCoating.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabCoating.Location = New System.Drawing.Point(208, 377)
        Me.LabCoating.Name = "LabCoating"
        Me.LabCoating.Size = New System.Drawing.Size(14, 14)
        Me.LabCoating.TabIndex = 257
        Me.LabCoating.Text = "X"
        '
        'LabTempTrim
        '
        Me.LabTempTrim.AutoSize = True
        Me.LabTempTrim.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabTempTrim.Location = New System.Drawing.Point(297, 351)
        Me.LabTempTrim.Name = "LabTempTrim"
        Me.LabTempTrim.Size = New System.Drawing.Size(14, 14)
        Me.LabTempTrim.TabIndex = 256
        Me.LabTempTrim.Text = "X"
        '
        'LabMOC
        '
        Me.LabMOC.AutoSize = True
        Me.LabMOC.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabMOC.Location = New System.Drawing.Point(208, 324)
        Me.LabMOC.Name = "LabMOC"
        Me.LabMOC.Size = New System.Drawing.Size(14, 14)
        Me.LabMOC.TabIndex = 255
        Me.LabMOC.Text = "X"
        '
        'LabOvrRd
        '
        Me.LabOvrRd.AutoSize = True
        Me.LabOvrRd.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabOvrRd.Location = New System.Drawing.Point(330, 272)
        Me.LabOvrRd.Name = "LabOvrRd"
        Me.LabOvrRd.Size = New System.Drawing.Size(14, 14)
        Me.LabOvrRd.TabIndex = 254
        Me.LabOvrRd.Text = "X"
        '
        'LabPort
        '
        Me.LabPort.AutoSize = True
        Me.LabPort.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabPort.Location = New System.Drawing.Point(257, 249)
        Me.LabPort.Name = "LabPort"
        Me.LabPort.Size = New System.Drawing.Size(14, 14)
        Me.LabPort.TabIndex = 253
        Me.LabPort.Text = "X"
        '
        'cmbPort
        '
        Me.cmbPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPort.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbPort.FormattingEnabled = True
        Me.cmbPort.Items.AddRange(New Object() {"0 - Standard", "1 - Dual Ports", "x - Special Ports"})
        Me.cmbPort.Location = New System.Drawing.Point(105, 246)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(146, 22)
        Me.cmbPort.TabIndex = 218
        '
        'TxtActSeries
        '
        Me.TxtActSeries.BackColor = System.Drawing.SystemColors.Info
        Me.TxtActSeries.Enabled = False
        Me.TxtActSeries.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TxtActSeries.Location = New System.Drawing.Point(105, 52)
        Me.TxtActSeries.Margin = New System.Windows.Forms.Padding(0)
        Me.TxtActSeries.Name = "TxtActSeries"
        Me.TxtActSeries.Size = New System.Drawing.Size(38, 20)
        Me.TxtActSeries.TabIndex = 220
        Me.TxtActSeries.Text = "98"
        Me.TxtActSeries.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabSmod
        '
        Me.LabSmod.AutoSize = True
        Me.LabSmod.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabSmod.Location = New System.Drawing.Point(192, 151)
        Me.LabSmod.Name = "LabSmod"
        Me.LabSmod.Size = New System.Drawing.Size(14, 14)
        Me.LabSmod.TabIndex = 250
        Me.LabSmod.Text = "X"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(59, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 14)
        Me.Label1.TabIndex = 221
        Me.Label1.Text = "Series"
        '
        'LabAction
        '
        Me.LabAction.AutoSize = True
        Me.LabAction.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabAction.Location = New System.Drawing.Point(297, 199)
        Me.LabAction.Name = "LabAction"
        Me.LabAction.Size = New System.Drawing.Size(14, 14)
        Me.LabAction.TabIndex = 249
        Me.LabAction.Text = "X"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(24, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(73, 14)
        Me.Label2.TabIndex = 222
        Me.Label2.Text = "Actuator Size"
        '
        'LabPmod
        '
        Me.LabPmod.AutoSize = True
        Me.LabPmod.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabPmod.Location = New System.Drawing.Point(192, 126)
        Me.LabPmod.Name = "LabPmod"
        Me.LabPmod.Size = New System.Drawing.Size(14, 14)
        Me.LabPmod.TabIndex = 248
        Me.LabPmod.Text = "X"
        '
        'cmbPmod
        '
        Me.cmbPmod.BackColor = System.Drawing.SystemColors.Info
        Me.cmbPmod.CausesValidation = False
        Me.cmbPmod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPmod.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbPmod.ItemHeight = 14
        Me.cmbPmod.Location = New System.Drawing.Point(105, 123)
        Me.cmbPmod.MaxDropDownItems = 20
        Me.cmbPmod.Name = "cmbPmod"
        Me.cmbPmod.Size = New System.Drawing.Size(81, 22)
        Me.cmbPmod.TabIndex = 227
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(48, 375)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 14)
        Me.Label8.TabIndex = 244
        Me.Label8.Text = "Coatings"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label5.Location = New System.Drawing.Point(51, 126)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 14)
        Me.Label5.TabIndex = 228
        Me.Label5.Text = "Cyl.Size"
        '
        'cmbCoating
        '
        Me.cmbCoating.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCoating.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbCoating.FormattingEnabled = True
        Me.cmbCoating.Items.AddRange(New Object() {"0 - Standard", "1 - Primer Only", "X - Special"})
        Me.cmbCoating.Location = New System.Drawing.Point(105, 372)
        Me.cmbCoating.Name = "cmbCoating"
        Me.cmbCoating.Size = New System.Drawing.Size(99, 22)
        Me.cmbCoating.TabIndex = 243
        '
        'cmbAction
        '
        Me.cmbAction.BackColor = System.Drawing.SystemColors.Info
        Me.cmbAction.CausesValidation = False
        Me.cmbAction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAction.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbAction.ItemHeight = 14
        Me.cmbAction.Items.AddRange(New Object() {"Double Acting, Single Cylinder", "Double Acting, Dual Cylinder", "Spring Return, Fail Close (FCW)", "Spring Return, Fail Open (FCCW)"})
        Me.cmbAction.Location = New System.Drawing.Point(105, 196)
        Me.cmbAction.MaxDropDownItems = 15
        Me.cmbAction.Name = "cmbAction"
        Me.cmbAction.Size = New System.Drawing.Size(185, 22)
        Me.cmbAction.TabIndex = 229
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label12.Location = New System.Drawing.Point(42, 350)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(55, 14)
        Me.Label12.TabIndex = 242
        Me.Label12.Text = "Temp Trim"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label6.Location = New System.Drawing.Point(59, 199)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 14)
        Me.Label6.TabIndex = 230
        Me.Label6.Text = "Action"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label13.Location = New System.Drawing.Point(53, 324)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 14)
        Me.Label13.TabIndex = 241
        Me.Label13.Text = "Material"
        '
        'cmbSmod
        '
        Me.cmbSmod.BackColor = System.Drawing.SystemColors.Info
        Me.cmbSmod.CausesValidation = False
        Me.cmbSmod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSmod.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbSmod.ItemHeight = 14
        Me.cmbSmod.Location = New System.Drawing.Point(105, 148)
        Me.cmbSmod.MaxDropDownItems = 15
        Me.cmbSmod.Name = "cmbSmod"
        Me.cmbSmod.Size = New System.Drawing.Size(83, 22)
        Me.cmbSmod.TabIndex = 231
        '
        'cmbTempTrim
        '
        Me.cmbTempTrim.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempTrim.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbTempTrim.FormattingEnabled = True
        Me.cmbTempTrim.Items.AddRange(New Object() {"S - Standard", "L - Low Temp", "H - High Temp"})
        Me.cmbTempTrim.Location = New System.Drawing.Point(105, 347)
        Me.cmbTempTrim.Name = "cmbTempTrim"
        Me.cmbTempTrim.Size = New System.Drawing.Size(189, 22)
        Me.cmbTempTrim.TabIndex = 240
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(35, 151)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 14)
        Me.Label7.TabIndex = 232
        Me.Label7.Text = "Spring Size"
        '
        'cmbMOC
        '
        Me.cmbMOC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMOC.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbMOC.FormattingEnabled = True
        Me.cmbMOC.Items.AddRange(New Object() {"0 - Standard", "1 - Stainless Steel"})
        Me.cmbMOC.Location = New System.Drawing.Point(105, 321)
        Me.cmbMOC.Name = "cmbMOC"
        Me.cmbMOC.Size = New System.Drawing.Size(99, 22)
        Me.cmbMOC.TabIndex = 239
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(6, 272)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(91, 14)
        Me.Label11.TabIndex = 238
        Me.Label11.Text = "Standard Options"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(65, 249)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(32, 14)
        Me.Label10.TabIndex = 236
        Me.Label10.Text = "Ports"
        '
        'cmbOvrRd
        '
        Me.cmbOvrRd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbOvrRd.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbOvrRd.FormattingEnabled = True
        Me.cmbOvrRd.Items.AddRange(New Object() {"NA - None", "G0 - Gearbox - Declutch", "H0 - Hydraulic - Double Acting", "H1 - Hydraulic - Spring Return", "J1 - Jackscrew Direct drive - Double Acting", "J2 - Jackscrew Direct drive - Spring Return", "J3 - Jackscrew Gear drive - Double Acting", "J4 - Jackscrew Gear drive - Spring Return"})
        Me.cmbOvrRd.Location = New System.Drawing.Point(105, 271)
        Me.cmbOvrRd.Name = "cmbOvrRd"
        Me.cmbOvrRd.Size = New System.Drawing.Size(221, 22)
        Me.cmbOvrRd.TabIndex = 237
        '
        'cmbBoreSize
        '
        Me.cmbBoreSize.BackColor = System.Drawing.SystemColors.Info
        Me.cmbBoreSize.CausesValidation = False
        Me.cmbBoreSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBoreSize.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbBoreSize.ItemHeight = 14
        Me.cmbBoreSize.Location = New System.Drawing.Point(104, 98)
        Me.cmbBoreSize.MaxDropDownItems = 15
        Me.cmbBoreSize.Name = "cmbBoreSize"
        Me.cmbBoreSize.Size = New System.Drawing.Size(83, 22)
        Me.cmbBoreSize.TabIndex = 280
        Me.cmbBoreSize.Visible = False
        '
        'LabStemDia
        '
        Me.LabStemDia.AutoSize = True
        Me.LabStemDia.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabStemDia.Location = New System.Drawing.Point(-11, 218)
        Me.LabStemDia.Name = "LabStemDia"
        Me.LabStemDia.Size = New System.Drawing.Size(75, 14)
        Me.LabStemDia.TabIndex = 265
        Me.LabStemDia.Text = "Stem diameter"
        Me.LabStemDia.Visible = False
        '
        'cbDisplayTorque
        '
        Me.cbDisplayTorque.AutoSize = True
        Me.cbDisplayTorque.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbDisplayTorque.Enabled = False
        Me.cbDisplayTorque.Location = New System.Drawing.Point(295, 258)
        Me.cbDisplayTorque.Name = "cbDisplayTorque"
        Me.cbDisplayTorque.Size = New System.Drawing.Size(69, 17)
        Me.cbDisplayTorque.TabIndex = 240
        Me.cbDisplayTorque.Text = "Display 6"
        Me.cbDisplayTorque.UseVisualStyleBackColor = True
        Me.cbDisplayTorque.Visible = False
        '
        'cmbYokeBore
        '
        Me.cmbYokeBore.BackColor = System.Drawing.SystemColors.Info
        Me.cmbYokeBore.CausesValidation = False
        Me.cmbYokeBore.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbYokeBore.Enabled = False
        Me.cmbYokeBore.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbYokeBore.ItemHeight = 14
        Me.cmbYokeBore.Location = New System.Drawing.Point(140, 200)
        Me.cmbYokeBore.MaxDropDownItems = 20
        Me.cmbYokeBore.Name = "cmbYokeBore"
        Me.cmbYokeBore.Size = New System.Drawing.Size(137, 22)
        Me.cmbYokeBore.TabIndex = 263
        Me.cmbYokeBore.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label15.Location = New System.Drawing.Point(149, 203)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 14)
        Me.Label15.TabIndex = 259
        Me.Label15.Text = "Yoke Bore"
        Me.Label15.Visible = False
        '
        'LabYokeBore
        '
        Me.LabYokeBore.AutoSize = True
        Me.LabYokeBore.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabYokeBore.Location = New System.Drawing.Point(279, 203)
        Me.LabYokeBore.Name = "LabYokeBore"
        Me.LabYokeBore.Size = New System.Drawing.Size(14, 14)
        Me.LabYokeBore.TabIndex = 261
        Me.LabYokeBore.Text = "X"
        Me.LabYokeBore.Visible = False
        '
        'LabSizeCode
        '
        Me.LabSizeCode.AutoSize = True
        Me.LabSizeCode.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabSizeCode.Location = New System.Drawing.Point(310, 203)
        Me.LabSizeCode.Name = "LabSizeCode"
        Me.LabSizeCode.Size = New System.Drawing.Size(35, 14)
        Me.LabSizeCode.TabIndex = 245
        Me.LabSizeCode.Text = "XXXX"
        Me.LabSizeCode.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(221, 305)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 14)
        Me.Label3.TabIndex = 225
        Me.Label3.Text = "Media"
        Me.Label3.Visible = False
        '
        'lbValveModel
        '
        Me.lbValveModel.AutoSize = True
        Me.lbValveModel.Enabled = False
        Me.lbValveModel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbValveModel.Location = New System.Drawing.Point(108, 256)
        Me.lbValveModel.Name = "lbValveModel"
        Me.lbValveModel.Size = New System.Drawing.Size(78, 14)
        Me.lbValveModel.TabIndex = 213
        Me.lbValveModel.Text = "Mounting Base"
        Me.lbValveModel.Visible = False
        '
        'cmbMtgBase
        '
        Me.cmbMtgBase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMtgBase.Enabled = False
        Me.cmbMtgBase.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbMtgBase.FormattingEnabled = True
        Me.cmbMtgBase.Location = New System.Drawing.Point(194, 253)
        Me.cmbMtgBase.Name = "cmbMtgBase"
        Me.cmbMtgBase.Size = New System.Drawing.Size(83, 22)
        Me.cmbMtgBase.TabIndex = 216
        Me.cmbMtgBase.Visible = False
        '
        'cmbTrStop
        '
        Me.cmbTrStop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrStop.Enabled = False
        Me.cmbTrStop.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbTrStop.FormattingEnabled = True
        Me.cmbTrStop.Items.AddRange(New Object() {"0 - Standard", "1 - Extended Stopper on Pressure Module", "2 - Extended Stopper on Torque Module", "3 - Extended Stoppers on Pressure & Torque Module", "4 - Extended Stopper on Spring Module", "5 - Extended Stoppers on Spring & Pressure Module"})
        Me.cmbTrStop.Location = New System.Drawing.Point(152, 225)
        Me.cmbTrStop.Name = "cmbTrStop"
        Me.cmbTrStop.Size = New System.Drawing.Size(221, 22)
        Me.cmbTrStop.TabIndex = 217
        Me.cmbTrStop.Visible = False
        '
        'LabTrStop
        '
        Me.LabTrStop.AutoSize = True
        Me.LabTrStop.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabTrStop.Location = New System.Drawing.Point(125, 205)
        Me.LabTrStop.Name = "LabTrStop"
        Me.LabTrStop.Size = New System.Drawing.Size(14, 14)
        Me.LabTrStop.TabIndex = 252
        Me.LabTrStop.Text = "X"
        Me.LabTrStop.Visible = False
        '
        'LabMtgBase
        '
        Me.LabMtgBase.AutoSize = True
        Me.LabMtgBase.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabMtgBase.Location = New System.Drawing.Point(279, 256)
        Me.LabMtgBase.Name = "LabMtgBase"
        Me.LabMtgBase.Size = New System.Drawing.Size(14, 14)
        Me.LabMtgBase.TabIndex = 251
        Me.LabMtgBase.Text = "X"
        Me.LabMtgBase.Visible = False
        '
        'TxtMedia
        '
        Me.TxtMedia.BackColor = System.Drawing.SystemColors.Info
        Me.TxtMedia.Enabled = False
        Me.TxtMedia.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TxtMedia.Location = New System.Drawing.Point(264, 302)
        Me.TxtMedia.Name = "TxtMedia"
        Me.TxtMedia.Size = New System.Drawing.Size(81, 20)
        Me.TxtMedia.TabIndex = 223
        Me.TxtMedia.Text = "Pneumatic"
        Me.TxtMedia.Visible = False
        '
        'LabMedia
        '
        Me.LabMedia.AutoSize = True
        Me.LabMedia.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabMedia.Location = New System.Drawing.Point(351, 200)
        Me.LabMedia.Name = "LabMedia"
        Me.LabMedia.Size = New System.Drawing.Size(13, 14)
        Me.LabMedia.TabIndex = 246
        Me.LabMedia.Text = "P"
        Me.LabMedia.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Enabled = False
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(84, 228)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(62, 14)
        Me.Label9.TabIndex = 235
        Me.Label9.Text = "Travel Stop"
        Me.Label9.Visible = False
        '
        'LabNote
        '
        Me.LabNote.Font = New System.Drawing.Font("Arial Narrow", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabNote.ForeColor = System.Drawing.Color.Crimson
        Me.LabNote.Location = New System.Drawing.Point(5, 582)
        Me.LabNote.Name = "LabNote"
        Me.LabNote.Size = New System.Drawing.Size(490, 20)
        Me.LabNote.TabIndex = 264
        Me.LabNote.Text = "Note : Contact factory for gearbox, mounting kit and actuator bore selection."
        '
        'gbElsaTo
        '
        Me.gbElsaTo.Controls.Add(Me.txtFBOpen1)
        Me.gbElsaTo.Controls.Add(Me.cbDisplayTorque)
        Me.gbElsaTo.Controls.Add(Me.txtFBEndClose1)
        Me.gbElsaTo.Controls.Add(Me.txtFBRunClose1)
        Me.gbElsaTo.Controls.Add(Me.txtFBClose1)
        Me.gbElsaTo.Controls.Add(Me.cmbMtgBase)
        Me.gbElsaTo.Controls.Add(Me.txtFBEndOpen1)
        Me.gbElsaTo.Controls.Add(Me.LabMtgBase)
        Me.gbElsaTo.Controls.Add(Me.txtFBRunning1)
        Me.gbElsaTo.Controls.Add(Me.lbValveModel)
        Me.gbElsaTo.Controls.Add(Me.Label46)
        Me.gbElsaTo.Controls.Add(Me.TxtMedia)
        Me.gbElsaTo.Controls.Add(Me.txtFBOpen)
        Me.gbElsaTo.Controls.Add(Me.LabStemDia)
        Me.gbElsaTo.Controls.Add(Me.Label50)
        Me.gbElsaTo.Controls.Add(Me.LabMedia)
        Me.gbElsaTo.Controls.Add(Me.txtFBEndClose)
        Me.gbElsaTo.Controls.Add(Me.Label3)
        Me.gbElsaTo.Controls.Add(Me.Label55)
        Me.gbElsaTo.Controls.Add(Me.cmbTrStop)
        Me.gbElsaTo.Controls.Add(Me.Label9)
        Me.gbElsaTo.Controls.Add(Me.txtFBRunClose)
        Me.gbElsaTo.Controls.Add(Me.LabTrStop)
        Me.gbElsaTo.Controls.Add(Me.Label56)
        Me.gbElsaTo.Controls.Add(Me.cmbYokeBore)
        Me.gbElsaTo.Controls.Add(Me.txtFBClose)
        Me.gbElsaTo.Controls.Add(Me.LabYokeBore)
        Me.gbElsaTo.Controls.Add(Me.Label59)
        Me.gbElsaTo.Controls.Add(Me.Label15)
        Me.gbElsaTo.Controls.Add(Me.txtFBEndOpen)
        Me.gbElsaTo.Controls.Add(Me.LabSizeCode)
        Me.gbElsaTo.Controls.Add(Me.Label60)
        Me.gbElsaTo.Controls.Add(Me.txtFBRunning)
        Me.gbElsaTo.Controls.Add(Me.Label61)
        Me.gbElsaTo.Controls.Add(Me.Label62)
        Me.gbElsaTo.Location = New System.Drawing.Point(1155, 12)
        Me.gbElsaTo.Name = "gbElsaTo"
        Me.gbElsaTo.Size = New System.Drawing.Size(30, 40)
        Me.gbElsaTo.TabIndex = 455
        Me.gbElsaTo.TabStop = False
        Me.gbElsaTo.Visible = False
        '
        'txtFBOpen1
        '
        Me.txtFBOpen1.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBOpen1.Enabled = False
        Me.txtFBOpen1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBOpen1.Location = New System.Drawing.Point(166, 33)
        Me.txtFBOpen1.Name = "txtFBOpen1"
        Me.txtFBOpen1.Size = New System.Drawing.Size(60, 20)
        Me.txtFBOpen1.TabIndex = 179
        '
        'txtFBEndClose1
        '
        Me.txtFBEndClose1.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBEndClose1.Enabled = False
        Me.txtFBEndClose1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBEndClose1.Location = New System.Drawing.Point(166, 153)
        Me.txtFBEndClose1.Name = "txtFBEndClose1"
        Me.txtFBEndClose1.Size = New System.Drawing.Size(60, 20)
        Me.txtFBEndClose1.TabIndex = 184
        '
        'txtFBRunClose1
        '
        Me.txtFBRunClose1.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBRunClose1.Enabled = False
        Me.txtFBRunClose1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBRunClose1.Location = New System.Drawing.Point(166, 129)
        Me.txtFBRunClose1.Name = "txtFBRunClose1"
        Me.txtFBRunClose1.Size = New System.Drawing.Size(60, 20)
        Me.txtFBRunClose1.TabIndex = 183
        '
        'txtFBClose1
        '
        Me.txtFBClose1.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBClose1.Enabled = False
        Me.txtFBClose1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBClose1.Location = New System.Drawing.Point(166, 105)
        Me.txtFBClose1.Name = "txtFBClose1"
        Me.txtFBClose1.Size = New System.Drawing.Size(60, 20)
        Me.txtFBClose1.TabIndex = 182
        '
        'txtFBEndOpen1
        '
        Me.txtFBEndOpen1.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBEndOpen1.Enabled = False
        Me.txtFBEndOpen1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBEndOpen1.Location = New System.Drawing.Point(166, 81)
        Me.txtFBEndOpen1.Name = "txtFBEndOpen1"
        Me.txtFBEndOpen1.Size = New System.Drawing.Size(60, 20)
        Me.txtFBEndOpen1.TabIndex = 181
        '
        'txtFBRunning1
        '
        Me.txtFBRunning1.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBRunning1.Enabled = False
        Me.txtFBRunning1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBRunning1.Location = New System.Drawing.Point(166, 57)
        Me.txtFBRunning1.Name = "txtFBRunning1"
        Me.txtFBRunning1.Size = New System.Drawing.Size(60, 20)
        Me.txtFBRunning1.TabIndex = 180
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label46.Location = New System.Drawing.Point(6, 169)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(51, 14)
        Me.Label46.TabIndex = 178
        Me.Label46.Text = "(Seating)"
        '
        'txtFBOpen
        '
        Me.txtFBOpen.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBOpen.Enabled = False
        Me.txtFBOpen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBOpen.Location = New System.Drawing.Point(91, 33)
        Me.txtFBOpen.Name = "txtFBOpen"
        Me.txtFBOpen.Size = New System.Drawing.Size(60, 20)
        Me.txtFBOpen.TabIndex = 97
        '
        'Label50
        '
        Me.Label50.Location = New System.Drawing.Point(6, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(83, 14)
        Me.Label50.TabIndex = 177
        Me.Label50.Text = "Valve Torques"
        '
        'txtFBEndClose
        '
        Me.txtFBEndClose.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBEndClose.Enabled = False
        Me.txtFBEndClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBEndClose.Location = New System.Drawing.Point(91, 153)
        Me.txtFBEndClose.Name = "txtFBEndClose"
        Me.txtFBEndClose.Size = New System.Drawing.Size(60, 20)
        Me.txtFBEndClose.TabIndex = 102
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label55.Location = New System.Drawing.Point(6, 153)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(73, 14)
        Me.Label55.TabIndex = 108
        Me.Label55.Text = "End to Close :"
        '
        'txtFBRunClose
        '
        Me.txtFBRunClose.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBRunClose.Enabled = False
        Me.txtFBRunClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBRunClose.Location = New System.Drawing.Point(91, 129)
        Me.txtFBRunClose.Name = "txtFBRunClose"
        Me.txtFBRunClose.Size = New System.Drawing.Size(60, 20)
        Me.txtFBRunClose.TabIndex = 101
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label56.Location = New System.Drawing.Point(6, 132)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(74, 14)
        Me.Label56.TabIndex = 107
        Me.Label56.Text = "Run to Close :"
        '
        'txtFBClose
        '
        Me.txtFBClose.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBClose.Enabled = False
        Me.txtFBClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBClose.Location = New System.Drawing.Point(91, 105)
        Me.txtFBClose.Name = "txtFBClose"
        Me.txtFBClose.Size = New System.Drawing.Size(60, 20)
        Me.txtFBClose.TabIndex = 100
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label59.Location = New System.Drawing.Point(6, 107)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(83, 14)
        Me.Label59.TabIndex = 106
        Me.Label59.Text = "Break to Close :"
        '
        'txtFBEndOpen
        '
        Me.txtFBEndOpen.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBEndOpen.Enabled = False
        Me.txtFBEndOpen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBEndOpen.Location = New System.Drawing.Point(91, 81)
        Me.txtFBEndOpen.Name = "txtFBEndOpen"
        Me.txtFBEndOpen.Size = New System.Drawing.Size(60, 20)
        Me.txtFBEndOpen.TabIndex = 99
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label60.Location = New System.Drawing.Point(6, 84)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(72, 14)
        Me.Label60.TabIndex = 105
        Me.Label60.Text = "End to Open :"
        '
        'txtFBRunning
        '
        Me.txtFBRunning.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBRunning.Enabled = False
        Me.txtFBRunning.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBRunning.Location = New System.Drawing.Point(91, 57)
        Me.txtFBRunning.Name = "txtFBRunning"
        Me.txtFBRunning.Size = New System.Drawing.Size(60, 20)
        Me.txtFBRunning.TabIndex = 98
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label61.Location = New System.Drawing.Point(6, 60)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(52, 14)
        Me.Label61.TabIndex = 104
        Me.Label61.Text = "Running :"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label62.Location = New System.Drawing.Point(6, 35)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(82, 14)
        Me.Label62.TabIndex = 103
        Me.Label62.Text = "Break to Open :"
        '
        'frmConfigurator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1136, 664)
        Me.Controls.Add(Me.gbElsaTo)
        Me.Controls.Add(Me.LabNote)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmConfigurator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " S92/93/98 Actuator Sizing Tool  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.grbActuatorTorque.ResumeLayout(False)
        Me.grbActuatorTorque.PerformLayout()
        Me.gbxValveTorque2.ResumeLayout(False)
        Me.gbxValveTorque2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.gbValveInfo.ResumeLayout(False)
        Me.gbValveInfo.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gb_Kit.ResumeLayout(False)
        Me.gb_Kit.PerformLayout()
        Me.gbAllowSize.ResumeLayout(False)
        Me.gbAllowSize.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.gbElsaTo.ResumeLayout(False)
        Me.gbElsaTo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
