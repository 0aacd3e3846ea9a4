Partial Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmValveActuatorSizing))
        Me.ttValve.SetToolTip(Me.txtFBRunClose1, "Run to Close")
        Me.txtFBClose1.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBClose1.Enabled = False
        Me.txtFBClose1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBClose1.Location = New System.Drawing.Point(221, 129)
        Me.txtFBClose1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFBClose1.Name = "txtFBClose1"
        Me.txtFBClose1.Size = New System.Drawing.Size(79, 23)
        Me.txtFBClose1.TabIndex = 182
        Me.ttValve.SetToolTip(Me.txtFBClose1, "Break to Close")
        Me.txtFBEndOpen1.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBEndOpen1.Enabled = False
        Me.txtFBEndOpen1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBEndOpen1.Location = New System.Drawing.Point(221, 100)
        Me.txtFBEndOpen1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFBEndOpen1.Name = "txtFBEndOpen1"
        Me.txtFBEndOpen1.Size = New System.Drawing.Size(79, 23)
        Me.txtFBEndOpen1.TabIndex = 181
        Me.ttValve.SetToolTip(Me.txtFBEndOpen1, "End to Open")
        Me.txtFBRunning1.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBRunning1.Enabled = False
        Me.txtFBRunning1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBRunning1.Location = New System.Drawing.Point(221, 70)
        Me.txtFBRunning1.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFBRunning1.Name = "txtFBRunning1"
        Me.txtFBRunning1.Size = New System.Drawing.Size(79, 23)
        Me.txtFBRunning1.TabIndex = 180
        Me.ttValve.SetToolTip(Me.txtFBRunning1, "Running")
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label46.Location = New System.Drawing.Point(8, 208)
        Me.Label46.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(66, 16)
        Me.Label46.TabIndex = 178
        Me.Label46.Text = "(Seating)"
        Me.txtFBOpen.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBOpen.Enabled = False
        Me.txtFBOpen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBOpen.Location = New System.Drawing.Point(121, 41)
        Me.txtFBOpen.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFBOpen.Name = "txtFBOpen"
        Me.txtFBOpen.Size = New System.Drawing.Size(79, 23)
        Me.txtFBOpen.TabIndex = 97
        Me.ttValve.SetToolTip(Me.txtFBOpen, "Break to Open")
        Me.txtFBEndClose.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBEndClose.Enabled = False
        Me.txtFBEndClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBEndClose.Location = New System.Drawing.Point(121, 188)
        Me.txtFBEndClose.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFBEndClose.Name = "txtFBEndClose"
        Me.txtFBEndClose.Size = New System.Drawing.Size(79, 23)
        Me.txtFBEndClose.TabIndex = 102
        Me.ttValve.SetToolTip(Me.txtFBEndClose, "End to Close")
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label55.Location = New System.Drawing.Point(8, 188)
        Me.Label55.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(97, 16)
        Me.Label55.TabIndex = 108
        Me.Label55.Text = "End to Close :"
        Me.txtFBRunClose.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBRunClose.Enabled = False
        Me.txtFBRunClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBRunClose.Location = New System.Drawing.Point(121, 159)
        Me.txtFBRunClose.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFBRunClose.Name = "txtFBRunClose"
        Me.txtFBRunClose.Size = New System.Drawing.Size(79, 23)
        Me.txtFBRunClose.TabIndex = 101
        Me.ttValve.SetToolTip(Me.txtFBRunClose, "Run to Close")
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label56.Location = New System.Drawing.Point(8, 161)
        Me.Label56.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(98, 16)
        Me.Label56.TabIndex = 107
        Me.Label56.Text = "Run to Close :"
        Me.txtFBClose.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBClose.Enabled = False
        Me.txtFBClose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBClose.Location = New System.Drawing.Point(121, 129)
        Me.txtFBClose.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFBClose.Name = "txtFBClose"
        Me.txtFBClose.Size = New System.Drawing.Size(79, 23)
        Me.txtFBClose.TabIndex = 100
        Me.ttValve.SetToolTip(Me.txtFBClose, "Break to Close")
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label59.Location = New System.Drawing.Point(8, 132)
        Me.Label59.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(109, 16)
        Me.Label59.TabIndex = 106
        Me.Label59.Text = "Break to Close :"
        Me.txtFBEndOpen.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBEndOpen.Enabled = False
        Me.txtFBEndOpen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBEndOpen.Location = New System.Drawing.Point(121, 100)
        Me.txtFBEndOpen.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFBEndOpen.Name = "txtFBEndOpen"
        Me.txtFBEndOpen.Size = New System.Drawing.Size(79, 23)
        Me.txtFBEndOpen.TabIndex = 99
        Me.ttValve.SetToolTip(Me.txtFBEndOpen, "End to Open")
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label60.Location = New System.Drawing.Point(8, 103)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(96, 16)
        Me.Label60.TabIndex = 105
        Me.Label60.Text = "End to Open :"
        Me.txtFBRunning.BackColor = System.Drawing.SystemColors.Info
        Me.txtFBRunning.Enabled = False
        Me.txtFBRunning.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtFBRunning.Location = New System.Drawing.Point(121, 70)
        Me.txtFBRunning.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFBRunning.Name = "txtFBRunning"
        Me.txtFBRunning.Size = New System.Drawing.Size(79, 23)
        Me.txtFBRunning.TabIndex = 98
        Me.ttValve.SetToolTip(Me.txtFBRunning, "Running")
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label61.Location = New System.Drawing.Point(8, 74)
        Me.Label61.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(69, 16)
        Me.Label61.TabIndex = 104
        Me.Label61.Text = "Running :"
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label62.Location = New System.Drawing.Point(8, 43)
        Me.Label62.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(108, 16)
        Me.Label62.TabIndex = 103
        Me.Label62.Text = "Break to Open :"
        Me.Label50.Location = New System.Drawing.Point(8, 0)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(111, 17)
        Me.Label50.TabIndex = 177
        Me.Label50.Text = "Valve Torques"
        Me.gbS98.BackColor = System.Drawing.SystemColors.Control
        Me.gbS98.Controls.Add(Me.GroupBox6)
        Me.gbS98.Controls.Add(Me.GroupBox13)
        Me.gbS98.Controls.Add(Me.GroupBox8)
        Me.gbS98.Controls.Add(Me.gbAllowSize)
        Me.gbS98.Controls.Add(Me.LabSymYokeOnly)
        Me.gbS98.Controls.Add(Me.GbSymYokeOnly)
        Me.gbS98.Controls.Add(Me.GroupBox7)
        Me.gbS98.Controls.Add(Me.Label39)
        Me.gbS98.Controls.Add(Me.Label38)
        Me.gbS98.Controls.Add(Me.GroupBox2)
        Me.gbS98.Controls.Add(Me.gbxFSType)
        Me.gbS98.Controls.Add(Me.SelectAct)
        Me.gbS98.Controls.Add(Me.gbxFailDirection)
        Me.gbS98.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.gbS98.Location = New System.Drawing.Point(600, 7)
        Me.gbS98.Margin = New System.Windows.Forms.Padding(4)
        Me.gbS98.Name = "gbS98"
        Me.gbS98.Padding = New System.Windows.Forms.Padding(4)
        Me.gbS98.Size = New System.Drawing.Size(651, 353)
        Me.gbS98.TabIndex = 160
        Me.gbS98.TabStop = False
        Me.gbS98.Text = "Actuator Information"
        Me.GroupBox6.Controls.Add(Me.Label47)
        Me.GroupBox6.Controls.Add(Me.LabUnSeatingPr)
        Me.GroupBox6.Controls.Add(Me.LabSeatingPr)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(8, 202)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(499, 105)
        Me.GroupBox6.TabIndex = 381
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Important Note "
        Me.GroupBox6.Visible = False
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(43, 20)
        Me.Label47.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(256, 16)
        Me.Label47.TabIndex = 383
        Me.Label47.Text = "Dual Pressure Requlation Required"
        Me.LabUnSeatingPr.AutoSize = True
        Me.LabUnSeatingPr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabUnSeatingPr.ForeColor = System.Drawing.Color.Black
        Me.LabUnSeatingPr.Location = New System.Drawing.Point(43, 73)
        Me.LabUnSeatingPr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabUnSeatingPr.Name = "LabUnSeatingPr"
        Me.LabUnSeatingPr.Size = New System.Drawing.Size(73, 17)
        Me.LabUnSeatingPr.TabIndex = 382
        Me.LabUnSeatingPr.Text = "Unseating"
        Me.LabSeatingPr.AutoSize = True
        Me.LabSeatingPr.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabSeatingPr.ForeColor = System.Drawing.Color.Black
        Me.LabSeatingPr.Location = New System.Drawing.Point(43, 46)
        Me.LabSeatingPr.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabSeatingPr.Name = "LabSeatingPr"
        Me.LabSeatingPr.Size = New System.Drawing.Size(57, 17)
        Me.LabSeatingPr.TabIndex = 379
        Me.LabSeatingPr.Text = "Seating"
        Me.GroupBox13.Controls.Add(Me.rbNonPED)
        Me.GroupBox13.Controls.Add(Me.rbPED)
        Me.GroupBox13.Location = New System.Drawing.Point(243, 165)
        Me.GroupBox13.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox13.Size = New System.Drawing.Size(227, 38)
        Me.GroupBox13.TabIndex = 388
        Me.GroupBox13.TabStop = False
        Me.rbNonPED.AutoSize = True
        Me.rbNonPED.Location = New System.Drawing.Point(8, 12)
        Me.rbNonPED.Margin = New System.Windows.Forms.Padding(4)
        Me.rbNonPED.Name = "rbNonPED"
        Me.rbNonPED.Size = New System.Drawing.Size(86, 20)
        Me.rbNonPED.TabIndex = 2
        Me.rbNonPED.Text = "Non PED"
        Me.rbNonPED.UseVisualStyleBackColor = True
        Me.rbPED.AutoSize = True
        Me.rbPED.Location = New System.Drawing.Point(97, 12)
        Me.rbPED.Margin = New System.Windows.Forms.Padding(4)
        Me.rbPED.Name = "rbPED"
        Me.rbPED.Size = New System.Drawing.Size(57, 20)
        Me.rbPED.TabIndex = 1
        Me.rbPED.Text = "PED"
        Me.rbPED.UseVisualStyleBackColor = True
        Me.gbAllowSize.Controls.Add(Me.Label15)
        Me.gbAllowSize.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbAllowSize.Location = New System.Drawing.Point(8, 245)
        Me.gbAllowSize.Margin = New System.Windows.Forms.Padding(4)
        Me.gbAllowSize.Name = "gbAllowSize"
        Me.gbAllowSize.Padding = New System.Windows.Forms.Padding(4)
        Me.gbAllowSize.Size = New System.Drawing.Size(499, 68)
        Me.gbAllowSize.TabIndex = 387
        Me.gbAllowSize.TabStop = False
        Me.gbAllowSize.Text = "Important Note "
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.ForeColor = System.Drawing.Color.Crimson
        Me.Label15.Location = New System.Drawing.Point(8, 21)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(453, 41)
        Me.Label15.TabIndex = 379
        Me.Label15.Text = "This model may not be in current manufacturing range. Consult Factory"
        Me.LabSymYokeOnly.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.LabSymYokeOnly.Location = New System.Drawing.Point(9, 180)
        Me.LabSymYokeOnly.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabSymYokeOnly.Name = "LabSymYokeOnly"
        Me.LabSymYokeOnly.Size = New System.Drawing.Size(247, 20)
        Me.LabSymYokeOnly.TabIndex = 386
        Me.LabSymYokeOnly.Text = "Resized with Symm Yoke"
        Me.GbSymYokeOnly.Controls.Add(Me.rbtnSymYokeOnly)
        Me.GbSymYokeOnly.Location = New System.Drawing.Point(8, 140)
        Me.GbSymYokeOnly.Margin = New System.Windows.Forms.Padding(4)
        Me.GbSymYokeOnly.Name = "GbSymYokeOnly"
        Me.GbSymYokeOnly.Padding = New System.Windows.Forms.Padding(4)
        Me.GbSymYokeOnly.Size = New System.Drawing.Size(227, 38)
        Me.GbSymYokeOnly.TabIndex = 383
        Me.GbSymYokeOnly.TabStop = False
        Me.GbSymYokeOnly.Visible = False
        Me.rbtnSymYokeOnly.AutoSize = True
        Me.rbtnSymYokeOnly.Location = New System.Drawing.Point(5, 11)
        Me.rbtnSymYokeOnly.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtnSymYokeOnly.Name = "rbtnSymYokeOnly"
        Me.rbtnSymYokeOnly.Size = New System.Drawing.Size(203, 20)
        Me.rbtnSymYokeOnly.TabIndex = 1
        Me.rbtnSymYokeOnly.Text = "Resize with Symmetric Yoke"
        Me.rbtnSymYokeOnly.UseVisualStyleBackColor = True
        Me.GroupBox7.Controls.Add(Me.LabSelectedModel)
        Me.GroupBox7.Location = New System.Drawing.Point(8, 95)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(225, 47)
        Me.GroupBox7.TabIndex = 382
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Actuator Selected"
        Me.LabSelectedModel.AutoSize = True
        Me.LabSelectedModel.Font = New System.Drawing.Font("Arial", 10.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabSelectedModel.ForeColor = System.Drawing.Color.Crimson
        Me.LabSelectedModel.Location = New System.Drawing.Point(15, 20)
        Me.LabSelectedModel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabSelectedModel.Name = "LabSelectedModel"
        Me.LabSelectedModel.Size = New System.Drawing.Size(150, 19)
        Me.LabSelectedModel.TabIndex = 189
        Me.LabSelectedModel.Text = "LabSelectedModel"
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label39.Location = New System.Drawing.Point(232, 331)
        Me.Label39.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(254, 16)
        Me.Label39.TabIndex = 374
        Me.Label39.Text = "FCCW - Generally Fail Open Condition"
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label38.Location = New System.Drawing.Point(192, 314)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(290, 16)
        Me.Label38.TabIndex = 372
        Me.Label38.Text = "Note : FCW  - Generally Fail Close Condition"
        Me.GroupBox2.Controls.Add(Me.LabMOP)
        Me.GroupBox2.Controls.Add(Me.lblSupplyPressUnit)
        Me.GroupBox2.Controls.Add(Me.txtSupplyPressure)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 17)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(225, 76)
        Me.GroupBox2.TabIndex = 205
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Supply Pressure"
        Me.LabMOP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabMOP.ForeColor = System.Drawing.Color.Crimson
        Me.LabMOP.Location = New System.Drawing.Point(15, 52)
        Me.LabMOP.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabMOP.Name = "LabMOP"
        Me.LabMOP.Size = New System.Drawing.Size(167, 17)
        Me.LabMOP.TabIndex = 204
        Me.LabMOP.Text = "LabMOP"
        Me.lblSupplyPressUnit.AutoSize = True
        Me.lblSupplyPressUnit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblSupplyPressUnit.Location = New System.Drawing.Point(137, 25)
        Me.lblSupplyPressUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSupplyPressUnit.Name = "lblSupplyPressUnit"
        Me.lblSupplyPressUnit.Size = New System.Drawing.Size(41, 16)
        Me.lblSupplyPressUnit.TabIndex = 176
        Me.lblSupplyPressUnit.Text = "Dunit"
        Me.txtSupplyPressure.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.txtSupplyPressure.FormattingEnabled = True
        Me.txtSupplyPressure.Items.AddRange(New Object() {"30", "35", "40", "45", "50", "55", "60", "65", "70", "75", "80", "85", "90", "100"})
        Me.txtSupplyPressure.Location = New System.Drawing.Point(13, 21)
        Me.txtSupplyPressure.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSupplyPressure.Name = "txtSupplyPressure"
        Me.txtSupplyPressure.Size = New System.Drawing.Size(115, 24)
        Me.txtSupplyPressure.TabIndex = 32
        Me.ttValve.SetToolTip(Me.txtSupplyPressure, "Select/Enter Supply Pressure")
        Me.gbxFSType.Controls.Add(Me.rbtnSR)
        Me.gbxFSType.Controls.Add(Me.rbtnDA)
        Me.gbxFSType.Location = New System.Drawing.Point(243, 12)
        Me.gbxFSType.Margin = New System.Windows.Forms.Padding(4)
        Me.gbxFSType.Name = "gbxFSType"
        Me.gbxFSType.Padding = New System.Windows.Forms.Padding(4)
        Me.gbxFSType.Size = New System.Drawing.Size(136, 79)
        Me.gbxFSType.TabIndex = 28
        Me.gbxFSType.TabStop = False
        Me.gbxFSType.Text = "Actuator Type"
        Me.rbtnSR.AutoSize = True
        Me.rbtnSR.Checked = True
        Me.rbtnSR.Location = New System.Drawing.Point(8, 23)
        Me.rbtnSR.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtnSR.Name = "rbtnSR"
        Me.rbtnSR.Size = New System.Drawing.Size(117, 20)
        Me.rbtnSR.TabIndex = 1
        Me.rbtnSR.TabStop = True
        Me.rbtnSR.Text = "Spring Return"
        Me.rbtnSR.UseVisualStyleBackColor = True
        Me.rbtnDA.Location = New System.Drawing.Point(8, 43)
        Me.rbtnDA.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtnDA.Name = "rbtnDA"
        Me.rbtnDA.Size = New System.Drawing.Size(121, 22)
        Me.rbtnDA.TabIndex = 0
        Me.rbtnDA.Text = "Double Acting"
        Me.rbtnDA.UseVisualStyleBackColor = True
        Me.SelectAct.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SelectAct.Location = New System.Drawing.Point(8, 314)
        Me.SelectAct.Margin = New System.Windows.Forms.Padding(4)
        Me.SelectAct.Name = "SelectAct"
        Me.SelectAct.Size = New System.Drawing.Size(139, 33)
        Me.SelectAct.TabIndex = 195
        Me.SelectAct.Text = "Select Actuator"
        Me.SelectAct.UseVisualStyleBackColor = True
        Me.gbxFailDirection.Controls.Add(Me.rbtnDualCyl)
        Me.gbxFailDirection.Controls.Add(Me.rbtnCounterClock)
        Me.gbxFailDirection.Controls.Add(Me.rbtnClock)
        Me.gbxFailDirection.Controls.Add(Me.rbtnSingleCyl)
        Me.gbxFailDirection.Location = New System.Drawing.Point(243, 95)
        Me.gbxFailDirection.Margin = New System.Windows.Forms.Padding(4)
        Me.gbxFailDirection.Name = "gbxFailDirection"
        Me.gbxFailDirection.Padding = New System.Windows.Forms.Padding(4)
        Me.gbxFailDirection.Size = New System.Drawing.Size(399, 71)
        Me.gbxFailDirection.TabIndex = 30
        Me.gbxFailDirection.TabStop = False
        Me.gbxFailDirection.Text = "Fail Safe Condition"
        Me.rbtnDualCyl.AutoSize = True
        Me.rbtnDualCyl.Location = New System.Drawing.Point(8, 44)
        Me.rbtnDualCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtnDualCyl.Name = "rbtnDualCyl"
        Me.rbtnDualCyl.Size = New System.Drawing.Size(82, 20)
        Me.rbtnDualCyl.TabIndex = 0
        Me.rbtnDualCyl.Text = "Dual Cyl"
        Me.rbtnDualCyl.UseVisualStyleBackColor = True
        Me.rbtnDualCyl.Visible = False
        Me.rbtnCounterClock.AutoSize = True
        Me.rbtnCounterClock.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.rbtnCounterClock.Location = New System.Drawing.Point(8, 44)
        Me.rbtnCounterClock.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtnCounterClock.Name = "rbtnCounterClock"
        Me.rbtnCounterClock.Size = New System.Drawing.Size(304, 20)
        Me.rbtnCounterClock.TabIndex = 3
        Me.rbtnCounterClock.Text = "Fail Open (Fail Counter Clockwise - FCCW)"
        Me.rbtnCounterClock.UseVisualStyleBackColor = True
        Me.rbtnClock.AutoSize = True
        Me.rbtnClock.Checked = True
        Me.rbtnClock.Location = New System.Drawing.Point(8, 20)
        Me.rbtnClock.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtnClock.Name = "rbtnClock"
        Me.rbtnClock.Size = New System.Drawing.Size(240, 20)
        Me.rbtnClock.TabIndex = 2
        Me.rbtnClock.TabStop = True
        Me.rbtnClock.Text = "Fail Close (Fail Clockwise - FCW)"
        Me.rbtnClock.UseVisualStyleBackColor = True
        Me.rbtnSingleCyl.AutoSize = True
        Me.rbtnSingleCyl.Location = New System.Drawing.Point(8, 20)
        Me.rbtnSingleCyl.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtnSingleCyl.Name = "rbtnSingleCyl"
        Me.rbtnSingleCyl.Size = New System.Drawing.Size(92, 20)
        Me.rbtnSingleCyl.TabIndex = 1
        Me.rbtnSingleCyl.Text = "Single Cyl"
        Me.rbtnSingleCyl.UseVisualStyleBackColor = True
        Me.rbtnSingleCyl.Visible = False
        Me.gbTorque.Controls.Add(Me.lblNote1)
        Me.gbTorque.Controls.Add(Me.GroupBox4)
        Me.gbTorque.Controls.Add(Me.gbxValveTorque2)
        Me.gbTorque.Controls.Add(Me.ShowGraph)
        Me.gbTorque.Controls.Add(Me.grbActuatorTorque)
        Me.gbTorque.Location = New System.Drawing.Point(16, 356)
        Me.gbTorque.Margin = New System.Windows.Forms.Padding(4)
        Me.gbTorque.Name = "gbTorque"
        Me.gbTorque.Padding = New System.Windows.Forms.Padding(4)
        Me.gbTorque.Size = New System.Drawing.Size(576, 399)
        Me.gbTorque.TabIndex = 189
        Me.gbTorque.TabStop = False
        Me.lblNote1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblNote1.ForeColor = System.Drawing.Color.Crimson
        Me.lblNote1.Location = New System.Drawing.Point(8, 303)
        Me.lblNote1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNote1.Name = "lblNote1"
        Me.lblNote1.Size = New System.Drawing.Size(453, 41)
        Me.lblNote1.TabIndex = 380
        Me.lblNote1.Text = "Select Actuator Series before  selecting Valve information"
        Me.lblNote1.Visible = False
        Me.GroupBox4.Controls.Add(Me.btnAutoSizeAct)
        Me.GroupBox4.Controls.Add(Me.Label53)
        Me.GroupBox4.Controls.Add(Me.cmbActuatorModel)
        Me.GroupBox4.Controls.Add(Me.rbtnFailSafeTnkDA)
        Me.GroupBox4.Controls.Add(Me.btnClose)
        Me.GroupBox4.Controls.Add(Me.btnSave)
        Me.GroupBox4.Controls.Add(Me.btnShowSpec)
        Me.GroupBox4.Controls.Add(Me.Panel1)
        Me.GroupBox4.Controls.Add(Me.btnSOprtn)
        Me.GroupBox4.Controls.Add(Me.btnFST)
        Me.GroupBox4.Controls.Add(Me.btnCalcTrq)
        Me.GroupBox4.Location = New System.Drawing.Point(492, 316)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(0)
        Me.GroupBox4.Size = New System.Drawing.Size(68, 37)
        Me.GroupBox4.TabIndex = 219
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Visible = False
        Me.btnAutoSizeAct.BackColor = System.Drawing.Color.LightGreen
        Me.btnAutoSizeAct.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAutoSizeAct.Location = New System.Drawing.Point(16, 241)
        Me.btnAutoSizeAct.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAutoSizeAct.Name = "btnAutoSizeAct"
        Me.btnAutoSizeAct.Size = New System.Drawing.Size(96, 49)
        Me.btnAutoSizeAct.TabIndex = 367
        Me.btnAutoSizeAct.Text = "AUTOSIZE ACTUATOR"
        Me.btnAutoSizeAct.UseVisualStyleBackColor = False
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label53.Location = New System.Drawing.Point(29, 299)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(78, 16)
        Me.Label53.TabIndex = 366
        Me.Label53.Text = "Act Model :"
        Me.cmbActuatorModel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbActuatorModel.FormattingEnabled = True
        Me.cmbActuatorModel.Location = New System.Drawing.Point(11, 320)
        Me.cmbActuatorModel.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbActuatorModel.Name = "cmbActuatorModel"
        Me.cmbActuatorModel.Size = New System.Drawing.Size(108, 24)
        Me.cmbActuatorModel.TabIndex = 365
        Me.rbtnFailSafeTnkDA.Location = New System.Drawing.Point(8, 346)
        Me.rbtnFailSafeTnkDA.Margin = New System.Windows.Forms.Padding(4)
        Me.rbtnFailSafeTnkDA.Name = "rbtnFailSafeTnkDA"
        Me.rbtnFailSafeTnkDA.Size = New System.Drawing.Size(99, 22)
        Me.rbtnFailSafeTnkDA.TabIndex = 364
        Me.rbtnFailSafeTnkDA.Text = "Fail-Safe Tank"
        Me.rbtnFailSafeTnkDA.UseVisualStyleBackColor = True
        Me.rbtnFailSafeTnkDA.Visible = False
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Arial", 8.52!)
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnClose.Location = New System.Drawing.Point(68, 111)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(49, 33)
        Me.btnClose.TabIndex = 361
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        Me.btnSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSave.Font = New System.Drawing.Font("Arial", 8.52!)
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSave.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSave.Location = New System.Drawing.Point(68, 151)
        Me.btnSave.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(51, 33)
        Me.btnSave.TabIndex = 363
        Me.btnSave.Text = "SAVE"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSave.UseVisualStyleBackColor = True
        Me.btnShowSpec.Location = New System.Drawing.Point(8, 73)
        Me.btnShowSpec.Margin = New System.Windows.Forms.Padding(4)
        Me.btnShowSpec.Name = "btnShowSpec"
        Me.btnShowSpec.Size = New System.Drawing.Size(113, 31)
        Me.btnShowSpec.TabIndex = 195
        Me.btnShowSpec.Text = "SHOW SPEC"
        Me.btnShowSpec.UseVisualStyleBackColor = True
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel1.Controls.Add(Me.cmbCustomer)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtTagNo)
        Me.Panel1.Controls.Add(Me.txtItemNo)
        Me.Panel1.Controls.Add(Me.dtpDate)
        Me.Panel1.Controls.Add(Me.txtRevision)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cmbProjectName)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Panel1.ForeColor = System.Drawing.Color.White
        Me.Panel1.Location = New System.Drawing.Point(15, 182)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(36, 27)
        Me.Panel1.TabIndex = 155
        Me.Panel1.Visible = False
        Me.cmbCustomer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCustomer.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.cmbCustomer.FormattingEnabled = True
        Me.cmbCustomer.Location = New System.Drawing.Point(91, 11)
        Me.cmbCustomer.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbCustomer.Name = "cmbCustomer"
        Me.cmbCustomer.Size = New System.Drawing.Size(124, 25)
        Me.cmbCustomer.TabIndex = 1
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label3.Location = New System.Drawing.Point(1, 16)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 16)
        Me.Label3.TabIndex = 85
        Me.Label3.Text = "Customer :"
        Me.txtTagNo.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.txtTagNo.Location = New System.Drawing.Point(701, 12)
        Me.txtTagNo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTagNo.Name = "txtTagNo"
        Me.txtTagNo.Size = New System.Drawing.Size(85, 23)
        Me.txtTagNo.TabIndex = 4
        Me.txtItemNo.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.txtItemNo.Location = New System.Drawing.Point(539, 12)
        Me.txtItemNo.Margin = New System.Windows.Forms.Padding(4)
        Me.txtItemNo.Name = "txtItemNo"
        Me.txtItemNo.Size = New System.Drawing.Size(85, 23)
        Me.txtItemNo.TabIndex = 3
        Me.dtpDate.CustomFormat = ""
        Me.dtpDate.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(841, 12)
        Me.dtpDate.Margin = New System.Windows.Forms.Padding(4)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(97, 23)
        Me.dtpDate.TabIndex = 5
        Me.txtRevision.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.txtRevision.Location = New System.Drawing.Point(1031, 12)
        Me.txtRevision.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRevision.Name = "txtRevision"
        Me.txtRevision.Size = New System.Drawing.Size(32, 23)
        Me.txtRevision.TabIndex = 6
        Me.txtRevision.Text = "0"
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label8.Location = New System.Drawing.Point(952, 15)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 16)
        Me.Label8.TabIndex = 83
        Me.Label8.Text = "Revision :"
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label7.Location = New System.Drawing.Point(796, 15)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 16)
        Me.Label7.TabIndex = 81
        Me.Label7.Text = "Date :"
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label5.Location = New System.Drawing.Point(636, 15)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 16)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "Tag No :"
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(468, 15)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 16)
        Me.Label2.TabIndex = 75
        Me.Label2.Text = "Item No :"
        Me.cmbProjectName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbProjectName.Font = New System.Drawing.Font("Arial Narrow", 8.25!)
        Me.cmbProjectName.FormattingEnabled = True
        Me.cmbProjectName.Location = New System.Drawing.Point(335, 11)
        Me.cmbProjectName.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbProjectName.Name = "cmbProjectName"
        Me.cmbProjectName.Size = New System.Drawing.Size(124, 25)
        Me.cmbProjectName.TabIndex = 2
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(224, 16)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 16)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "Project Name : "
        Me.btnSOprtn.Location = New System.Drawing.Point(9, 111)
        Me.btnSOprtn.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSOprtn.Name = "btnSOprtn"
        Me.btnSOprtn.Size = New System.Drawing.Size(55, 31)
        Me.btnSOprtn.TabIndex = 191
        Me.btnSOprtn.Text = "SPEED OF OPERATION"
        Me.btnSOprtn.UseVisualStyleBackColor = True
        Me.btnFST.Location = New System.Drawing.Point(9, 145)
        Me.btnFST.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFST.Name = "btnFST"
        Me.btnFST.Size = New System.Drawing.Size(57, 31)
        Me.btnFST.TabIndex = 190
        Me.btnFST.Text = "FAIL SAFE TANK"
        Me.btnFST.UseVisualStyleBackColor = True
        Me.btnCalcTrq.BackColor = System.Drawing.Color.Yellow
        Me.btnCalcTrq.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnCalcTrq.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.btnCalcTrq.Location = New System.Drawing.Point(68, 191)
        Me.btnCalcTrq.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCalcTrq.Name = "btnCalcTrq"
        Me.btnCalcTrq.Size = New System.Drawing.Size(25, 31)
        Me.btnCalcTrq.TabIndex = 35
        Me.btnCalcTrq.Text = "ACTUATOR TORQUE"
        Me.btnCalcTrq.UseVisualStyleBackColor = False
        Me.gbxValveTorque2.Controls.Add(Me.cmbValveDisplay)
        Me.gbxValveTorque2.Controls.Add(Me.LabSeat)
        Me.gbxValveTorque2.Controls.Add(Me.txtBreakIn)
        Me.gbxValveTorque2.Controls.Add(Me.TUnit6)
        Me.gbxValveTorque2.Controls.Add(Me.TUnit5)
        Me.gbxValveTorque2.Controls.Add(Me.TUnit4)
        Me.gbxValveTorque2.Controls.Add(Me.Label12)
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
        Me.gbxValveTorque2.Location = New System.Drawing.Point(8, 16)
        Me.gbxValveTorque2.Margin = New System.Windows.Forms.Padding(4)
        Me.gbxValveTorque2.Name = "gbxValveTorque2"
        Me.gbxValveTorque2.Padding = New System.Windows.Forms.Padding(4)
        Me.gbxValveTorque2.Size = New System.Drawing.Size(256, 276)
        Me.gbxValveTorque2.TabIndex = 36
        Me.gbxValveTorque2.TabStop = False
        Me.cmbValveDisplay.BackColor = System.Drawing.SystemColors.Info
        Me.cmbValveDisplay.CausesValidation = False
        Me.cmbValveDisplay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbValveDisplay.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.cmbValveDisplay.ItemHeight = 16
        Me.cmbValveDisplay.Items.AddRange(New Object() {"3 Values", "6 Values"})
        Me.cmbValveDisplay.Location = New System.Drawing.Point(120, 0)
        Me.cmbValveDisplay.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbValveDisplay.MaxDropDownItems = 15
        Me.cmbValveDisplay.Name = "cmbValveDisplay"
        Me.cmbValveDisplay.Size = New System.Drawing.Size(95, 24)
        Me.cmbValveDisplay.TabIndex = 387
        Me.ttValve.SetToolTip(Me.cmbValveDisplay, "Select Valve Type")
        Me.LabSeat.AutoSize = True
        Me.LabSeat.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.LabSeat.Location = New System.Drawing.Point(8, 208)
        Me.LabSeat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabSeat.Name = "LabSeat"
        Me.LabSeat.Size = New System.Drawing.Size(66, 16)
        Me.LabSeat.TabIndex = 178
        Me.LabSeat.Text = "(Seating)"
        Me.txtBreakIn.BackColor = System.Drawing.SystemColors.Info
        Me.txtBreakIn.Enabled = False
        Me.txtBreakIn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtBreakIn.Location = New System.Drawing.Point(121, 42)
        Me.txtBreakIn.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBreakIn.Name = "txtBreakIn"
        Me.txtBreakIn.Size = New System.Drawing.Size(79, 23)
        Me.txtBreakIn.TabIndex = 97
        Me.ttValve.SetToolTip(Me.txtBreakIn, "Break to Open")
        Me.TUnit6.AutoSize = True
        Me.TUnit6.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnit6.Location = New System.Drawing.Point(201, 193)
        Me.TUnit6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnit6.Name = "TUnit6"
        Me.TUnit6.Size = New System.Drawing.Size(39, 16)
        Me.TUnit6.TabIndex = 114
        Me.TUnit6.Text = "Tunit"
        Me.TUnit5.AutoSize = True
        Me.TUnit5.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnit5.Location = New System.Drawing.Point(201, 161)
        Me.TUnit5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnit5.Name = "TUnit5"
        Me.TUnit5.Size = New System.Drawing.Size(39, 16)
        Me.TUnit5.TabIndex = 113
        Me.TUnit5.Text = "Tunit"
        Me.TUnit4.AutoSize = True
        Me.TUnit4.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnit4.Location = New System.Drawing.Point(201, 135)
        Me.TUnit4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnit4.Name = "TUnit4"
        Me.TUnit4.Size = New System.Drawing.Size(39, 16)
        Me.TUnit4.TabIndex = 112
        Me.TUnit4.Text = "Tunit"
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.Label12.Location = New System.Drawing.Point(8, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 17)
        Me.Label12.TabIndex = 177
        Me.Label12.Text = "Valve Torques"
        Me.TUnit3.AutoSize = True
        Me.TUnit3.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.TUnit3.Location = New System.Drawing.Point(201, 105)
        Me.TUnit3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.TUnit3.Name = "TUnit3"
    End Sub

End Class
