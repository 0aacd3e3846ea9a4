Partial Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.gbValveInfo = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.txtStemDia = New System.Windows.Forms.TextBox()
        Me.rbStemMetric = New System.Windows.Forms.RadioButton()
        Me.rbStemInch = New System.Windows.Forms.RadioButton()
        Me.txtVMC = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TrqUnitVMCU = New System.Windows.Forms.Label()
        Me.txtMCUFactor = New System.Windows.Forms.TextBox()
        Me.lblMCUFactor = New System.Windows.Forms.Label()
        Me.txtFrqFactor = New System.Windows.Forms.TextBox()
        Me.lblFrqFactor = New System.Windows.Forms.Label()
        Me.txtAppFactor = New System.Windows.Forms.TextBox()
        Me.lblAppFactor = New System.Windows.Forms.Label()
        Me.CmbStemMat = New System.Windows.Forms.ComboBox()
        Me.LabMASTmsg2 = New System.Windows.Forms.Label()
        Me.LabStemMat = New System.Windows.Forms.Label()
        Me.LabMASTmsg = New System.Windows.Forms.Label()
        Me.TrqUnitV = New System.Windows.Forms.Label()
        Me.TUnitM = New System.Windows.Forms.Label()
        Me.cmbSFactor = New System.Windows.Forms.TextBox()
        Me.txtM = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.LabVtype = New System.Windows.Forms.Label()
        Me.cmbVtype = New System.Windows.Forms.ComboBox()
        Me.LabValTorque = New System.Windows.Forms.Label()
        Me.TxtValveTorque = New System.Windows.Forms.TextBox()
        Me.lblFactorTxt = New System.Windows.Forms.Label()
        Me.lbTid = New System.Windows.Forms.Label()
        Me.DPunit = New System.Windows.Forms.Label()
        Me.CmbDP = New System.Windows.Forms.ComboBox()
        Me.lbPressure = New System.Windows.Forms.Label()
        Me.chkUDOnly = New System.Windows.Forms.CheckBox()
        Me.lbSizeUnit = New System.Windows.Forms.Label()
        Me.cmbVSize = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbFilter2 = New System.Windows.Forms.ComboBox()
        Me.lbFilter2 = New System.Windows.Forms.Label()
        Me.cmbFilter1 = New System.Windows.Forms.ComboBox()
        Me.lbFilter1 = New System.Windows.Forms.Label()
        Me.cmbValveModel = New System.Windows.Forms.ComboBox()
        Me.lbValveModel = New System.Windows.Forms.Label()
        Me.cmbProductBrand = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblFormat = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.rbS98 = New System.Windows.Forms.RadioButton()
        Me.rbS92 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtFBOpen1 = New System.Windows.Forms.TextBox()
        Me.txtFBEndClose1 = New System.Windows.Forms.TextBox()
        Me.txtFBRunClose1 = New System.Windows.Forms.TextBox()
        Me.txtFBClose1 = New System.Windows.Forms.TextBox()
        Me.txtFBEndOpen1 = New System.Windows.Forms.TextBox()
        Me.txtFBRunning1 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtFBOpen = New System.Windows.Forms.TextBox()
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
        Me.Label50 = New System.Windows.Forms.Label()
        Me.gbS98 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.LabUnSeatingPr = New System.Windows.Forms.Label()
        Me.LabSeatingPr = New System.Windows.Forms.Label()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.rbNonPED = New System.Windows.Forms.RadioButton()
        Me.rbPED = New System.Windows.Forms.RadioButton()
        Me.gbAllowSize = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.LabSymYokeOnly = New System.Windows.Forms.Label()
        Me.GbSymYokeOnly = New System.Windows.Forms.GroupBox()
        Me.rbtnSymYokeOnly = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.LabSelectedModel = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LabMOP = New System.Windows.Forms.Label()
        Me.lblSupplyPressUnit = New System.Windows.Forms.Label()
        Me.txtSupplyPressure = New System.Windows.Forms.ComboBox()
        Me.gbxFSType = New System.Windows.Forms.GroupBox()
        Me.rbtnSR = New System.Windows.Forms.RadioButton()
        Me.rbtnDA = New System.Windows.Forms.RadioButton()
        Me.SelectAct = New System.Windows.Forms.Button()
        Me.gbxFailDirection = New System.Windows.Forms.GroupBox()
        Me.rbtnDualCyl = New System.Windows.Forms.RadioButton()
        Me.rbtnCounterClock = New System.Windows.Forms.RadioButton()
        Me.rbtnClock = New System.Windows.Forms.RadioButton()
        Me.rbtnSingleCyl = New System.Windows.Forms.RadioButton()
        Me.gbTorque = New System.Windows.Forms.GroupBox()
        Me.lblNote1 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnAutoSizeAct = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.cmbActuatorModel = New System.Windows.Forms.ComboBox()
        Me.rbtnFailSafeTnkDA = New System.Windows.Forms.RadioButton()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnShowSpec = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmbCustomer = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTagNo = New System.Windows.Forms.TextBox()
        Me.txtItemNo = New System.Windows.Forms.TextBox()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.txtRevision = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbProjectName = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnSOprtn = New System.Windows.Forms.Button()
        Me.btnFST = New System.Windows.Forms.Button()
        Me.btnCalcTrq = New System.Windows.Forms.Button()
        Me.gbxValveTorque2 = New System.Windows.Forms.GroupBox()
        Me.cmbValveDisplay = New System.Windows.Forms.ComboBox()
        Me.LabSeat = New System.Windows.Forms.Label()
        Me.txtBreakIn = New System.Windows.Forms.TextBox()
        Me.TUnit6 = New System.Windows.Forms.Label()
        Me.TUnit5 = New System.Windows.Forms.Label()
        Me.TUnit4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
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
        Me.ShowGraph = New System.Windows.Forms.Button()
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
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.gbActTorqueTable = New System.Windows.Forms.GroupBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.PictureBox = New System.Windows.Forms.PictureBox()
        Me.gbCompTorque = New System.Windows.Forms.GroupBox()
        Me.txtSeatingSA = New System.Windows.Forms.Label()
        Me.txtRunSA = New System.Windows.Forms.Label()
        Me.txtBreakSA = New System.Windows.Forms.Label()
        Me.txtSeatingSA1 = New System.Windows.Forms.Label()
        Me.txtRunSA1 = New System.Windows.Forms.Label()
        Me.txtBreakSA1 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.ST1 = New System.Windows.Forms.TextBox()
        Me.ST19 = New System.Windows.Forms.TextBox()
        Me.ST18 = New System.Windows.Forms.TextBox()
        Me.ST17 = New System.Windows.Forms.TextBox()
        Me.ST16 = New System.Windows.Forms.TextBox()
        Me.ST15 = New System.Windows.Forms.TextBox()
        Me.ST14 = New System.Windows.Forms.TextBox()
        Me.ST13 = New System.Windows.Forms.TextBox()
        Me.ST12 = New System.Windows.Forms.TextBox()
        Me.ST11 = New System.Windows.Forms.TextBox()
        Me.ST10 = New System.Windows.Forms.TextBox()
        Me.ST9 = New System.Windows.Forms.TextBox()
        Me.ST8 = New System.Windows.Forms.TextBox()
        Me.ST7 = New System.Windows.Forms.TextBox()
        Me.ST6 = New System.Windows.Forms.TextBox()
        Me.ST5 = New System.Windows.Forms.TextBox()
        Me.ST4 = New System.Windows.Forms.TextBox()
        Me.ST2 = New System.Windows.Forms.TextBox()
        Me.ST3 = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.PT1 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.PT19 = New System.Windows.Forms.TextBox()
        Me.PT18 = New System.Windows.Forms.TextBox()
        Me.PT17 = New System.Windows.Forms.TextBox()
        Me.PT16 = New System.Windows.Forms.TextBox()
        Me.PT15 = New System.Windows.Forms.TextBox()
        Me.PT14 = New System.Windows.Forms.TextBox()
        Me.PT13 = New System.Windows.Forms.TextBox()
        Me.PT12 = New System.Windows.Forms.TextBox()
        Me.PT11 = New System.Windows.Forms.TextBox()
        Me.PT10 = New System.Windows.Forms.TextBox()
        Me.PT9 = New System.Windows.Forms.TextBox()
        Me.PT8 = New System.Windows.Forms.TextBox()
        Me.PT7 = New System.Windows.Forms.TextBox()
        Me.PT6 = New System.Windows.Forms.TextBox()
        Me.PT5 = New System.Windows.Forms.TextBox()
        Me.PT4 = New System.Windows.Forms.TextBox()
        Me.PT2 = New System.Windows.Forms.TextBox()
        Me.PT3 = New System.Windows.Forms.TextBox()
        Me.ttValve = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmbS92AirSupply = New System.Windows.Forms.ComboBox()
        Me.cmbS92ActOrientation = New System.Windows.Forms.ComboBox()
        Me.cmbS92Override = New System.Windows.Forms.ComboBox()
        Me.gbS92 = New System.Windows.Forms.GroupBox()
        Me.rbS92InPlace = New System.Windows.Forms.RadioButton()
        Me.btS92DataSheet = New System.Windows.Forms.Button()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.btS92ActSelect = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.txtS92NoSpring = New System.Windows.Forms.TextBox()
        Me.txtS92ActSize = New System.Windows.Forms.TextBox()
        Me.txtS92ActModel = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.gbS92FailSafe = New System.Windows.Forms.GroupBox()
        Me.rbS92FO = New System.Windows.Forms.RadioButton()
        Me.rbS92FC = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblS92SupplyPressUnit = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.rbS92SpringRetrun = New System.Windows.Forms.RadioButton()
        Me.rbS92Double = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbS981 = New System.Windows.Forms.RadioButton()
        Me.rbS921 = New System.Windows.Forms.RadioButton()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.rbAllSizes = New System.Windows.Forms.RadioButton()
        Me.rb255 = New System.Windows.Forms.RadioButton()
        Me.rb210 = New System.Windows.Forms.RadioButton()
        Me.rb160 = New System.Windows.Forms.RadioButton()
        Me.rb128 = New System.Windows.Forms.RadioButton()
        Me.rb119 = New System.Windows.Forms.RadioButton()
        Me.rb93 = New System.Windows.Forms.RadioButton()
        Me.rb83 = New System.Windows.Forms.RadioButton()
        Me.rb63 = New System.Windows.Forms.RadioButton()
        Me.lblActSeries = New System.Windows.Forms.Label()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.rbAssembly = New System.Windows.Forms.RadioButton()
        Me.rbFixed = New System.Windows.Forms.RadioButton()
        Me.rbAdjustabile = New System.Windows.Forms.RadioButton()
        Me.rbHV = New System.Windows.Forms.RadioButton()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.txtYC63 = New System.Windows.Forms.TextBox()
        Me.txtYC60 = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtYC62 = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.txtMC = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtSCS60 = New System.Windows.Forms.TextBox()
        Me.txtSCS62 = New System.Windows.Forms.TextBox()
        Me.txtSCS63 = New System.Windows.Forms.TextBox()
        Me.txtSILR = New System.Windows.Forms.TextBox()
        Me.txtHC = New System.Windows.Forms.TextBox()
        Me.txtGPC = New System.Windows.Forms.TextBox()
        Me.txtSF = New System.Windows.Forms.TextBox()
        Me.txtOV = New System.Windows.Forms.TextBox()
        Me.txtBPN = New System.Windows.Forms.TextBox()
        Me.txtKit = New System.Windows.Forms.TextBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.btnGet = New System.Windows.Forms.Button()
        Me.cmbEC = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.rbYes = New System.Windows.Forms.RadioButton()
        Me.rbNo = New System.Windows.Forms.RadioButton()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.rbACDC = New System.Windows.Forms.RadioButton()
        Me.rbPNP = New System.Windows.Forms.RadioButton()
        Me.rbAS = New System.Windows.Forms.RadioButton()
        Me.rbDC = New System.Windows.Forms.RadioButton()
        Me.rbDCWM = New System.Windows.Forms.RadioButton()
        Me.rbIS = New System.Windows.Forms.RadioButton()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.rbImperial = New System.Windows.Forms.RadioButton()
        Me.rbMetric = New System.Windows.Forms.RadioButton()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.gbValveInfo.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbS98.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.gbAllowSize.SuspendLayout()
        Me.GbSymYokeOnly.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.gbxFSType.SuspendLayout()
        Me.gbxFailDirection.SuspendLayout()
        Me.gbTorque.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.gbxValveTorque2.SuspendLayout()
        Me.grbActuatorTorque.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.gbActTorqueTable.SuspendLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbCompTorque.SuspendLayout()
        Me.gbS92.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.gbS92FailSafe.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbValveInfo
        '
        Me.gbValveInfo.BackColor = System.Drawing.SystemColors.Control
        Me.gbValveInfo.Controls.Add(Me.GroupBox11)
        Me.gbValveInfo.Controls.Add(Me.txtVMC)
        Me.gbValveInfo.Controls.Add(Me.Label45)
        Me.gbValveInfo.Controls.Add(Me.TrqUnitVMCU)
        Me.gbValveInfo.Controls.Add(Me.txtMCUFactor)
        Me.gbValveInfo.Controls.Add(Me.lblMCUFactor)
        Me.gbValveInfo.Controls.Add(Me.txtFrqFactor)
        Me.gbValveInfo.Controls.Add(Me.lblFrqFactor)
        Me.gbValveInfo.Controls.Add(Me.txtAppFactor)
        Me.gbValveInfo.Controls.Add(Me.lblAppFactor)
        Me.gbValveInfo.Controls.Add(Me.CmbStemMat)
        Me.gbValveInfo.Controls.Add(Me.LabMASTmsg2)
        Me.gbValveInfo.Controls.Add(Me.LabStemMat)
        Me.gbValveInfo.Controls.Add(Me.LabMASTmsg)
        Me.gbValveInfo.Controls.Add(Me.TrqUnitV)
        Me.gbValveInfo.Controls.Add(Me.TUnitM)
        Me.gbValveInfo.Controls.Add(Me.cmbSFactor)
        Me.gbValveInfo.Controls.Add(Me.txtM)
        Me.gbValveInfo.Controls.Add(Me.Label17)
        Me.gbValveInfo.Controls.Add(Me.LabVtype)
        Me.gbValveInfo.Controls.Add(Me.cmbVtype)
        Me.gbValveInfo.Controls.Add(Me.LabValTorque)
        Me.gbValveInfo.Controls.Add(Me.TxtValveTorque)
        Me.gbValveInfo.Controls.Add(Me.lblFactorTxt)
        Me.gbValveInfo.Controls.Add(Me.lbTid)
        Me.gbValveInfo.Controls.Add(Me.DPunit)
        Me.gbValveInfo.Controls.Add(Me.CmbDP)
        Me.gbValveInfo.Controls.Add(Me.lbPressure)
        Me.gbValveInfo.Controls.Add(Me.chkUDOnly)
        Me.gbValveInfo.Controls.Add(Me.lbSizeUnit)
        Me.gbValveInfo.Controls.Add(Me.cmbVSize)
        Me.gbValveInfo.Controls.Add(Me.Label11)
        Me.gbValveInfo.Controls.Add(Me.cmbFilter2)
        Me.gbValveInfo.Controls.Add(Me.lbFilter2)
        Me.gbValveInfo.Controls.Add(Me.cmbFilter1)
        Me.gbValveInfo.Controls.Add(Me.lbFilter1)
        Me.gbValveInfo.Controls.Add(Me.cmbValveModel)
        Me.gbValveInfo.Controls.Add(Me.lbValveModel)
        Me.gbValveInfo.Controls.Add(Me.cmbProductBrand)
        Me.gbValveInfo.Controls.Add(Me.Label4)
        Me.gbValveInfo.Controls.Add(Me.lblFormat)
        Me.gbValveInfo.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gbValveInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbValveInfo.Location = New System.Drawing.Point(16, 7)
        Me.gbValveInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.gbValveInfo.Name = "gbValveInfo"
        Me.gbValveInfo.Padding = New System.Windows.Forms.Padding(4)
        Me.gbValveInfo.Size = New System.Drawing.Size(576, 347)
        Me.gbValveInfo.TabIndex = 159
        Me.gbValveInfo.TabStop = False
        Me.gbValveInfo.Text = "Valve Information"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.txtStemDia)
        Me.GroupBox11.Controls.Add(Me.rbStemMetric)
        Me.GroupBox11.Controls.Add(Me.rbStemInch)
        Me.GroupBox11.Location = New System.Drawing.Point(309, 277)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox11.Size = New System.Drawing.Size(259, 48)
        Me.GroupBox11.TabIndex = 237
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Stem Diameter"
        '
        'txtStemDia
        '
        Me.txtStemDia.BackColor = System.Drawing.SystemColors.Info
        Me.txtStemDia.Enabled = False
        Me.txtStemDia.Location = New System.Drawing.Point(167, 17)
        Me.txtStemDia.Margin = New System.Windows.Forms.Padding(4)
        Me.txtStemDia.Name = "txtStemDia"
        Me.txtStemDia.Size = New System.Drawing.Size(83, 23)
        Me.txtStemDia.TabIndex = 51
        '
        'rbStemMetric
        '
        Me.rbStemMetric.AutoSize = True
        Me.rbStemMetric.Location = New System.Drawing.Point(85, 20)
        Me.rbStemMetric.Margin = New System.Windows.Forms.Padding(4)
        Me.rbStemMetric.Name = "rbStemMetric"
        Me.rbStemMetric.Size = New System.Drawing.Size(67, 20)
        Me.rbStemMetric.TabIndex = 1
        Me.rbStemMetric.TabStop = True
        Me.rbStemMetric.Text = "Metric"
        Me.rbStemMetric.UseVisualStyleBackColor = True
        '
        'rbStemInch
        '
        Me.rbStemInch.AutoSize = True
        Me.rbStemInch.Location = New System.Drawing.Point(13, 17)
        Me.rbStemInch.Margin = New System.Windows.Forms.Padding(4)
        Me.rbStemInch.Name = "rbStemInch"
        Me.rbStemInch.Size = New System.Drawing.Size(55, 20)
        Me.rbStemInch.TabIndex = 0
        Me.rbStemInch.TabStop = True
        Me.rbStemInch.Text = "Inch"
        Me.rbStemInch.UseVisualStyleBackColor = True
        '
        'txtVMC
        '
        Me.txtVMC.Enabled = False
        Me.txtVMC.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtVMC.Location = New System.Drawing.Point(161, 214)
        Me.txtVMC.Margin = New System.Windows.Forms.Padding(4)
        Me.txtVMC.Name = "txtVMC"
        Me.txtVMC.Size = New System.Drawing.Size(68, 23)
        Me.txtVMC.TabIndex = 224
        '
        'Label45
        '
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label45.Location = New System.Drawing.Point(9, 218)
        Me.Label45.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(104, 17)
        Me.Label45.TabIndex = 223
        Me.Label45.Text = "VMC"
        '
        'TrqUnitVMCU
        '
        Me.TrqUnitVMCU.AutoSize = True
        Me.TrqUnitVMCU.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TrqUnitVMCU.Location = New System.Drawing.Point(439, 214)
        Me.TrqUnitVMCU.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TrqUnitVMCU.Name = "TrqUnitVMCU"
        Me.TrqUnitVMCU.Size = New System.Drawing.Size(39, 16)
        Me.TrqUnitVMCU.TabIndex = 236
        Me.TrqUnitVMCU.Text = "Lb in"
        '
        'txtMCUFactor
        '
        Me.txtMCUFactor.Enabled = False
        Me.txtMCUFactor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtMCUFactor.Location = New System.Drawing.Point(495, 209)
        Me.txtMCUFactor.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMCUFactor.Name = "txtMCUFactor"
        Me.txtMCUFactor.ReadOnly = True
        Me.txtMCUFactor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMCUFactor.Size = New System.Drawing.Size(72, 23)
        Me.txtMCUFactor.TabIndex = 235
        Me.txtMCUFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttValve.SetToolTip(Me.txtMCUFactor, "MCU, adder")
        Me.txtMCUFactor.Visible = False
        '
        'lblMCUFactor
        '
        Me.lblMCUFactor.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblMCUFactor.Location = New System.Drawing.Point(357, 213)
        Me.lblMCUFactor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblMCUFactor.Name = "lblMCUFactor"
        Me.lblMCUFactor.Size = New System.Drawing.Size(84, 25)
        Me.lblMCUFactor.TabIndex = 234
        Me.lblMCUFactor.Text = "MCU adder,"
        Me.lblMCUFactor.Visible = False
        '
        'txtFrqFactor
        '
        Me.txtFrqFactor.Enabled = False
        Me.txtFrqFactor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFrqFactor.Location = New System.Drawing.Point(495, 181)
        Me.txtFrqFactor.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFrqFactor.Name = "txtFrqFactor"
        Me.txtFrqFactor.ReadOnly = True
        Me.txtFrqFactor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFrqFactor.Size = New System.Drawing.Size(72, 23)
        Me.txtFrqFactor.TabIndex = 233
        Me.txtFrqFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttValve.SetToolTip(Me.txtFrqFactor, "Frequence Factor")
        Me.txtFrqFactor.Visible = False
        '
        'lblFrqFactor
        '
        Me.lblFrqFactor.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblFrqFactor.Location = New System.Drawing.Point(357, 182)
        Me.lblFrqFactor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFrqFactor.Name = "lblFrqFactor"
        Me.lblFrqFactor.Size = New System.Drawing.Size(129, 25)
        Me.lblFrqFactor.TabIndex = 232
        Me.lblFrqFactor.Text = "Frequence Factor"
        Me.lblFrqFactor.Visible = False
        '
        'txtAppFactor
        '
        Me.txtAppFactor.Enabled = False
        Me.txtAppFactor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtAppFactor.Location = New System.Drawing.Point(495, 153)
        Me.txtAppFactor.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAppFactor.Name = "txtAppFactor"
        Me.txtAppFactor.ReadOnly = True
        Me.txtAppFactor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAppFactor.Size = New System.Drawing.Size(72, 23)
        Me.txtAppFactor.TabIndex = 231
        Me.txtAppFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttValve.SetToolTip(Me.txtAppFactor, "Appliocation Factoru")
        Me.txtAppFactor.Visible = False
        '
        'lblAppFactor
        '
        Me.lblAppFactor.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblAppFactor.Location = New System.Drawing.Point(357, 156)
        Me.lblAppFactor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAppFactor.Name = "lblAppFactor"
        Me.lblAppFactor.Size = New System.Drawing.Size(129, 25)
        Me.lblAppFactor.TabIndex = 230
        Me.lblAppFactor.Text = "Application Factor"
        Me.lblAppFactor.Visible = False
        '
        'CmbStemMat
        '
        Me.CmbStemMat.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.CmbStemMat.FormattingEnabled = True
        Me.CmbStemMat.Items.AddRange(New Object() {"30", "35", "40", "45", "50", "55", "60", "65", "70", "75", "80", "85", "90", "100"})
        Me.CmbStemMat.Location = New System.Drawing.Point(161, 244)
        Me.CmbStemMat.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbStemMat.Name = "CmbStemMat"
        Me.CmbStemMat.Size = New System.Drawing.Size(315, 24)
        Me.CmbStemMat.TabIndex = 229
        Me.ttValve.SetToolTip(Me.CmbStemMat, "Select Stem Material or Enter new Stem Material")
        '
        'LabMASTmsg2
        '
        Me.LabMASTmsg2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabMASTmsg2.Location = New System.Drawing.Point(29, 298)
        Me.LabMASTmsg2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabMASTmsg2.Name = "LabMASTmsg2"
        Me.LabMASTmsg2.Size = New System.Drawing.Size(89, 17)
        Me.LabMASTmsg2.TabIndex = 226
        Me.LabMASTmsg2.Text = "(if known)"
        '
        'LabStemMat
        '
        Me.LabStemMat.AutoSize = True
        Me.LabStemMat.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabStemMat.Location = New System.Drawing.Point(12, 249)
        Me.LabStemMat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabStemMat.Name = "LabStemMat"
        Me.LabStemMat.Size = New System.Drawing.Size(94, 16)
        Me.LabStemMat.TabIndex = 224
        Me.LabStemMat.Text = "Stem Material"
        '
        'LabMASTmsg
        '
        Me.LabMASTmsg.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabMASTmsg.Location = New System.Drawing.Point(12, 279)
        Me.LabMASTmsg.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabMASTmsg.Name = "LabMASTmsg"
        Me.LabMASTmsg.Size = New System.Drawing.Size(133, 17)
        Me.LabMASTmsg.TabIndex = 222
        Me.LabMASTmsg.Text = "Enter MAST Value"
        '
        'TrqUnitV
        '
        Me.TrqUnitV.AutoSize = True
        Me.TrqUnitV.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TrqUnitV.Location = New System.Drawing.Point(451, 81)
        Me.TrqUnitV.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TrqUnitV.Name = "TrqUnitV"
        Me.TrqUnitV.Size = New System.Drawing.Size(39, 16)
        Me.TrqUnitV.TabIndex = 216
        Me.TrqUnitV.Text = "Lb in"
        '
        'TUnitM
        '
        Me.TUnitM.AutoSize = True
        Me.TUnitM.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitM.Location = New System.Drawing.Point(236, 279)
        Me.TUnitM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnitM.Name = "TUnitM"
        Me.TUnitM.Size = New System.Drawing.Size(39, 16)
        Me.TUnitM.TabIndex = 221
        Me.TUnitM.Text = "Tunit"
        '
        'cmbSFactor
        '
        Me.cmbSFactor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmbSFactor.Location = New System.Drawing.Point(492, 106)
        Me.cmbSFactor.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbSFactor.Name = "cmbSFactor"
        Me.cmbSFactor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmbSFactor.Size = New System.Drawing.Size(72, 23)
        Me.cmbSFactor.TabIndex = 215
        Me.cmbSFactor.Text = "1.00"
        Me.cmbSFactor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttValve.SetToolTip(Me.cmbSFactor, "Enter Minimum Required Safaty Factor ")
        '
        'txtM
        '
        Me.txtM.BackColor = System.Drawing.SystemColors.Info
        Me.txtM.Enabled = False
        Me.txtM.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtM.Location = New System.Drawing.Point(160, 277)
        Me.txtM.Margin = New System.Windows.Forms.Padding(4)
        Me.txtM.Name = "txtM"
        Me.txtM.Size = New System.Drawing.Size(67, 23)
        Me.txtM.TabIndex = 220
        Me.ttValve.SetToolTip(Me.txtM, "Enter Maximum Allowable Stem Torque")
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(125, 150)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 17)
        Me.Label17.TabIndex = 214
        Me.Label17.Text = ")"
        '
        'LabVtype
        '
        Me.LabVtype.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabVtype.Location = New System.Drawing.Point(357, 49)
        Me.LabVtype.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabVtype.Name = "LabVtype"
        Me.LabVtype.Size = New System.Drawing.Size(84, 17)
        Me.LabVtype.TabIndex = 213
        Me.LabVtype.Text = "Valve Type"
        '
        'cmbVtype
        '
        Me.cmbVtype.BackColor = System.Drawing.SystemColors.Info
        Me.cmbVtype.CausesValidation = False
        Me.cmbVtype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVtype.Enabled = False
        Me.cmbVtype.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbVtype.ItemHeight = 16
        Me.cmbVtype.Location = New System.Drawing.Point(455, 49)
        Me.cmbVtype.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbVtype.MaxDropDownItems = 15
        Me.cmbVtype.Name = "cmbVtype"
        Me.cmbVtype.Size = New System.Drawing.Size(112, 24)
        Me.cmbVtype.TabIndex = 212
        Me.ttValve.SetToolTip(Me.cmbVtype, "Select Valve Type")
        '
        'LabValTorque
        '
        Me.LabValTorque.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabValTorque.Location = New System.Drawing.Point(357, 81)
        Me.LabValTorque.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabValTorque.Name = "LabValTorque"
        Me.LabValTorque.Size = New System.Drawing.Size(97, 20)
        Me.LabValTorque.TabIndex = 211
        Me.LabValTorque.Text = "Valve Torque"
        '
        'TxtValveTorque
        '
        Me.TxtValveTorque.BackColor = System.Drawing.SystemColors.Info
        Me.TxtValveTorque.Enabled = False
        Me.TxtValveTorque.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TxtValveTorque.Location = New System.Drawing.Point(492, 81)
        Me.TxtValveTorque.Margin = New System.Windows.Forms.Padding(4)
        Me.TxtValveTorque.Name = "TxtValveTorque"
        Me.TxtValveTorque.Size = New System.Drawing.Size(72, 23)
        Me.TxtValveTorque.TabIndex = 210
        Me.TxtValveTorque.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ttValve.SetToolTip(Me.TxtValveTorque, "Valve Torque")
        '
        'lblFactorTxt
        '
        Me.lblFactorTxt.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblFactorTxt.Location = New System.Drawing.Point(357, 106)
        Me.lblFactorTxt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFactorTxt.Name = "lblFactorTxt"
        Me.lblFactorTxt.Size = New System.Drawing.Size(147, 25)
        Me.lblFactorTxt.TabIndex = 209
        Me.lblFactorTxt.Text = "Reqd Safety Factor"
        '
        'lbTid
        '
        Me.lbTid.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbTid.Location = New System.Drawing.Point(523, 15)
        Me.lbTid.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbTid.Name = "lbTid"
        Me.lbTid.Size = New System.Drawing.Size(43, 22)
        Me.lbTid.TabIndex = 206
        Me.lbTid.Text = "lbTid"
        Me.lbTid.Visible = False
        '
        'DPunit
        '
        Me.DPunit.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.DPunit.Location = New System.Drawing.Point(272, 181)
        Me.DPunit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.DPunit.Name = "DPunit"
        Me.DPunit.Size = New System.Drawing.Size(59, 23)
        Me.DPunit.TabIndex = 202
        Me.DPunit.Text = "DPunit"
        '
        'CmbDP
        '
        Me.CmbDP.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.CmbDP.FormattingEnabled = True
        Me.CmbDP.Location = New System.Drawing.Point(161, 177)
        Me.CmbDP.Margin = New System.Windows.Forms.Padding(4)
        Me.CmbDP.Name = "CmbDP"
        Me.CmbDP.Size = New System.Drawing.Size(92, 24)
        Me.CmbDP.TabIndex = 200
        Me.ttValve.SetToolTip(Me.CmbDP, "Select Differential Pressure")
        '
        'lbPressure
        '
        Me.lbPressure.AutoSize = True
        Me.lbPressure.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbPressure.Location = New System.Drawing.Point(8, 182)
        Me.lbPressure.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbPressure.Name = "lbPressure"
        Me.lbPressure.Size = New System.Drawing.Size(137, 16)
        Me.lbPressure.TabIndex = 201
        Me.lbPressure.Text = "Differential Pressure"
        '
        'chkUDOnly
        '
        Me.chkUDOnly.AutoSize = True
        Me.chkUDOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUDOnly.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chkUDOnly.Location = New System.Drawing.Point(357, 25)
        Me.chkUDOnly.Margin = New System.Windows.Forms.Padding(4)
        Me.chkUDOnly.Name = "chkUDOnly"
        Me.chkUDOnly.Size = New System.Drawing.Size(126, 20)
        Me.chkUDOnly.TabIndex = 181
        Me.chkUDOnly.Text = "User Defined "
        Me.ttValve.SetToolTip(Me.chkUDOnly, "Check  User Define to entered custome toqure values")
        Me.chkUDOnly.UseVisualStyleBackColor = True
        '
        'lbSizeUnit
        '
        Me.lbSizeUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lbSizeUnit.Location = New System.Drawing.Point(95, 151)
        Me.lbSizeUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbSizeUnit.Name = "lbSizeUnit"
        Me.lbSizeUnit.Size = New System.Drawing.Size(44, 23)
        Me.lbSizeUnit.TabIndex = 178
        Me.lbSizeUnit.Text = "Sunit"
        '
        'cmbVSize
        '
        Me.cmbVSize.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVSize.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbVSize.FormattingEnabled = True
        Me.cmbVSize.Location = New System.Drawing.Point(160, 148)
        Me.cmbVSize.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbVSize.Name = "cmbVSize"
        Me.cmbVSize.Size = New System.Drawing.Size(93, 24)
        Me.cmbVSize.TabIndex = 12
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label11.Location = New System.Drawing.Point(8, 150)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 16)
        Me.Label11.TabIndex = 10
        Me.Label11.Text = "Valve Size ("
        '
        'cmbFilter2
        '
        Me.cmbFilter2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbFilter2.FormattingEnabled = True
        Me.cmbFilter2.Location = New System.Drawing.Point(160, 117)
        Me.cmbFilter2.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFilter2.Name = "cmbFilter2"
        Me.cmbFilter2.Size = New System.Drawing.Size(188, 24)
        Me.cmbFilter2.TabIndex = 11
        '
        'lbFilter2
        '
        Me.lbFilter2.AutoSize = True
        Me.lbFilter2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbFilter2.Location = New System.Drawing.Point(8, 119)
        Me.lbFilter2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbFilter2.Name = "lbFilter2"
        Me.lbFilter2.Size = New System.Drawing.Size(56, 16)
        Me.lbFilter2.TabIndex = 8
        Me.lbFilter2.Text = "Filter2 :"
        '
        'cmbFilter1
        '
        Me.cmbFilter1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFilter1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbFilter1.FormattingEnabled = True
        Me.cmbFilter1.Location = New System.Drawing.Point(160, 86)
        Me.cmbFilter1.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbFilter1.Name = "cmbFilter1"
        Me.cmbFilter1.Size = New System.Drawing.Size(188, 24)
        Me.cmbFilter1.TabIndex = 10
        '
        'lbFilter1
        '
        Me.lbFilter1.AutoSize = True
        Me.lbFilter1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbFilter1.Location = New System.Drawing.Point(8, 90)
        Me.lbFilter1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbFilter1.Name = "lbFilter1"
        Me.lbFilter1.Size = New System.Drawing.Size(56, 16)
        Me.lbFilter1.TabIndex = 6
        Me.lbFilter1.Text = "Filter1 :"
        '
        'cmbValveModel
        '
        Me.cmbValveModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbValveModel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbValveModel.FormattingEnabled = True
        Me.cmbValveModel.Location = New System.Drawing.Point(160, 55)
        Me.cmbValveModel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbValveModel.Name = "cmbValveModel"
        Me.cmbValveModel.Size = New System.Drawing.Size(188, 24)
        Me.cmbValveModel.TabIndex = 9
        Me.ttValve.SetToolTip(Me.cmbValveModel, "Select Valve Series")
        '
        'lbValveModel
        '
        Me.lbValveModel.AutoSize = True
        Me.lbValveModel.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbValveModel.Location = New System.Drawing.Point(8, 59)
        Me.lbValveModel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbValveModel.Name = "lbValveModel"
        Me.lbValveModel.Size = New System.Drawing.Size(102, 16)
        Me.lbValveModel.TabIndex = 4
        Me.lbValveModel.Text = "Valve Series   :"
        '
        'cmbProductBrand
        '
        Me.cmbProductBrand.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProductBrand.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbProductBrand.FormattingEnabled = True
        Me.cmbProductBrand.ItemHeight = 16
        Me.cmbProductBrand.Location = New System.Drawing.Point(160, 26)
        Me.cmbProductBrand.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbProductBrand.MaxDropDownItems = 15
        Me.cmbProductBrand.Name = "cmbProductBrand"
        Me.cmbProductBrand.Size = New System.Drawing.Size(188, 24)
        Me.cmbProductBrand.TabIndex = 3
        Me.ttValve.SetToolTip(Me.cmbProductBrand, "Select Product Brand")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(9, 31)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(107, 16)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Product Brand :"
        '
        'lblFormat
        '
        Me.lblFormat.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormat.Location = New System.Drawing.Point(452, 129)
        Me.lblFormat.Name = "lblFormat"
        Me.lblFormat.Size = New System.Drawing.Size(117, 23)
        Me.lblFormat.TabIndex = 455
        Me.lblFormat.Text = "(Example:1  25)"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.rbS98)
        Me.GroupBox8.Controls.Add(Me.rbS92)
        Me.GroupBox8.Controls.Add(Me.GroupBox1)
        Me.GroupBox8.Location = New System.Drawing.Point(384, 12)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(257, 76)
        Me.GroupBox8.TabIndex = 239
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Actuator Series"
        '
        'rbS98
        '
        Me.rbS98.AutoSize = True
        Me.rbS98.Location = New System.Drawing.Point(8, 48)
        Me.rbS98.Margin = New System.Windows.Forms.Padding(4)
        Me.rbS98.Name = "rbS98"
        Me.rbS98.Size = New System.Drawing.Size(201, 20)
        Me.rbS98.TabIndex = 1
        Me.rbS98.TabStop = True
        Me.rbS98.Text = "S98 - Scotch Yoke Actuator"
        Me.rbS98.UseVisualStyleBackColor = True
        '
        'rbS92
        '
        Me.rbS92.AutoSize = True
        Me.rbS92.Location = New System.Drawing.Point(8, 22)
        Me.rbS92.Margin = New System.Windows.Forms.Padding(4)
        Me.rbS92.Name = "rbS92"
        Me.rbS92.Size = New System.Drawing.Size(231, 20)
        Me.rbS92.TabIndex = 0
        Me.rbS92.TabStop = True
        Me.rbS92.Text = "S92/93 - Rack && Pinion Actuator"
        Me.rbS92.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtFBOpen1)
        Me.GroupBox1.Controls.Add(Me.txtFBEndClose1)
        Me.GroupBox1.Controls.Add(Me.txtFBRunClose1)
        Me.GroupBox1.Controls.Add(Me.txtFBClose1)
        Me.GroupBox1.Controls.Add(Me.txtFBEndOpen1)
        Me.GroupBox1.Controls.Add(Me.txtFBRunning1)
        Me.GroupBox1.Controls.Add(Me.Label46)
        Me.GroupBox1.Controls.Add(Me.txtFBOpen)
        Me.GroupBox1.Controls.Add(Me.txtFBEndClose)
        Me.GroupBox1.Controls.Add(Me.Label55)
        Me.GroupBox1.Controls.Add(Me.txtFBRunClose)
        Me.GroupBox1.Controls.Add(Me.Label56)
        Me.GroupBox1.Controls.Add(Me.txtFBClose)
        Me.GroupBox1.Controls.Add(Me.Label59)
        Me.GroupBox1.Controls.Add(Me.txtFBEndOpen)
        Me.GroupBox1.Controls.Add(Me.Label60)
        Me.GroupBox1.Controls.Add(Me.txtFBRunning)
        Me.GroupBox1.Controls.Add(Me.Label61)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.Label50)
        Me.GroupBox1.Location = New System.Drawing.Point(236, 2)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(13, 21)
        Me.GroupBox1.TabIndex = 454
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Visible = False
        '
        'txtFBOpen1
        '
        Me.txtFBOpen1.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBOpen1.Enabled = False
        Me.txtFBOpen1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBOpen1.Location = New System.Drawing.Point(221, 41)
        Me.txtFBOpen1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFBOpen1.Name = "txtFBOpen1"
        Me.txtFBOpen1.Size = New System.Drawing.Size(79, 23)
        Me.txtFBOpen1.TabIndex = 179
        Me.ttValve.SetToolTip(Me.txtFBOpen1, "Break to Open")
        '
        'txtFBEndClose1
        '
        Me.txtFBEndClose1.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBEndClose1.Enabled = False
        Me.txtFBEndClose1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBEndClose1.Location = New System.Drawing.Point(221, 188)
        Me.txtFBEndClose1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFBEndClose1.Name = "txtFBEndClose1"
        Me.txtFBEndClose1.Size = New System.Drawing.Size(79, 23)
        Me.txtFBEndClose1.TabIndex = 184
        Me.ttValve.SetToolTip(Me.txtFBEndClose1, "End to Close")
        '
        'txtFBRunClose1
        '
        Me.txtFBRunClose1.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBRunClose1.Enabled = False
        Me.txtFBRunClose1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBRunClose1.Location = New System.Drawing.Point(221, 159)
        Me.txtFBRunClose1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFBRunClose1.Name = "txtFBRunClose1"
        Me.txtFBRunClose1.Size = New System.Drawing.Size(79, 23)
        Me.txtFBRunClose1.TabIndex = 183
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
    End Sub
End Class
