<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserData
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgvUserData = New System.Windows.Forms.DataGridView()
        Me.ActSizeID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CreatedDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SeriesType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValveType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UserDefine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ProdBrand = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValveSeries = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Filter1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Filter2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ValveSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UnitMeasurement = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DifferentialPressure = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.VMC = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ReqSF = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SteamMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActuatorType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.FailSafeCondition = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SymmetricYoke = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MOP = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActuatorModel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NoSpring = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActOrientation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ManualOverride = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BreaktoOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Running = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndtoOpen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BreaktoClose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RuntoClose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EndtoClose = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PneumaticStart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActSF1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PneumaticMin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActSF2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PneumaticEnd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActSF3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SpringStart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActSF4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SpringMin = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActSF5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SpringEnd = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActSF6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BoreSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ActuatorSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CylSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SpringSize = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BaseCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Action = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MountingYoke = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ports = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StandardOption = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DesignCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Material = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TempTrim = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Coating = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Orientation = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.StemDiameter = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MountingFlange = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MountingKit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Part = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvUserData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Panel1Collapsed = True
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvUserData)
        Me.SplitContainer1.Size = New System.Drawing.Size(1106, 430)
        Me.SplitContainer1.SplitterDistance = 171
        Me.SplitContainer1.TabIndex = 0
        '
        'dgvUserData
        '
        Me.dgvUserData.AllowUserToAddRows = False
        Me.dgvUserData.AllowUserToDeleteRows = False
        Me.dgvUserData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUserData.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ActSizeID, Me.CreatedDate, Me.SeriesType, Me.ValveType, Me.UserDefine, Me.ProdBrand, Me.ValveSeries, Me.Filter1, Me.Filter2, Me.ValveSize, Me.UnitMeasurement, Me.DifferentialPressure, Me.VMC, Me.ReqSF, Me.SteamMaterial, Me.ActuatorType, Me.FailSafeCondition, Me.SymmetricYoke, Me.MOP, Me.ActuatorModel, Me.NoSpring, Me.ActOrientation, Me.ManualOverride, Me.BreaktoOpen, Me.Running, Me.EndtoOpen, Me.BreaktoClose, Me.RuntoClose, Me.EndtoClose, Me.PneumaticStart, Me.ActSF1, Me.PneumaticMin, Me.ActSF2, Me.PneumaticEnd, Me.ActSF3, Me.SpringStart, Me.ActSF4, Me.SpringMin, Me.ActSF5, Me.SpringEnd, Me.ActSF6, Me.BoreSize, Me.ActuatorSize, Me.CylSize, Me.SpringSize, Me.BaseCode, Me.Action, Me.MountingYoke, Me.Ports, Me.StandardOption, Me.DesignCode, Me.Material, Me.TempTrim, Me.Coating, Me.Orientation, Me.StemDiameter, Me.MountingFlange, Me.MountingKit, Me.Part})
        Me.dgvUserData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvUserData.Location = New System.Drawing.Point(0, 0)
        Me.dgvUserData.Name = "dgvUserData"
        Me.dgvUserData.ReadOnly = True
        Me.dgvUserData.RowHeadersWidth = 5
        Me.dgvUserData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUserData.Size = New System.Drawing.Size(1106, 430)
        Me.dgvUserData.TabIndex = 0
        '
        'ActSizeID
        '
        Me.ActSizeID.DataPropertyName = "ActSizeID"
        Me.ActSizeID.HeaderText = "ActSizeId"
        Me.ActSizeID.Name = "ActSizeID"
        Me.ActSizeID.ReadOnly = True
        Me.ActSizeID.Visible = False
        '
        'CreatedDate
        '
        Me.CreatedDate.DataPropertyName = "CreatedDate"
        Me.CreatedDate.HeaderText = "Created Date"
        Me.CreatedDate.Name = "CreatedDate"
        Me.CreatedDate.ReadOnly = True
        '
        'SeriesType
        '
        Me.SeriesType.DataPropertyName = "SeriesType"
        Me.SeriesType.HeaderText = "Series Type"
        Me.SeriesType.Name = "SeriesType"
        Me.SeriesType.ReadOnly = True
        Me.SeriesType.Width = 50
        '
        'ValveType
        '
        Me.ValveType.DataPropertyName = "ValveType"
        Me.ValveType.HeaderText = "Valve Type"
        Me.ValveType.Name = "ValveType"
        Me.ValveType.ReadOnly = True
        Me.ValveType.Width = 60
        '
        'UserDefine
        '
        Me.UserDefine.DataPropertyName = "UserDefine"
        Me.UserDefine.HeaderText = "User Define"
        Me.UserDefine.Name = "UserDefine"
        Me.UserDefine.ReadOnly = True
        Me.UserDefine.Width = 50
        '
        'ProdBrand
        '
        Me.ProdBrand.DataPropertyName = "ProductBrand"
        Me.ProdBrand.HeaderText = "Brand"
        Me.ProdBrand.Name = "ProdBrand"
        Me.ProdBrand.ReadOnly = True
        Me.ProdBrand.Width = 40
        '
        'ValveSeries
        '
        Me.ValveSeries.DataPropertyName = "ValveSeries"
        Me.ValveSeries.HeaderText = "Valve Series"
        Me.ValveSeries.Name = "ValveSeries"
        Me.ValveSeries.ReadOnly = True
        Me.ValveSeries.Width = 50
        '
        'Filter1
        '
        Me.Filter1.DataPropertyName = "Filter1"
        Me.Filter1.HeaderText = "Filter1"
        Me.Filter1.Name = "Filter1"
        Me.Filter1.ReadOnly = True
        '
        'Filter2
        '
        Me.Filter2.DataPropertyName = "Filter2"
        Me.Filter2.HeaderText = "Filter 2"
        Me.Filter2.Name = "Filter2"
        Me.Filter2.ReadOnly = True
        '
        'ValveSize
        '
        Me.ValveSize.DataPropertyName = "ValveSize"
        Me.ValveSize.HeaderText = "Valve Size"
        Me.ValveSize.Name = "ValveSize"
        Me.ValveSize.ReadOnly = True
        Me.ValveSize.Width = 40
        '
        'UnitMeasurement
        '
        Me.UnitMeasurement.DataPropertyName = "UnitMeasurement"
        Me.UnitMeasurement.HeaderText = "Unit"
        Me.UnitMeasurement.Name = "UnitMeasurement"
        Me.UnitMeasurement.ReadOnly = True
        Me.UnitMeasurement.Width = 30
        '
        'DifferentialPressure
        '
        Me.DifferentialPressure.DataPropertyName = "DifferentialPressure"
        Me.DifferentialPressure.HeaderText = "Diff. Pressure"
        Me.DifferentialPressure.Name = "DifferentialPressure"
        Me.DifferentialPressure.ReadOnly = True
        Me.DifferentialPressure.Width = 40
        '
        'VMC
        '
        Me.VMC.DataPropertyName = "VMC"
        Me.VMC.HeaderText = "VMC"
        Me.VMC.Name = "VMC"
        Me.VMC.ReadOnly = True
        Me.VMC.Width = 35
        '
        'ReqSF
        '
        Me.ReqSF.DataPropertyName = "ReqSF"
        Me.ReqSF.HeaderText = "Req SF"
        Me.ReqSF.Name = "ReqSF"
        Me.ReqSF.ReadOnly = True
        Me.ReqSF.Width = 40
        '
        'SteamMaterial
        '
        Me.SteamMaterial.DataPropertyName = "SteamMaterial"
        Me.SteamMaterial.HeaderText = "Steam Material"
        Me.SteamMaterial.Name = "SteamMaterial"
        Me.SteamMaterial.ReadOnly = True
        '
        'ActuatorType
        '
        Me.ActuatorType.DataPropertyName = "ActuatorType"
        Me.ActuatorType.HeaderText = "Act Type"
        Me.ActuatorType.Name = "ActuatorType"
        Me.ActuatorType.ReadOnly = True
        Me.ActuatorType.Width = 80
        '
        'FailSafeCondition
        '
        Me.FailSafeCondition.DataPropertyName = "FailSafeCondition"
        Me.FailSafeCondition.HeaderText = "Fail Safe Condition"
        Me.FailSafeCondition.Name = "FailSafeCondition"
        Me.FailSafeCondition.ReadOnly = True
        Me.FailSafeCondition.Width = 60
        '
        'SymmetricYoke
        '
        Me.SymmetricYoke.DataPropertyName = "SymmetricYoke"
        Me.SymmetricYoke.HeaderText = "Sym Yoke "
        Me.SymmetricYoke.Name = "SymmetricYoke"
        Me.SymmetricYoke.ReadOnly = True
        Me.SymmetricYoke.Width = 50
        '
        'MOP
        '
        Me.MOP.DataPropertyName = "MOP"
        Me.MOP.HeaderText = "MOP"
        Me.MOP.Name = "MOP"
        Me.MOP.ReadOnly = True
        Me.MOP.Width = 50
        '
        'ActuatorModel
        '
        Me.ActuatorModel.DataPropertyName = "ActuatorModel"
        Me.ActuatorModel.HeaderText = "Actuator Model"
        Me.ActuatorModel.Name = "ActuatorModel"
        Me.ActuatorModel.ReadOnly = True
        '
        'NoSpring
        '
        Me.NoSpring.DataPropertyName = "NoSpring"
        Me.NoSpring.HeaderText = "No. of Spring"
        Me.NoSpring.Name = "NoSpring"
        Me.NoSpring.ReadOnly = True
        Me.NoSpring.Visible = False
        Me.NoSpring.Width = 40
        '
        'ActOrientation
        '
        Me.ActOrientation.DataPropertyName = "ActOrientation"
        Me.ActOrientation.HeaderText = "Act Orientation"
        Me.ActOrientation.Name = "ActOrientation"
        Me.ActOrientation.ReadOnly = True
        Me.ActOrientation.Visible = False
        Me.ActOrientation.Width = 60
        '
        'ManualOverride
        '
        Me.ManualOverride.DataPropertyName = "ManualOverride"
        Me.ManualOverride.HeaderText = "Manual Override"
        Me.ManualOverride.Name = "ManualOverride"
        Me.ManualOverride.ReadOnly = True
        Me.ManualOverride.Visible = False
        Me.ManualOverride.Width = 60
        '
        'BreaktoOpen
        '
        Me.BreaktoOpen.DataPropertyName = "BreaktoOpen"
        Me.BreaktoOpen.HeaderText = "Break to Open"
        Me.BreaktoOpen.Name = "BreaktoOpen"
        Me.BreaktoOpen.ReadOnly = True
        Me.BreaktoOpen.Width = 60
        '
        'Running
        '
        Me.Running.DataPropertyName = "Running"
        Me.Running.HeaderText = "Running"
        Me.Running.Name = "Running"
        Me.Running.ReadOnly = True
        Me.Running.Width = 60
        '
        'EndtoOpen
        '
        Me.EndtoOpen.DataPropertyName = "EndtoOpen"
        Me.EndtoOpen.HeaderText = "End to Open"
        Me.EndtoOpen.Name = "EndtoOpen"
        Me.EndtoOpen.ReadOnly = True
        Me.EndtoOpen.Width = 60
        '
        'BreaktoClose
        '
        Me.BreaktoClose.DataPropertyName = "BreaktoClose"
        Me.BreaktoClose.HeaderText = "Break to Close"
        Me.BreaktoClose.Name = "BreaktoClose"
        Me.BreaktoClose.ReadOnly = True
        Me.BreaktoClose.Width = 60
        '
        'RuntoClose
        '
        Me.RuntoClose.DataPropertyName = "RuntoClose"
        Me.RuntoClose.HeaderText = "Run to Close"
        Me.RuntoClose.Name = "RuntoClose"
        Me.RuntoClose.ReadOnly = True
        Me.RuntoClose.Width = 60
        '
        'EndtoClose
        '
        Me.EndtoClose.DataPropertyName = "EndtoClose"
        Me.EndtoClose.HeaderText = "End to Close (Seating)"
        Me.EndtoClose.Name = "EndtoClose"
        Me.EndtoClose.ReadOnly = True
        Me.EndtoClose.Width = 60
        '
        'PneumaticStart
        '
        Me.PneumaticStart.DataPropertyName = "PneumaticStart"
        Me.PneumaticStart.HeaderText = "Pneumatic Start"
        Me.PneumaticStart.Name = "PneumaticStart"
        Me.PneumaticStart.ReadOnly = True
        Me.PneumaticStart.Width = 60
        '
        'ActSF1
        '
        Me.ActSF1.DataPropertyName = "ActSF1"
        Me.ActSF1.HeaderText = "Act S.F"
        Me.ActSF1.Name = "ActSF1"
        Me.ActSF1.ReadOnly = True
        Me.ActSF1.Width = 30
        '
        'PneumaticMin
        '
        Me.PneumaticMin.DataPropertyName = "PneumaticMin"
        Me.PneumaticMin.HeaderText = "Pneumatic Min"
        Me.PneumaticMin.Name = "PneumaticMin"
        Me.PneumaticMin.ReadOnly = True
        Me.PneumaticMin.Width = 60
        '
        'ActSF2
        '
        Me.ActSF2.DataPropertyName = "ActSF2"
        Me.ActSF2.HeaderText = "Act S.F"
        Me.ActSF2.Name = "ActSF2"
        Me.ActSF2.ReadOnly = True
        Me.ActSF2.Width = 30
        '
        'PneumaticEnd
        '
        Me.PneumaticEnd.DataPropertyName = "PneumaticEnd"
        Me.PneumaticEnd.HeaderText = "Pneumatic End"
        Me.PneumaticEnd.Name = "PneumaticEnd"
        Me.PneumaticEnd.ReadOnly = True
        Me.PneumaticEnd.Width = 60
        '
        'ActSF3
        '
        Me.ActSF3.DataPropertyName = "ActSF3"
        Me.ActSF3.HeaderText = "Act S.F"
        Me.ActSF3.Name = "ActSF3"
        Me.ActSF3.ReadOnly = True
        Me.ActSF3.Width = 30
        '
        'SpringStart
        '
        Me.SpringStart.DataPropertyName = "SpringStart"
        Me.SpringStart.HeaderText = "Spring Start"
        Me.SpringStart.Name = "SpringStart"
        Me.SpringStart.ReadOnly = True
        Me.SpringStart.Width = 60
        '
        'ActSF4
        '
        Me.ActSF4.DataPropertyName = "ActSF4"
        Me.ActSF4.HeaderText = "Act S.F"
        Me.ActSF4.Name = "ActSF4"
        Me.ActSF4.ReadOnly = True
        Me.ActSF4.Width = 30
        '
        'SpringMin
        '
        Me.SpringMin.DataPropertyName = "SpringMin"
        Me.SpringMin.HeaderText = "Spring Min"
        Me.SpringMin.Name = "SpringMin"
        Me.SpringMin.ReadOnly = True
        Me.SpringMin.Width = 60
        '
        'ActSF5
        '
        Me.ActSF5.DataPropertyName = "ActSF5"
        Me.ActSF5.HeaderText = "Act S.F"
        Me.ActSF5.Name = "ActSF5"
        Me.ActSF5.ReadOnly = True
        Me.ActSF5.Width = 30
        '
        'SpringEnd
        '
        Me.SpringEnd.DataPropertyName = "SpringEnd"
        Me.SpringEnd.HeaderText = "Spring End"
        Me.SpringEnd.Name = "SpringEnd"
        Me.SpringEnd.ReadOnly = True
        Me.SpringEnd.Width = 60
        '
        'ActSF6
        '
        Me.ActSF6.DataPropertyName = "ActSF6"
        Me.ActSF6.HeaderText = "Act S.F"
        Me.ActSF6.Name = "ActSF6"
        Me.ActSF6.ReadOnly = True
        Me.ActSF6.Width = 30
        '
        'BoreSize
        '
        Me.BoreSize.DataPropertyName = "BoreSize"
        Me.BoreSize.HeaderText = "Bore Size"
        Me.BoreSize.Name = "BoreSize"
        Me.BoreSize.ReadOnly = True
        Me.BoreSize.Width = 50
        '
        'ActuatorSize
        '
        Me.ActuatorSize.DataPropertyName = "ActSize"
        Me.ActuatorSize.HeaderText = "Actuator Size"
        Me.ActuatorSize.Name = "ActuatorSize"
        Me.ActuatorSize.ReadOnly = True
        Me.ActuatorSize.Width = 40
        '
        'CylSize
        '
        Me.CylSize.DataPropertyName = "CylSize"
        Me.CylSize.HeaderText = "Cyl. Size"
        Me.CylSize.Name = "CylSize"
        Me.CylSize.ReadOnly = True
        Me.CylSize.Width = 50
        '
        'SpringSize
        '
        Me.SpringSize.DataPropertyName = "SpringSize"
        Me.SpringSize.HeaderText = "Spring Size"
        Me.SpringSize.Name = "SpringSize"
        Me.SpringSize.ReadOnly = True
        Me.SpringSize.Width = 40
        '
        'BaseCode
        '
        Me.BaseCode.DataPropertyName = "BaseCode"
        Me.BaseCode.HeaderText = "Base Code"
        Me.BaseCode.Name = "BaseCode"
        Me.BaseCode.ReadOnly = True
        Me.BaseCode.Width = 30
        '
        'Action
        '
        Me.Action.DataPropertyName = "Action"
        Me.Action.HeaderText = "Action"
        Me.Action.Name = "Action"
        Me.Action.ReadOnly = True
        Me.Action.Width = 50
        '
        'MountingYoke
        '
        Me.MountingYoke.DataPropertyName = "MountingYoke"
        Me.MountingYoke.HeaderText = "Mounting/Yoke"
        Me.MountingYoke.Name = "MountingYoke"
        Me.MountingYoke.ReadOnly = True
        Me.MountingYoke.Width = 50
        '
        'Ports
        '
        Me.Ports.DataPropertyName = "Ports"
        Me.Ports.HeaderText = "Ports"
        Me.Ports.Name = "Ports"
        Me.Ports.ReadOnly = True
        Me.Ports.Width = 50
        '
        'StandardOption
        '
        Me.StandardOption.DataPropertyName = "StandardOption"
        Me.StandardOption.HeaderText = "Standard Option"
        Me.StandardOption.Name = "StandardOption"
        Me.StandardOption.ReadOnly = True
        Me.StandardOption.Width = 50
        '
        'DesignCode
        '
        Me.DesignCode.DataPropertyName = "DesignCode"
        Me.DesignCode.HeaderText = "Design Code"
        Me.DesignCode.Name = "DesignCode"
        Me.DesignCode.ReadOnly = True
        Me.DesignCode.Width = 50
        '
        'Material
        '
        Me.Material.DataPropertyName = "Material"
        Me.Material.HeaderText = "Material"
        Me.Material.Name = "Material"
        Me.Material.ReadOnly = True
        Me.Material.Width = 50
        '
        'TempTrim
        '
        Me.TempTrim.DataPropertyName = "TempTrim"
        Me.TempTrim.HeaderText = "Temp Trim"
        Me.TempTrim.Name = "TempTrim"
        Me.TempTrim.ReadOnly = True
        Me.TempTrim.Width = 50
        '
        'Coating
        '
        Me.Coating.DataPropertyName = "Coating"
        Me.Coating.HeaderText = "Coating"
        Me.Coating.Name = "Coating"
        Me.Coating.ReadOnly = True
        Me.Coating.Width = 50
        '
        'Orientation
        '
        Me.Orientation.DataPropertyName = "Orientation"
        Me.Orientation.HeaderText = "Orientation"
        Me.Orientation.Name = "Orientation"
        Me.Orientation.ReadOnly = True
        Me.Orientation.Width = 50
        '
        'StemDiameter
        '
        Me.StemDiameter.DataPropertyName = "StemDiameter"
        Me.StemDiameter.HeaderText = "Stem Diameter"
        Me.StemDiameter.Name = "StemDiameter"
        Me.StemDiameter.ReadOnly = True
        Me.StemDiameter.Width = 50
        '
        'MountingFlange
        '
        Me.MountingFlange.DataPropertyName = "MountingFlange"
        Me.MountingFlange.HeaderText = "Mounting Flange"
        Me.MountingFlange.Name = "MountingFlange"
        Me.MountingFlange.ReadOnly = True
        Me.MountingFlange.Width = 50
        '
        'MountingKit
        '
        Me.MountingKit.DataPropertyName = "MountingKit"
        Me.MountingKit.HeaderText = "Mounting Kit"
        Me.MountingKit.Name = "MountingKit"
        Me.MountingKit.ReadOnly = True
        Me.MountingKit.Width = 50
        '
        'Part
        '
        Me.Part.DataPropertyName = "Part"
        Me.Part.HeaderText = "Part#"
        Me.Part.Name = "Part"
        Me.Part.ReadOnly = True
        '
        'frmUserData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1106, 430)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "frmUserData"
        Me.Text = "User Data"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvUserData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvUserData As System.Windows.Forms.DataGridView
    Friend WithEvents ActSizeID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CreatedDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SeriesType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValveType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UserDefine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ProdBrand As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValveSeries As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Filter1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Filter2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ValveSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UnitMeasurement As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DifferentialPressure As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents VMC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ReqSF As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SteamMaterial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActuatorType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FailSafeCondition As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SymmetricYoke As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MOP As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActuatorModel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NoSpring As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActOrientation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ManualOverride As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BreaktoOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Running As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EndtoOpen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BreaktoClose As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RuntoClose As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EndtoClose As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PneumaticStart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActSF1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PneumaticMin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActSF2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PneumaticEnd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActSF3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SpringStart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActSF4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SpringMin As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActSF5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SpringEnd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActSF6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BoreSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ActuatorSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CylSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SpringSize As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BaseCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Action As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MountingYoke As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ports As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StandardOption As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DesignCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Material As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TempTrim As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Coating As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Orientation As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StemDiameter As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MountingFlange As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MountingKit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Part As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
