Partial Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmValveActuatorSizing))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim Title1 As System.Windows.Forms.DataVisualization.Charting.Title = New System.Windows.Forms.DataVisualization.Charting.Title()
        Me.TUnit3.Size = New System.Drawing.Size(39, 16)
        Me.TUnit3.TabIndex = 111
        Me.TUnit3.Text = "Tunit"
        '
        'TUnit2
        '
        Me.TUnit2.AutoSize = True
        Me.TUnit2.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnit2.Location = New System.Drawing.Point(201, 74)
        Me.TUnit2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnit2.Name = "TUnit2"
        Me.TUnit2.Size = New System.Drawing.Size(39, 16)
        Me.TUnit2.TabIndex = 110
        Me.TUnit2.Text = "Tunit"
        '
        'TUnit1
        '
        Me.TUnit1.AutoSize = True
        Me.TUnit1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnit1.Location = New System.Drawing.Point(201, 44)
        Me.TUnit1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnit1.Name = "TUnit1"
        Me.TUnit1.Size = New System.Drawing.Size(39, 16)
        Me.TUnit1.TabIndex = 109
        Me.TUnit1.Text = "Tunit"
        '
        'txtSeating
        '
        Me.txtSeating.BackColor = System.Drawing.SystemColors.Info
        Me.txtSeating.Enabled = False
        Me.txtSeating.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtSeating.Location = New System.Drawing.Point(121, 188)
        Me.txtSeating.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSeating.Name = "txtSeating"
        Me.txtSeating.Size = New System.Drawing.Size(79, 23)
        Me.txtSeating.TabIndex = 102
        Me.ttValve.SetToolTip(Me.txtSeating, "End to Close")
        '
        'lblSeating1
        '
        Me.lblSeating1.AutoSize = True
        Me.lblSeating1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblSeating1.Location = New System.Drawing.Point(8, 188)
        Me.lblSeating1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSeating1.Name = "lblSeating1"
        Me.lblSeating1.Size = New System.Drawing.Size(97, 16)
        Me.lblSeating1.TabIndex = 108
        Me.lblSeating1.Text = "End to Close :"
        '
        'txtRun2
        '
        Me.txtRun2.BackColor = System.Drawing.SystemColors.Info
        Me.txtRun2.Enabled = False
        Me.txtRun2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtRun2.Location = New System.Drawing.Point(121, 159)
        Me.txtRun2.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRun2.Name = "txtRun2"
        Me.txtRun2.Size = New System.Drawing.Size(79, 23)
        Me.txtRun2.TabIndex = 101
        Me.ttValve.SetToolTip(Me.txtRun2, "Run to Close")
        '
        'lblRun1
        '
        Me.lblRun1.AutoSize = True
        Me.lblRun1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRun1.Location = New System.Drawing.Point(8, 161)
        Me.lblRun1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRun1.Name = "lblRun1"
        Me.lblRun1.Size = New System.Drawing.Size(98, 16)
        Me.lblRun1.TabIndex = 107
        Me.lblRun1.Text = "Run to Close :"
        '
        'txtBreakOut
        '
        Me.txtBreakOut.BackColor = System.Drawing.SystemColors.Info
        Me.txtBreakOut.Enabled = False
        Me.txtBreakOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtBreakOut.Location = New System.Drawing.Point(121, 129)
        Me.txtBreakOut.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBreakOut.Name = "txtBreakOut"
        Me.txtBreakOut.Size = New System.Drawing.Size(79, 23)
        Me.txtBreakOut.TabIndex = 100
        Me.ttValve.SetToolTip(Me.txtBreakOut, "Break to Close")
        '
        'lblBreakout1
        '
        Me.lblBreakout1.AutoSize = True
        Me.lblBreakout1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBreakout1.Location = New System.Drawing.Point(8, 132)
        Me.lblBreakout1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBreakout1.Name = "lblBreakout1"
        Me.lblBreakout1.Size = New System.Drawing.Size(109, 16)
        Me.lblBreakout1.TabIndex = 106
        Me.lblBreakout1.Text = "Break to Close :"
        '
        'txtEnd
        '
        Me.txtEnd.BackColor = System.Drawing.SystemColors.Info
        Me.txtEnd.Enabled = False
        Me.txtEnd.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtEnd.Location = New System.Drawing.Point(121, 100)
        Me.txtEnd.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Size = New System.Drawing.Size(79, 23)
        Me.txtEnd.TabIndex = 99
        Me.ttValve.SetToolTip(Me.txtEnd, "End to Open")
        '
        'lblSeating
        '
        Me.lblSeating.AutoSize = True
        Me.lblSeating.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblSeating.Location = New System.Drawing.Point(8, 103)
        Me.lblSeating.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSeating.Name = "lblSeating"
        Me.lblSeating.Size = New System.Drawing.Size(96, 16)
        Me.lblSeating.TabIndex = 105
        Me.lblSeating.Text = "End to Open :"
        '
        'txtRun1
        '
        Me.txtRun1.BackColor = System.Drawing.SystemColors.Info
        Me.txtRun1.Enabled = False
        Me.txtRun1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtRun1.Location = New System.Drawing.Point(121, 70)
        Me.txtRun1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRun1.Name = "txtRun1"
        Me.txtRun1.Size = New System.Drawing.Size(79, 23)
        Me.txtRun1.TabIndex = 98
        Me.ttValve.SetToolTip(Me.txtRun1, "Running")
        '
        'lblRun
        '
        Me.lblRun.AutoSize = True
        Me.lblRun.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblRun.Location = New System.Drawing.Point(8, 74)
        Me.lblRun.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRun.Name = "lblRun"
        Me.lblRun.Size = New System.Drawing.Size(69, 16)
        Me.lblRun.TabIndex = 104
        Me.lblRun.Text = "Running :"
        '
        'lblBreakOut
        '
        Me.lblBreakOut.AutoSize = True
        Me.lblBreakOut.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lblBreakOut.Location = New System.Drawing.Point(8, 43)
        Me.lblBreakOut.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBreakOut.Name = "lblBreakOut"
        Me.lblBreakOut.Size = New System.Drawing.Size(108, 16)
        Me.lblBreakOut.TabIndex = 103
        Me.lblBreakOut.Text = "Break to Open :"
        '
        'ShowGraph
        '
        Me.ShowGraph.Location = New System.Drawing.Point(407, 299)
        Me.ShowGraph.Margin = New System.Windows.Forms.Padding(4)
        Me.ShowGraph.Name = "ShowGraph"
        Me.ShowGraph.Size = New System.Drawing.Size(153, 28)
        Me.ShowGraph.TabIndex = 218
        Me.ShowGraph.Text = "Show Recent Graph"
        Me.ShowGraph.UseVisualStyleBackColor = True
        Me.ShowGraph.Visible = False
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
        Me.grbActuatorTorque.Location = New System.Drawing.Point(263, 17)
        Me.grbActuatorTorque.Margin = New System.Windows.Forms.Padding(4)
        Me.grbActuatorTorque.Name = "grbActuatorTorque"
        Me.grbActuatorTorque.Padding = New System.Windows.Forms.Padding(4)
        Me.grbActuatorTorque.Size = New System.Drawing.Size(307, 276)
        Me.grbActuatorTorque.TabIndex = 49
        Me.grbActuatorTorque.TabStop = False
        '
        'txtGSF
        '
        Me.txtGSF.BackColor = System.Drawing.SystemColors.Info
        Me.txtGSF.Enabled = False
        Me.txtGSF.Location = New System.Drawing.Point(257, 65)
        Me.txtGSF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGSF.Name = "txtGSF"
        Me.txtGSF.Size = New System.Drawing.Size(41, 22)
        Me.txtGSF.TabIndex = 173
        '
        'TUnitG
        '
        Me.TUnitG.AutoSize = True
        Me.TUnitG.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitG.Location = New System.Drawing.Point(216, 70)
        Me.TUnitG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnitG.Name = "TUnitG"
        Me.TUnitG.Size = New System.Drawing.Size(39, 16)
        Me.TUnitG.TabIndex = 171
        Me.TUnitG.Text = "Tunit"
        '
        'txtG
        '
        Me.txtG.BackColor = System.Drawing.SystemColors.Info
        Me.txtG.Enabled = False
        Me.txtG.Location = New System.Drawing.Point(148, 68)
        Me.txtG.Margin = New System.Windows.Forms.Padding(4)
        Me.txtG.Name = "txtG"
        Me.txtG.Size = New System.Drawing.Size(67, 22)
        Me.txtG.TabIndex = 172
        '
        'lbG
        '
        Me.lbG.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbG.Location = New System.Drawing.Point(8, 71)
        Me.lbG.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbG.Name = "lbG"
        Me.lbG.Size = New System.Drawing.Size(129, 25)
        Me.lbG.TabIndex = 170
        Me.lbG.Text = "lbG  :"
        '
        'txtESF
        '
        Me.txtESF.BackColor = System.Drawing.SystemColors.Info
        Me.txtESF.Enabled = False
        Me.txtESF.Location = New System.Drawing.Point(257, 161)
        Me.txtESF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtESF.Name = "txtESF"
        Me.txtESF.Size = New System.Drawing.Size(41, 22)
        Me.txtESF.TabIndex = 60
        '
        'TUnitE
        '
        Me.TUnitE.AutoSize = True
        Me.TUnitE.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitE.Location = New System.Drawing.Point(216, 166)
        Me.TUnitE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnitE.Name = "TUnitE"
        Me.TUnitE.Size = New System.Drawing.Size(39, 16)
        Me.TUnitE.TabIndex = 32
        Me.TUnitE.Text = "Tunit"
        '
        'txtE
        '
        Me.txtE.BackColor = System.Drawing.SystemColors.Info
        Me.txtE.Enabled = False
        Me.txtE.Location = New System.Drawing.Point(148, 161)
        Me.txtE.Margin = New System.Windows.Forms.Padding(4)
        Me.txtE.Name = "txtE"
        Me.txtE.Size = New System.Drawing.Size(67, 22)
        Me.txtE.TabIndex = 54
        '
        'lbE
        '
        Me.lbE.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbE.Location = New System.Drawing.Point(8, 166)
        Me.lbE.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbE.Name = "lbE"
        Me.lbE.Size = New System.Drawing.Size(129, 25)
        Me.lbE.TabIndex = 30
        Me.lbE.Text = "lbE  :"
        '
        'txtBSF
        '
        Me.txtBSF.BackColor = System.Drawing.SystemColors.Info
        Me.txtBSF.Enabled = False
        Me.txtBSF.Location = New System.Drawing.Point(260, 247)
        Me.txtBSF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBSF.Name = "txtBSF"
        Me.txtBSF.Size = New System.Drawing.Size(41, 22)
        Me.txtBSF.TabIndex = 57
        Me.txtBSF.Visible = False
        '
        'TUnitB
        '
        Me.TUnitB.AutoSize = True
        Me.TUnitB.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitB.Location = New System.Drawing.Point(219, 251)
        Me.TUnitB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnitB.Name = "TUnitB"
        Me.TUnitB.Size = New System.Drawing.Size(39, 16)
        Me.TUnitB.TabIndex = 28
        Me.TUnitB.Text = "Tunit"
        Me.TUnitB.Visible = False
        '
        'txtFSF
        '
        Me.txtFSF.BackColor = System.Drawing.SystemColors.Info
        Me.txtFSF.Enabled = False
        Me.txtFSF.Location = New System.Drawing.Point(257, 193)
        Me.txtFSF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFSF.Name = "txtFSF"
        Me.txtFSF.Size = New System.Drawing.Size(41, 22)
        Me.txtFSF.TabIndex = 61
        '
        'Label58
        '
        Me.Label58.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label58.Location = New System.Drawing.Point(245, -1)
        Me.Label58.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(53, 36)
        Me.Label58.TabIndex = 169
        Me.Label58.Text = "Actual     S.F."
        '
        'TUnitF
        '
        Me.TUnitF.AutoSize = True
        Me.TUnitF.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitF.Location = New System.Drawing.Point(216, 198)
        Me.TUnitF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnitF.Name = "TUnitF"
        Me.TUnitF.Size = New System.Drawing.Size(39, 16)
        Me.TUnitF.TabIndex = 24
        Me.TUnitF.Text = "Tunit"
        '
        'txtB
        '
        Me.txtB.BackColor = System.Drawing.SystemColors.Info
        Me.txtB.Enabled = False
        Me.txtB.Location = New System.Drawing.Point(151, 250)
        Me.txtB.Margin = New System.Windows.Forms.Padding(4)
        Me.txtB.Name = "txtB"
        Me.txtB.Size = New System.Drawing.Size(67, 22)
        Me.txtB.TabIndex = 51
        Me.txtB.Visible = False
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label57.Location = New System.Drawing.Point(11, 0)
        Me.Label57.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(143, 17)
        Me.Label57.TabIndex = 168
        Me.Label57.Text = "Actuator Torques"
        '
        'lbB
        '
        Me.lbB.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbB.Location = New System.Drawing.Point(11, 247)
        Me.lbB.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbB.Name = "lbB"
        Me.lbB.Size = New System.Drawing.Size(129, 25)
        Me.lbB.TabIndex = 26
        Me.lbB.Text = "lbB  :"
        Me.lbB.Visible = False
        '
        'txtDSF
        '
        Me.txtDSF.BackColor = System.Drawing.SystemColors.Info
        Me.txtDSF.Enabled = False
        Me.txtDSF.Location = New System.Drawing.Point(257, 132)
        Me.txtDSF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDSF.Name = "txtDSF"
        Me.txtDSF.Size = New System.Drawing.Size(41, 22)
        Me.txtDSF.TabIndex = 59
        '
        'txtF
        '
        Me.txtF.BackColor = System.Drawing.SystemColors.Info
        Me.txtF.Enabled = False
        Me.txtF.Location = New System.Drawing.Point(148, 193)
        Me.txtF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtF.Name = "txtF"
        Me.txtF.Size = New System.Drawing.Size(67, 22)
        Me.txtF.TabIndex = 55
        '
        'TUnitD
        '
        Me.TUnitD.AutoSize = True
        Me.TUnitD.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitD.Location = New System.Drawing.Point(216, 135)
        Me.TUnitD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnitD.Name = "TUnitD"
        Me.TUnitD.Size = New System.Drawing.Size(39, 16)
        Me.TUnitD.TabIndex = 20
        Me.TUnitD.Text = "Tunit"
        '
        'txtD
        '
        Me.txtD.BackColor = System.Drawing.SystemColors.Info
        Me.txtD.Enabled = False
        Me.txtD.Location = New System.Drawing.Point(148, 132)
        Me.txtD.Margin = New System.Windows.Forms.Padding(4)
        Me.txtD.Name = "txtD"
        Me.txtD.Size = New System.Drawing.Size(67, 22)
        Me.txtD.TabIndex = 53
        '
        'lbF
        '
        Me.lbF.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbF.Location = New System.Drawing.Point(8, 193)
        Me.lbF.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbF.Name = "lbF"
        Me.lbF.Size = New System.Drawing.Size(129, 25)
        Me.lbF.TabIndex = 22
        Me.lbF.Text = "lbF  :"
        '
        'lbD
        '
        Me.lbD.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbD.Location = New System.Drawing.Point(8, 137)
        Me.lbD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbD.Name = "lbD"
        Me.lbD.Size = New System.Drawing.Size(129, 25)
        Me.lbD.TabIndex = 18
        Me.lbD.Text = "lbD  :"
        '
        'txtCSF
        '
        Me.txtCSF.BackColor = System.Drawing.SystemColors.Info
        Me.txtCSF.Enabled = False
        Me.txtCSF.Location = New System.Drawing.Point(257, 100)
        Me.txtCSF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCSF.Name = "txtCSF"
        Me.txtCSF.Size = New System.Drawing.Size(41, 22)
        Me.txtCSF.TabIndex = 58
        '
        'TUnitC
        '
        Me.TUnitC.AutoSize = True
        Me.TUnitC.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitC.Location = New System.Drawing.Point(216, 103)
        Me.TUnitC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnitC.Name = "TUnitC"
        Me.TUnitC.Size = New System.Drawing.Size(39, 16)
        Me.TUnitC.TabIndex = 16
        Me.TUnitC.Text = "Tunit"
        '
        'txtC
        '
        Me.txtC.BackColor = System.Drawing.SystemColors.Info
        Me.txtC.Enabled = False
        Me.txtC.Location = New System.Drawing.Point(148, 101)
        Me.txtC.Margin = New System.Windows.Forms.Padding(4)
        Me.txtC.Name = "txtC"
        Me.txtC.Size = New System.Drawing.Size(67, 22)
        Me.txtC.TabIndex = 52
        '
        'lbC
        '
        Me.lbC.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbC.Location = New System.Drawing.Point(8, 105)
        Me.lbC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbC.Name = "lbC"
        Me.lbC.Size = New System.Drawing.Size(129, 25)
        Me.lbC.TabIndex = 14
        Me.lbC.Text = "lbC  :"
        '
        'txtASF
        '
        Me.txtASF.BackColor = System.Drawing.SystemColors.Info
        Me.txtASF.Enabled = False
        Me.txtASF.Location = New System.Drawing.Point(257, 33)
        Me.txtASF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtASF.Name = "txtASF"
        Me.txtASF.Size = New System.Drawing.Size(41, 22)
        Me.txtASF.TabIndex = 56
        '
        'TUnitA
        '
        Me.TUnitA.AutoSize = True
        Me.TUnitA.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnitA.Location = New System.Drawing.Point(216, 39)
        Me.TUnitA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnitA.Name = "TUnitA"
        Me.TUnitA.Size = New System.Drawing.Size(39, 16)
        Me.TUnitA.TabIndex = 12
        Me.TUnitA.Text = "Tunit"
        '
        'txtA
        '
        Me.txtA.BackColor = System.Drawing.SystemColors.Info
        Me.txtA.Enabled = False
        Me.txtA.Location = New System.Drawing.Point(148, 36)
        Me.txtA.Margin = New System.Windows.Forms.Padding(4)
        Me.txtA.Name = "txtA"
        Me.txtA.Size = New System.Drawing.Size(67, 22)
        Me.txtA.TabIndex = 50
        '
        'lbA
        '
        Me.lbA.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbA.Location = New System.Drawing.Point(8, 41)
        Me.lbA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbA.Name = "lbA"
        Me.lbA.Size = New System.Drawing.Size(129, 25)
        Me.lbA.TabIndex = 10
        Me.lbA.Text = "lbA  :"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.gbActTorqueTable)
        Me.GroupBox5.Location = New System.Drawing.Point(600, 353)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(651, 399)
        Me.GroupBox5.TabIndex = 452
        Me.GroupBox5.TabStop = False
        '
        'gbActTorqueTable
        '
        Me.gbActTorqueTable.Controls.Add(Me.Chart1)
        Me.gbActTorqueTable.Controls.Add(Me.PictureBox)
        Me.gbActTorqueTable.Controls.Add(Me.gbCompTorque)
        Me.gbActTorqueTable.Controls.Add(Me.Label26)
        Me.gbActTorqueTable.Controls.Add(Me.Label36)
        Me.gbActTorqueTable.Controls.Add(Me.ST1)
        Me.gbActTorqueTable.Controls.Add(Me.ST19)
        Me.gbActTorqueTable.Controls.Add(Me.ST18)
        Me.gbActTorqueTable.Controls.Add(Me.ST17)
        Me.gbActTorqueTable.Controls.Add(Me.ST16)
        Me.gbActTorqueTable.Controls.Add(Me.ST15)
        Me.gbActTorqueTable.Controls.Add(Me.ST14)
        Me.gbActTorqueTable.Controls.Add(Me.ST13)
        Me.gbActTorqueTable.Controls.Add(Me.ST12)
        Me.gbActTorqueTable.Controls.Add(Me.ST11)
        Me.gbActTorqueTable.Controls.Add(Me.ST10)
        Me.gbActTorqueTable.Controls.Add(Me.ST9)
        Me.gbActTorqueTable.Controls.Add(Me.ST8)
        Me.gbActTorqueTable.Controls.Add(Me.ST7)
        Me.gbActTorqueTable.Controls.Add(Me.ST6)
        Me.gbActTorqueTable.Controls.Add(Me.ST5)
        Me.gbActTorqueTable.Controls.Add(Me.ST4)
        Me.gbActTorqueTable.Controls.Add(Me.ST2)
        Me.gbActTorqueTable.Controls.Add(Me.ST3)
        Me.gbActTorqueTable.Controls.Add(Me.Label35)
        Me.gbActTorqueTable.Controls.Add(Me.Label34)
        Me.gbActTorqueTable.Controls.Add(Me.PT1)
        Me.gbActTorqueTable.Controls.Add(Me.Label18)
        Me.gbActTorqueTable.Controls.Add(Me.Label25)
        Me.gbActTorqueTable.Controls.Add(Me.Label27)
        Me.gbActTorqueTable.Controls.Add(Me.Label28)
        Me.gbActTorqueTable.Controls.Add(Me.Label29)
        Me.gbActTorqueTable.Controls.Add(Me.Label30)
        Me.gbActTorqueTable.Controls.Add(Me.Label31)
        Me.gbActTorqueTable.Controls.Add(Me.Label32)
        Me.gbActTorqueTable.Controls.Add(Me.Label33)
        Me.gbActTorqueTable.Controls.Add(Me.Label9)
        Me.gbActTorqueTable.Controls.Add(Me.Label10)
        Me.gbActTorqueTable.Controls.Add(Me.Label13)
        Me.gbActTorqueTable.Controls.Add(Me.Label14)
        Me.gbActTorqueTable.Controls.Add(Me.Label19)
        Me.gbActTorqueTable.Controls.Add(Me.Label20)
        Me.gbActTorqueTable.Controls.Add(Me.Label21)
        Me.gbActTorqueTable.Controls.Add(Me.Label22)
        Me.gbActTorqueTable.Controls.Add(Me.Label23)
        Me.gbActTorqueTable.Controls.Add(Me.Label24)
        Me.gbActTorqueTable.Controls.Add(Me.PT19)
        Me.gbActTorqueTable.Controls.Add(Me.PT18)
        Me.gbActTorqueTable.Controls.Add(Me.PT17)
        Me.gbActTorqueTable.Controls.Add(Me.PT16)
        Me.gbActTorqueTable.Controls.Add(Me.PT15)
        Me.gbActTorqueTable.Controls.Add(Me.PT14)
        Me.gbActTorqueTable.Controls.Add(Me.PT13)
        Me.gbActTorqueTable.Controls.Add(Me.PT12)
        Me.gbActTorqueTable.Controls.Add(Me.PT11)
        Me.gbActTorqueTable.Controls.Add(Me.PT10)
        Me.gbActTorqueTable.Controls.Add(Me.PT9)
        Me.gbActTorqueTable.Controls.Add(Me.PT8)
        Me.gbActTorqueTable.Controls.Add(Me.PT7)
        Me.gbActTorqueTable.Controls.Add(Me.PT6)
        Me.gbActTorqueTable.Controls.Add(Me.PT5)
        Me.gbActTorqueTable.Controls.Add(Me.PT4)
        Me.gbActTorqueTable.Controls.Add(Me.PT2)
        Me.gbActTorqueTable.Controls.Add(Me.PT3)
        Me.gbActTorqueTable.Location = New System.Drawing.Point(8, 11)
        Me.gbActTorqueTable.Margin = New System.Windows.Forms.Padding(4)
        Me.gbActTorqueTable.Name = "gbActTorqueTable"
        Me.gbActTorqueTable.Padding = New System.Windows.Forms.Padding(4)
        Me.gbActTorqueTable.Size = New System.Drawing.Size(635, 373)
        Me.gbActTorqueTable.TabIndex = 451
        Me.gbActTorqueTable.TabStop = False
        '
        'Chart1
        '
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Legend1.Name = "Legend1"
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(3, 0)
        Me.Chart1.Margin = New System.Windows.Forms.Padding(0)
        Me.Chart1.Name = "Chart1"
        Series1.ChartArea = "ChartArea1"
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Series2.ChartArea = "ChartArea1"
        Series2.Legend = "Legend1"
        Series2.Name = "Series2"
        Series3.ChartArea = "ChartArea1"
        Series3.Legend = "Legend1"
        Series3.Name = "Series3"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Series.Add(Series2)
        Me.Chart1.Series.Add(Series3)
        Me.Chart1.Size = New System.Drawing.Size(635, 369)
        Me.Chart1.TabIndex = 510
        Me.Chart1.Text = "Chart1"
        Title1.Name = "Title1"
        Me.Chart1.Titles.Add(Title1)
        '
        'PictureBox
        '
        Me.PictureBox.Image = My.Resources.Resources.Icon
        Me.PictureBox.InitialImage = CType(resources.GetObject("PictureBox.InitialImage"), System.Drawing.Image)
        Me.PictureBox.Location = New System.Drawing.Point(0, -4)
        Me.PictureBox.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox.Name = "PictureBox"
        Me.PictureBox.Size = New System.Drawing.Size(577, 347)
        Me.PictureBox.TabIndex = 510
        Me.PictureBox.TabStop = False
        '
        'gbCompTorque
        '
        Me.gbCompTorque.Controls.Add(Me.txtSeatingSA)
        Me.gbCompTorque.Controls.Add(Me.txtRunSA)
        Me.gbCompTorque.Controls.Add(Me.txtBreakSA)
        Me.gbCompTorque.Controls.Add(Me.txtSeatingSA1)
        Me.gbCompTorque.Controls.Add(Me.txtRunSA1)
        Me.gbCompTorque.Controls.Add(Me.txtBreakSA1)
        Me.gbCompTorque.Location = New System.Drawing.Point(12, 32)
        Me.gbCompTorque.Margin = New System.Windows.Forms.Padding(4)
        Me.gbCompTorque.Name = "gbCompTorque"
        Me.gbCompTorque.Padding = New System.Windows.Forms.Padding(4)
        Me.gbCompTorque.Size = New System.Drawing.Size(72, 197)
        Me.gbCompTorque.TabIndex = 509
        Me.gbCompTorque.TabStop = False
        '
        'txtSeatingSA
        '
        Me.txtSeatingSA.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtSeatingSA.Location = New System.Drawing.Point(5, 165)
        Me.txtSeatingSA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtSeatingSA.Name = "txtSeatingSA"
        Me.txtSeatingSA.Size = New System.Drawing.Size(59, 17)
        Me.txtSeatingSA.TabIndex = 181
        Me.txtSeatingSA.Text = "txtSeatingSA"
        '
        'txtRunSA
        '
        Me.txtRunSA.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtRunSA.Location = New System.Drawing.Point(5, 132)
        Me.txtRunSA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtRunSA.Name = "txtRunSA"
        Me.txtRunSA.Size = New System.Drawing.Size(59, 16)
        Me.txtRunSA.TabIndex = 180
        Me.txtRunSA.Text = "txtRunSA"
        '
        'txtBreakSA
        '
        Me.txtBreakSA.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtBreakSA.Location = New System.Drawing.Point(5, 105)
        Me.txtBreakSA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtBreakSA.Name = "txtBreakSA"
        Me.txtBreakSA.Size = New System.Drawing.Size(59, 15)
        Me.txtBreakSA.TabIndex = 179
        Me.txtBreakSA.Text = "txtBreakSA"
        '
        'txtSeatingSA1
        '
        Me.txtSeatingSA1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtSeatingSA1.Location = New System.Drawing.Point(4, 71)
        Me.txtSeatingSA1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtSeatingSA1.Name = "txtSeatingSA1"
        Me.txtSeatingSA1.Size = New System.Drawing.Size(60, 17)
        Me.txtSeatingSA1.TabIndex = 178
        Me.txtSeatingSA1.Text = "txtSeatingSA1"
        '
        'txtRunSA1
        '
        Me.txtRunSA1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtRunSA1.Location = New System.Drawing.Point(4, 39)
        Me.txtRunSA1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtRunSA1.Name = "txtRunSA1"
        Me.txtRunSA1.Size = New System.Drawing.Size(60, 16)
        Me.txtRunSA1.TabIndex = 177
        Me.txtRunSA1.Text = "txtRunSA1"
        '
        'txtBreakSA1
        '
        Me.txtBreakSA1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtBreakSA1.Location = New System.Drawing.Point(5, 9)
        Me.txtBreakSA1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.txtBreakSA1.Name = "txtBreakSA1"
        Me.txtBreakSA1.Size = New System.Drawing.Size(59, 15)
        Me.txtBreakSA1.TabIndex = 176
        Me.txtBreakSA1.Text = "txtBreakSA1"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label26.Location = New System.Drawing.Point(363, 12)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 16)
        Me.Label26.TabIndex = 508
        Me.Label26.Text = "Sp Trq"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label36.Location = New System.Drawing.Point(292, 12)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(50, 16)
        Me.Label36.TabIndex = 507
        Me.Label36.Text = "Pn Trq"
        '
        'ST1
        '
        Me.ST1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST1.Location = New System.Drawing.Point(209, 31)
        Me.ST1.Margin = New System.Windows.Forms.Padding(0)
        Me.ST1.Name = "ST1"
        Me.ST1.Size = New System.Drawing.Size(59, 23)
        Me.ST1.TabIndex = 506
        '
        'ST19
        '
        Me.ST19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST19.Location = New System.Drawing.Point(360, 33)
        Me.ST19.Margin = New System.Windows.Forms.Padding(0)
        Me.ST19.Name = "ST19"
        Me.ST19.Size = New System.Drawing.Size(59, 23)
        Me.ST19.TabIndex = 505
        Me.ST19.WordWrap = False
        '
        'ST18
        '
        Me.ST18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST18.Location = New System.Drawing.Point(360, 57)
        Me.ST18.Margin = New System.Windows.Forms.Padding(0)
        Me.ST18.Name = "ST18"
        Me.ST18.Size = New System.Drawing.Size(59, 23)
        Me.ST18.TabIndex = 504
        '
        'ST17
        '
        Me.ST17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST17.Location = New System.Drawing.Point(360, 81)
        Me.ST17.Margin = New System.Windows.Forms.Padding(0)
        Me.ST17.Name = "ST17"
        Me.ST17.Size = New System.Drawing.Size(59, 23)
        Me.ST17.TabIndex = 503
        '
        'ST16
        '
        Me.ST16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST16.Location = New System.Drawing.Point(360, 107)
        Me.ST16.Margin = New System.Windows.Forms.Padding(0)
        Me.ST16.Name = "ST16"
        Me.ST16.Size = New System.Drawing.Size(59, 23)
        Me.ST16.TabIndex = 502
        '
        'ST15
        '
        Me.ST15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST15.Location = New System.Drawing.Point(360, 132)
        Me.ST15.Margin = New System.Windows.Forms.Padding(0)
        Me.ST15.Name = "ST15"
        Me.ST15.Size = New System.Drawing.Size(59, 23)
        Me.ST15.TabIndex = 501
        '
        'ST14
        '
        Me.ST14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST14.Location = New System.Drawing.Point(360, 156)
        Me.ST14.Margin = New System.Windows.Forms.Padding(0)
        Me.ST14.Name = "ST14"
        Me.ST14.Size = New System.Drawing.Size(59, 23)
        Me.ST14.TabIndex = 500
        '
        'ST13
        '
        Me.ST13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST13.Location = New System.Drawing.Point(360, 181)
        Me.ST13.Margin = New System.Windows.Forms.Padding(0)
        Me.ST13.Name = "ST13"
        Me.ST13.Size = New System.Drawing.Size(59, 23)
        Me.ST13.TabIndex = 499
        '
        'ST12
        '
        Me.ST12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST12.Location = New System.Drawing.Point(360, 207)
        Me.ST12.Margin = New System.Windows.Forms.Padding(0)
        Me.ST12.Name = "ST12"
        Me.ST12.Size = New System.Drawing.Size(59, 23)
        Me.ST12.TabIndex = 498
        '
        'ST11
        '
        Me.ST11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST11.Location = New System.Drawing.Point(360, 230)
        Me.ST11.Margin = New System.Windows.Forms.Padding(0)
        Me.ST11.Name = "ST11"
        Me.ST11.Size = New System.Drawing.Size(59, 23)
        Me.ST11.TabIndex = 497
        '
        'ST10
        '
        Me.ST10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST10.Location = New System.Drawing.Point(209, 255)
        Me.ST10.Margin = New System.Windows.Forms.Padding(0)
        Me.ST10.Name = "ST10"
        Me.ST10.Size = New System.Drawing.Size(59, 23)
        Me.ST10.TabIndex = 496
        '
        'ST9
        '
        Me.ST9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST9.Location = New System.Drawing.Point(209, 229)
        Me.ST9.Margin = New System.Windows.Forms.Padding(0)
        Me.ST9.Name = "ST9"
        Me.ST9.Size = New System.Drawing.Size(59, 23)
        Me.ST9.TabIndex = 495
        '
        'ST8
        '
        Me.ST8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST8.Location = New System.Drawing.Point(209, 204)
        Me.ST8.Margin = New System.Windows.Forms.Padding(0)
        Me.ST8.Name = "ST8"
        Me.ST8.Size = New System.Drawing.Size(59, 23)
        Me.ST8.TabIndex = 494
        '
        'ST7
        '
        Me.ST7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST7.Location = New System.Drawing.Point(209, 180)
        Me.ST7.Margin = New System.Windows.Forms.Padding(0)
        Me.ST7.Name = "ST7"
        Me.ST7.Size = New System.Drawing.Size(59, 23)
        Me.ST7.TabIndex = 493
        '
        'ST6
        '
        Me.ST6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST6.Location = New System.Drawing.Point(209, 155)
        Me.ST6.Margin = New System.Windows.Forms.Padding(0)
        Me.ST6.Name = "ST6"
        Me.ST6.Size = New System.Drawing.Size(59, 23)
        Me.ST6.TabIndex = 492
        '
        'ST5
        '
        Me.ST5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST5.Location = New System.Drawing.Point(209, 129)
        Me.ST5.Margin = New System.Windows.Forms.Padding(0)
        Me.ST5.Name = "ST5"
        Me.ST5.Size = New System.Drawing.Size(59, 23)
        Me.ST5.TabIndex = 491
        '
        'ST4
        '
        Me.ST4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST4.Location = New System.Drawing.Point(209, 106)
        Me.ST4.Margin = New System.Windows.Forms.Padding(0)
        Me.ST4.Name = "ST4"
        Me.ST4.Size = New System.Drawing.Size(59, 23)
        Me.ST4.TabIndex = 490
        '
        'ST2
        '
        Me.ST2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST2.Location = New System.Drawing.Point(209, 54)
        Me.ST2.Margin = New System.Windows.Forms.Padding(0)
        Me.ST2.Name = "ST2"
        Me.ST2.Size = New System.Drawing.Size(59, 23)
        Me.ST2.TabIndex = 489
        '
        'ST3
        '
        Me.ST3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ST3.Location = New System.Drawing.Point(209, 80)
        Me.ST3.Margin = New System.Windows.Forms.Padding(0)
        Me.ST3.Name = "ST3"
        Me.ST3.Size = New System.Drawing.Size(59, 23)
        Me.ST3.TabIndex = 488
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label35.Location = New System.Drawing.Point(203, 12)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(50, 16)
        Me.Label35.TabIndex = 487
        Me.Label35.Text = "Sp Trq"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label34.Location = New System.Drawing.Point(137, 12)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(50, 16)
        Me.Label34.TabIndex = 486
        Me.Label34.Text = "Pn Trq"
        '
        'PT1
        '
        Me.PT1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PT1.Location = New System.Drawing.Point(141, 31)
        Me.PT1.Margin = New System.Windows.Forms.Padding(0)
        Me.PT1.Name = "PT1"
        Me.PT1.Size = New System.Drawing.Size(59, 23)
        Me.PT1.TabIndex = 485
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label18.Location = New System.Drawing.Point(99, 228)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(25, 16)
        Me.Label18.TabIndex = 484
        Me.Label18.Text = "- 5"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label25.Location = New System.Drawing.Point(99, 207)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(29, 16)
        Me.Label25.TabIndex = 483
        Me.Label25.Text = "-10"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label27.Location = New System.Drawing.Point(99, 182)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 16)
        Me.Label27.TabIndex = 482
        Me.Label27.Text = "-15"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label28.Location = New System.Drawing.Point(99, 159)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 16)
        Me.Label28.TabIndex = 481
        Me.Label28.Text = "-20"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label29.Location = New System.Drawing.Point(99, 133)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(29, 16)
        Me.Label29.TabIndex = 480
        Me.Label29.Text = "-25"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label30.Location = New System.Drawing.Point(99, 107)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(29, 16)
        Me.Label30.TabIndex = 479
        Me.Label30.Text = "-30"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label31.Location = New System.Drawing.Point(99, 80)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 16)
        Me.Label31.TabIndex = 478
        Me.Label31.Text = "-35"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label32.Location = New System.Drawing.Point(99, 57)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 16)
        Me.Label32.TabIndex = 477
        Me.Label32.Text = "-40"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label33.Location = New System.Drawing.Point(99, 33)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(29, 16)
        Me.Label33.TabIndex = 476
        Me.Label33.Text = "-45"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label9.Location = New System.Drawing.Point(108, 256)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 16)
        Me.Label9.TabIndex = 475
        Me.Label9.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(431, 235)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 16)
        Me.Label10.TabIndex = 474
        Me.Label10.Text = "+ 5"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label13.Location = New System.Drawing.Point(428, 209)
    End Sub

End Class
