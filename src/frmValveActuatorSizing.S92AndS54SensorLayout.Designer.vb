Partial Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label13.Name = "Label13"
        Label13.Size = New System.Drawing.Size(32, 16)
        Label13.TabIndex = 473
        Label13.Text = "+10"
        '
        'Label14
        '
        Label14.AutoSize = True
        Label14.Font = New System.Drawing.Font("Arial", 8.25!)
        Label14.Location = New System.Drawing.Point(428, 186)
        Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(32, 16)
        Label14.TabIndex = 472
        Label14.Text = "+15"
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Font = New System.Drawing.Font("Arial", 8.25!)
        Label19.Location = New System.Drawing.Point(428, 161)
        Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(32, 16)
        Label19.TabIndex = 471
        Label19.Text = "+20"
        '
        'Label20
        '
        Label20.AutoSize = True
        Label20.Font = New System.Drawing.Font("Arial", 8.25!)
        Label20.Location = New System.Drawing.Point(428, 137)
        Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label20.Name = "Label20"
        Label20.Size = New System.Drawing.Size(32, 16)
        Label20.TabIndex = 470
        Label20.Text = "+25"
        '
        'Label21
        '
        Label21.AutoSize = True
        Label21.Font = New System.Drawing.Font("Arial", 8.25!)
        Label21.Location = New System.Drawing.Point(428, 112)
        Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label21.Name = "Label21"
        Label21.Size = New System.Drawing.Size(32, 16)
        Label21.TabIndex = 469
        Label21.Text = "+30"
        '
        'Label22
        '
        Label22.AutoSize = True
        Label22.Font = New System.Drawing.Font("Arial", 8.25!)
        Label22.Location = New System.Drawing.Point(428, 84)
        Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label22.Name = "Label22"
        Label22.Size = New System.Drawing.Size(32, 16)
        Label22.TabIndex = 468
        Label22.Text = "+35"
        '
        'Label23
        '
        Label23.AutoSize = True
        Label23.Font = New System.Drawing.Font("Arial", 8.25!)
        Label23.Location = New System.Drawing.Point(428, 63)
        Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label23.Name = "Label23"
        Label23.Size = New System.Drawing.Size(32, 16)
        Label23.TabIndex = 467
        Label23.Text = "+40"
        '
        'Label24
        '
        Label24.AutoSize = True
        Label24.Font = New System.Drawing.Font("Arial", 8.25!)
        Label24.Location = New System.Drawing.Point(428, 37)
        Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label24.Name = "Label24"
        Label24.Size = New System.Drawing.Size(32, 16)
        Label24.TabIndex = 466
        Label24.Text = "+45"
        '
        'PT19
        '
        PT19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT19.Location = New System.Drawing.Point(291, 33)
        PT19.Margin = New System.Windows.Forms.Padding(0)
        PT19.Name = "PT19"
        PT19.Size = New System.Drawing.Size(59, 23)
        PT19.TabIndex = 465
        PT19.WordWrap = False
        '
        'PT18
        '
        PT18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT18.Location = New System.Drawing.Point(291, 57)
        PT18.Margin = New System.Windows.Forms.Padding(0)
        PT18.Name = "PT18"
        PT18.Size = New System.Drawing.Size(59, 23)
        PT18.TabIndex = 464
        '
        'PT17
        '
        PT17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT17.Location = New System.Drawing.Point(291, 81)
        PT17.Margin = New System.Windows.Forms.Padding(0)
        PT17.Name = "PT17"
        PT17.Size = New System.Drawing.Size(59, 23)
        PT17.TabIndex = 463
        '
        'PT16
        '
        PT16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT16.Location = New System.Drawing.Point(291, 107)
        PT16.Margin = New System.Windows.Forms.Padding(0)
        PT16.Name = "PT16"
        PT16.Size = New System.Drawing.Size(59, 23)
        PT16.TabIndex = 462
        '
        'PT15
        '
        PT15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT15.Location = New System.Drawing.Point(291, 132)
        PT15.Margin = New System.Windows.Forms.Padding(0)
        PT15.Name = "PT15"
        PT15.Size = New System.Drawing.Size(59, 23)
        PT15.TabIndex = 461
        '
        'PT14
        '
        PT14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT14.Location = New System.Drawing.Point(291, 156)
        PT14.Margin = New System.Windows.Forms.Padding(0)
        PT14.Name = "PT14"
        PT14.Size = New System.Drawing.Size(59, 23)
        PT14.TabIndex = 460
        '
        'PT13
        '
        PT13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT13.Location = New System.Drawing.Point(291, 181)
        PT13.Margin = New System.Windows.Forms.Padding(0)
        PT13.Name = "PT13"
        PT13.Size = New System.Drawing.Size(59, 23)
        PT13.TabIndex = 459
        '
        'PT12
        '
        PT12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT12.Location = New System.Drawing.Point(291, 207)
        PT12.Margin = New System.Windows.Forms.Padding(0)
        PT12.Name = "PT12"
        PT12.Size = New System.Drawing.Size(59, 23)
        PT12.TabIndex = 458
        '
        'PT11
        '
        PT11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT11.Location = New System.Drawing.Point(291, 230)
        PT11.Margin = New System.Windows.Forms.Padding(0)
        PT11.Name = "PT11"
        PT11.Size = New System.Drawing.Size(59, 23)
        PT11.TabIndex = 457
        '
        'PT10
        '
        PT10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT10.Location = New System.Drawing.Point(141, 255)
        PT10.Margin = New System.Windows.Forms.Padding(0)
        PT10.Name = "PT10"
        PT10.Size = New System.Drawing.Size(59, 23)
        PT10.TabIndex = 456
        '
        'PT9
        '
        PT9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT9.Location = New System.Drawing.Point(141, 229)
        PT9.Margin = New System.Windows.Forms.Padding(0)
        PT9.Name = "PT9"
        PT9.Size = New System.Drawing.Size(59, 23)
        PT9.TabIndex = 455
        '
        'PT8
        '
        PT8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT8.Location = New System.Drawing.Point(141, 204)
        PT8.Margin = New System.Windows.Forms.Padding(0)
        PT8.Name = "PT8"
        PT8.Size = New System.Drawing.Size(59, 23)
        PT8.TabIndex = 454
        '
        'PT7
        '
        PT7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT7.Location = New System.Drawing.Point(141, 180)
        PT7.Margin = New System.Windows.Forms.Padding(0)
        PT7.Name = "PT7"
        PT7.Size = New System.Drawing.Size(59, 23)
        PT7.TabIndex = 453
        '
        'PT6
        '
        PT6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT6.Location = New System.Drawing.Point(141, 155)
        PT6.Margin = New System.Windows.Forms.Padding(0)
        PT6.Name = "PT6"
        PT6.Size = New System.Drawing.Size(59, 23)
        PT6.TabIndex = 452
        '
        'PT5
        '
        PT5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT5.Location = New System.Drawing.Point(141, 129)
        PT5.Margin = New System.Windows.Forms.Padding(0)
        PT5.Name = "PT5"
        PT5.Size = New System.Drawing.Size(59, 23)
        PT5.TabIndex = 451
        '
        'PT4
        '
        PT4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT4.Location = New System.Drawing.Point(141, 106)
        PT4.Margin = New System.Windows.Forms.Padding(0)
        PT4.Name = "PT4"
        PT4.Size = New System.Drawing.Size(59, 23)
        PT4.TabIndex = 450
        '
        'PT2
        '
        PT2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT2.Location = New System.Drawing.Point(141, 54)
        PT2.Margin = New System.Windows.Forms.Padding(0)
        PT2.Name = "PT2"
        PT2.Size = New System.Drawing.Size(59, 23)
        PT2.TabIndex = 449
        '
        'PT3
        '
        PT3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        PT3.Location = New System.Drawing.Point(141, 80)
        PT3.Margin = New System.Windows.Forms.Padding(0)
        PT3.Name = "PT3"
        PT3.Size = New System.Drawing.Size(59, 23)
        PT3.TabIndex = 448
        '
        'cmbS92AirSupply
        '
        cmbS92AirSupply.Font = New System.Drawing.Font("Arial", 8.25!)
        cmbS92AirSupply.FormattingEnabled = True
        cmbS92AirSupply.Items.AddRange(New Object() {"30", "35", "40", "45", "50", "55", "60", "65", "70", "75", "80", "85", "90", "100"})
        cmbS92AirSupply.Location = New System.Drawing.Point(13, 21)
        cmbS92AirSupply.Margin = New System.Windows.Forms.Padding(4)
        cmbS92AirSupply.Name = "cmbS92AirSupply"
        cmbS92AirSupply.Size = New System.Drawing.Size(115, 24)
        cmbS92AirSupply.TabIndex = 32
        ttValve.SetToolTip(cmbS92AirSupply, "Select/Enter Supply Pressure")
        '
        'cmbS92ActOrientation
        '
        cmbS92ActOrientation.BackColor = System.Drawing.SystemColors.Info
        cmbS92ActOrientation.CausesValidation = False
        cmbS92ActOrientation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbS92ActOrientation.Font = New System.Drawing.Font("Arial", 8.25!)
        cmbS92ActOrientation.ItemHeight = 16
        cmbS92ActOrientation.Items.AddRange(New Object() {"Perpendicular To Pipe", "Parallel"})
        cmbS92ActOrientation.Location = New System.Drawing.Point(356, 175)
        cmbS92ActOrientation.Margin = New System.Windows.Forms.Padding(4)
        cmbS92ActOrientation.MaxDropDownItems = 15
        cmbS92ActOrientation.Name = "cmbS92ActOrientation"
        cmbS92ActOrientation.Size = New System.Drawing.Size(201, 24)
        cmbS92ActOrientation.TabIndex = 386
        ttValve.SetToolTip(cmbS92ActOrientation, "Select Valve Type")
        '
        'cmbS92Override
        '
        cmbS92Override.BackColor = System.Drawing.SystemColors.Info
        cmbS92Override.CausesValidation = False
        cmbS92Override.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbS92Override.Font = New System.Drawing.Font("Arial", 8.25!)
        cmbS92Override.ItemHeight = 16
        cmbS92Override.Items.AddRange(New Object() {"None", "Gear Box"})
        cmbS92Override.Location = New System.Drawing.Point(356, 207)
        cmbS92Override.Margin = New System.Windows.Forms.Padding(4)
        cmbS92Override.MaxDropDownItems = 15
        cmbS92Override.Name = "cmbS92Override"
        cmbS92Override.Size = New System.Drawing.Size(201, 24)
        cmbS92Override.TabIndex = 387
        ttValve.SetToolTip(cmbS92Override, "Select Valve Type")
        '
        'gbS92
        '
        gbS92.Controls.Add(Me.rbS92InPlace)
        gbS92.Controls.Add(Me.btS92DataSheet)
        gbS92.Controls.Add(Me.Label37)
        gbS92.Controls.Add(Me.Label43)
        gbS92.Controls.Add(Me.btS92ActSelect)
        gbS92.Controls.Add(Me.cmbS92Override)
        gbS92.Controls.Add(Me.cmbS92ActOrientation)
        gbS92.Controls.Add(Me.Label16)
        gbS92.Controls.Add(Me.Label44)
        gbS92.Controls.Add(Me.GroupBox12)
        gbS92.Controls.Add(Me.gbS92FailSafe)
        gbS92.Controls.Add(Me.GroupBox10)
        gbS92.Controls.Add(Me.GroupBox9)
        gbS92.Controls.Add(Me.GroupBox3)
        gbS92.Location = New System.Drawing.Point(600, 10)
        gbS92.Margin = New System.Windows.Forms.Padding(4)
        gbS92.Name = "gbS92"
        gbS92.Padding = New System.Windows.Forms.Padding(4)
        gbS92.Size = New System.Drawing.Size(651, 346)
        gbS92.TabIndex = 453
        gbS92.TabStop = False
        gbS92.Text = "Actuator Information"
        gbS92.Visible = False
        '
        'rbS92InPlace
        '
        Me.rbS92InPlace.AutoSize = True
        Me.rbS92InPlace.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.rbS92InPlace.Location = New System.Drawing.Point(236, 279)
        Me.rbS92InPlace.Margin = New System.Windows.Forms.Padding(4)
        Me.rbS92InPlace.Name = "rbS92InPlace"
        Me.rbS92InPlace.Size = New System.Drawing.Size(223, 20)
        Me.rbS92InPlace.TabIndex = 4
        Me.rbS92InPlace.Text = "In Place (Lock in Last Position)"
        Me.rbS92InPlace.UseVisualStyleBackColor = True
        Me.rbS92InPlace.Visible = False
        '
        'btS92DataSheet
        '
        btS92DataSheet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        btS92DataSheet.Location = New System.Drawing.Point(8, 245)
        btS92DataSheet.Margin = New System.Windows.Forms.Padding(4)
        btS92DataSheet.Name = "btS92DataSheet"
        btS92DataSheet.Size = New System.Drawing.Size(139, 60)
        btS92DataSheet.TabIndex = 391
        btS92DataSheet.Text = "Generate Data Sheet"
        btS92DataSheet.UseVisualStyleBackColor = True
        btS92DataSheet.Visible = False
        '
        'Label37
        '
        Label37.AutoSize = True
        Label37.Font = New System.Drawing.Font("Arial", 8.25!)
        Label37.Location = New System.Drawing.Point(232, 325)
        Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label37.Name = "Label37"
        Label37.Size = New System.Drawing.Size(254, 16)
        Label37.TabIndex = 390
        Label37.Text = "FCCW - Generally Fail Open Condition"
        Label37.Visible = False
        '
        'Label43
        '
        Label43.AutoSize = True
        Label43.Font = New System.Drawing.Font("Arial", 8.25!)
        Label43.Location = New System.Drawing.Point(192, 308)
        Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label43.Name = "Label43"
        Label43.Size = New System.Drawing.Size(290, 16)
        Label43.TabIndex = 389
        Label43.Text = "Note : FCW  - Generally Fail Close Condition"
        Label43.Visible = False
        '
        'btS92ActSelect
        '
        btS92ActSelect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold)
        btS92ActSelect.Location = New System.Drawing.Point(8, 308)
        btS92ActSelect.Margin = New System.Windows.Forms.Padding(4)
        btS92ActSelect.Name = "btS92ActSelect"
        btS92ActSelect.Size = New System.Drawing.Size(139, 33)
        btS92ActSelect.TabIndex = 388
        btS92ActSelect.Text = "Select Actuator"
        btS92ActSelect.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Label16.Font = New System.Drawing.Font("Arial", 8.25!)
        Label16.Location = New System.Drawing.Point(243, 208)
        Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label16.Name = "Label16"
        Label16.Size = New System.Drawing.Size(124, 17)
        Label16.TabIndex = 385
        Label16.Text = "Manual Override"
        '
        'Label44
        '
        Label44.Font = New System.Drawing.Font("Arial", 8.25!)
        Label44.Location = New System.Drawing.Point(243, 177)
        Label44.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label44.Name = "Label44"
        Label44.Size = New System.Drawing.Size(112, 17)
        Label44.TabIndex = 384
        Label44.Text = "Act Orientation"
        '
        'GroupBox12
        '
        GroupBox12.Controls.Add(Me.txtS92NoSpring)
        GroupBox12.Controls.Add(Me.txtS92ActSize)
        GroupBox12.Controls.Add(Me.txtS92ActModel)
        GroupBox12.Controls.Add(Me.Label40)
        GroupBox12.Controls.Add(Me.Label41)
        GroupBox12.Controls.Add(Me.Label42)
        GroupBox12.Font = New System.Drawing.Font("Arial", 8.25!)
        GroupBox12.Location = New System.Drawing.Point(8, 96)
        GroupBox12.Margin = New System.Windows.Forms.Padding(4)
        GroupBox12.Name = "GroupBox12"
        GroupBox12.Padding = New System.Windows.Forms.Padding(4)
        GroupBox12.Size = New System.Drawing.Size(225, 112)
        GroupBox12.TabIndex = 383
        GroupBox12.TabStop = False
        GroupBox12.Text = "Actuator Selected"
        '
        'txtS92NoSpring
        '
        Me.txtS92NoSpring.BackColor = System.Drawing.SystemColors.Control
        Me.txtS92NoSpring.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS92NoSpring.ForeColor = System.Drawing.Color.Red
        Me.txtS92NoSpring.Location = New System.Drawing.Point(128, 81)
        Me.txtS92NoSpring.Margin = New System.Windows.Forms.Padding(4)
        Me.txtS92NoSpring.Name = "txtS92NoSpring"
        Me.txtS92NoSpring.ReadOnly = True
        Me.txtS92NoSpring.Size = New System.Drawing.Size(68, 23)
        Me.txtS92NoSpring.TabIndex = 222
        '
        'txtS92ActSize
        '
        Me.txtS92ActSize.BackColor = System.Drawing.SystemColors.Control
        Me.txtS92ActSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS92ActSize.ForeColor = System.Drawing.Color.Red
        Me.txtS92ActSize.Location = New System.Drawing.Point(128, 52)
        Me.txtS92ActSize.Margin = New System.Windows.Forms.Padding(4)
        Me.txtS92ActSize.Name = "txtS92ActSize"
        Me.txtS92ActSize.ReadOnly = True
        Me.txtS92ActSize.Size = New System.Drawing.Size(68, 23)
        Me.txtS92ActSize.TabIndex = 221
        '
        'txtS92ActModel
        '
        Me.txtS92ActModel.BackColor = System.Drawing.SystemColors.Control
        Me.txtS92ActModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtS92ActModel.ForeColor = System.Drawing.Color.Red
        Me.txtS92ActModel.Location = New System.Drawing.Point(128, 23)
        Me.txtS92ActModel.Margin = New System.Windows.Forms.Padding(4)
        Me.txtS92ActModel.Name = "txtS92ActModel"
        Me.txtS92ActModel.ReadOnly = True
        Me.txtS92ActModel.Size = New System.Drawing.Size(68, 23)
        Me.txtS92ActModel.TabIndex = 220
        '
        'Label40
        '
        Label40.Font = New System.Drawing.Font("Arial", 8.25!)
        Label40.Location = New System.Drawing.Point(8, 27)
        Label40.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label40.Name = "Label40"
        Label40.Size = New System.Drawing.Size(112, 17)
        Label40.TabIndex = 217
        Label40.Text = "Actuator Model"
        '
        'Label41
        '
        Label41.Font = New System.Drawing.Font("Arial", 8.25!)
        Label41.Location = New System.Drawing.Point(9, 55)
        Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label41.Name = "Label41"
        Label41.Size = New System.Drawing.Size(112, 17)
        Label41.TabIndex = 218
        Label41.Text = "Actuator Size"
        '
        'Label42
        '
        Label42.Font = New System.Drawing.Font("Arial", 8.25!)
        Label42.Location = New System.Drawing.Point(9, 85)
        Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(104, 17)
        Label42.TabIndex = 219
        Label42.Text = "No. of Spring"
        '
        'gbS92FailSafe
        '
        gbS92FailSafe.Controls.Add(Me.rbS92FO)
        gbS92FailSafe.Controls.Add(Me.rbS92FC)
        gbS92FailSafe.Font = New System.Drawing.Font("Arial", 8.25!)
        gbS92FailSafe.Location = New System.Drawing.Point(243, 95)
        gbS92FailSafe.Margin = New System.Windows.Forms.Padding(4)
        gbS92FailSafe.Name = "gbS92FailSafe"
        gbS92FailSafe.Padding = New System.Windows.Forms.Padding(4)
        gbS92FailSafe.Size = New System.Drawing.Size(399, 71)
        gbS92FailSafe.TabIndex = 243
        gbS92FailSafe.TabStop = False
        gbS92FailSafe.Text = "Fail Safe Condition"
        '
        'rbS92FO
        '
        Me.rbS92FO.AutoSize = True
        Me.rbS92FO.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.rbS92FO.Location = New System.Drawing.Point(8, 44)
        Me.rbS92FO.Margin = New System.Windows.Forms.Padding(4)
        Me.rbS92FO.Name = "rbS92FO"
        Me.rbS92FO.Size = New System.Drawing.Size(304, 20)
        Me.rbS92FO.TabIndex = 3
        Me.rbS92FO.Text = "Fail Open (Fail Counter Clockwise - FCCW)"
        Me.rbS92FO.UseVisualStyleBackColor = True
        '
        'rbS92FC
        '
        Me.rbS92FC.AutoSize = True
        Me.rbS92FC.Checked = True
        Me.rbS92FC.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.rbS92FC.Location = New System.Drawing.Point(8, 21)
        Me.rbS92FC.Margin = New System.Windows.Forms.Padding(4)
        Me.rbS92FC.Name = "rbS92FC"
        Me.rbS92FC.Size = New System.Drawing.Size(240, 20)
        Me.rbS92FC.TabIndex = 2
        Me.rbS92FC.TabStop = True
        Me.rbS92FC.Text = "Fail Close (Fail Clockwise - FCW)"
        Me.rbS92FC.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        GroupBox10.Controls.Add(Me.Label6)
        GroupBox10.Controls.Add(Me.lblS92SupplyPressUnit)
        GroupBox10.Controls.Add(Me.cmbS92AirSupply)
        GroupBox10.Font = New System.Drawing.Font("Arial", 8.25!)
        GroupBox10.Location = New System.Drawing.Point(8, 15)
        GroupBox10.Margin = New System.Windows.Forms.Padding(4)
        GroupBox10.Name = "GroupBox10"
        GroupBox10.Padding = New System.Windows.Forms.Padding(4)
        GroupBox10.Size = New System.Drawing.Size(225, 76)
        GroupBox10.TabIndex = 242
        GroupBox10.TabStop = False
        GroupBox10.Text = "Supply Pressure"
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Crimson
        Me.Label6.Location = New System.Drawing.Point(15, 52)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(167, 17)
        Me.Label6.TabIndex = 204
        Me.Label6.Text = "Label6"
        Me.Label6.Visible = False
        '
        'lblS92SupplyPressUnit
        '
        Me.lblS92SupplyPressUnit.AutoSize = True
        Me.lblS92SupplyPressUnit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic)
        Me.lblS92SupplyPressUnit.Location = New System.Drawing.Point(137, 25)
        Me.lblS92SupplyPressUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblS92SupplyPressUnit.Name = "lblS92SupplyPressUnit"
        Me.lblS92SupplyPressUnit.Size = New System.Drawing.Size(41, 16)
        Me.lblS92SupplyPressUnit.TabIndex = 176
        Me.lblS92SupplyPressUnit.Text = "Dunit"
        '
        'GroupBox9
        '
        GroupBox9.Controls.Add(Me.rbS92SpringRetrun)
        GroupBox9.Controls.Add(Me.rbS92Double)
        GroupBox9.Font = New System.Drawing.Font("Arial", 8.25!)
        GroupBox9.Location = New System.Drawing.Point(243, 12)
        GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        GroupBox9.Name = "GroupBox9"
        GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        GroupBox9.Size = New System.Drawing.Size(136, 79)
        GroupBox9.TabIndex = 241
        GroupBox9.TabStop = False
        GroupBox9.Text = "Actuator Type"
        '
        'rbS92SpringRetrun
        '
        Me.rbS92SpringRetrun.AutoSize = True
        Me.rbS92SpringRetrun.Checked = True
        Me.rbS92SpringRetrun.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.rbS92SpringRetrun.Location = New System.Drawing.Point(8, 23)
        Me.rbS92SpringRetrun.Margin = New System.Windows.Forms.Padding(4)
        Me.rbS92SpringRetrun.Name = "rbS92SpringRetrun"
        Me.rbS92SpringRetrun.Size = New System.Drawing.Size(117, 20)
        Me.rbS92SpringRetrun.TabIndex = 1
        Me.rbS92SpringRetrun.TabStop = True
        Me.rbS92SpringRetrun.Text = "Spring Return"
        Me.rbS92SpringRetrun.UseVisualStyleBackColor = True
        '
        'rbS92Double
        '
        Me.rbS92Double.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.rbS92Double.Location = New System.Drawing.Point(8, 43)
        Me.rbS92Double.Margin = New System.Windows.Forms.Padding(4)
        Me.rbS92Double.Name = "rbS92Double"
        Me.rbS92Double.Size = New System.Drawing.Size(121, 22)
        Me.rbS92Double.TabIndex = 0
        Me.rbS92Double.Text = "Double Acting"
        Me.rbS92Double.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        GroupBox3.Controls.Add(Me.rbS981)
        GroupBox3.Controls.Add(Me.rbS921)
        GroupBox3.Font = New System.Drawing.Font("Arial", 8.25!)
        GroupBox3.Location = New System.Drawing.Point(384, 12)
        GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        GroupBox3.Name = "GroupBox3"
        GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        GroupBox3.Size = New System.Drawing.Size(257, 76)
        GroupBox3.TabIndex = 240
        GroupBox3.TabStop = False
        GroupBox3.Text = "Series"
        '
        'rbS981
        '
        Me.rbS981.AutoSize = True
        Me.rbS981.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.rbS981.Location = New System.Drawing.Point(8, 48)
        Me.rbS981.Margin = New System.Windows.Forms.Padding(4)
        Me.rbS981.Name = "rbS981"
        Me.rbS981.Size = New System.Drawing.Size(192, 20)
        Me.rbS981.TabIndex = 1
        Me.rbS981.TabStop = True
        Me.rbS981.Text = "S98 Scotch Yoke Actuator"
        Me.rbS981.UseVisualStyleBackColor = True
        '
        'rbS921
        '
        Me.rbS921.AutoSize = True
        Me.rbS921.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.rbS921.Location = New System.Drawing.Point(8, 22)
        Me.rbS921.Margin = New System.Windows.Forms.Padding(4)
        Me.rbS921.Name = "rbS921"
        Me.rbS921.Size = New System.Drawing.Size(222, 20)
        Me.rbS921.TabIndex = 0
        Me.rbS921.TabStop = True
        Me.rbS921.Text = "S92/93 Rack && Pinion Actuator"
        Me.rbS921.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        GroupBox14.Controls.Add(Me.GroupBox22)
        GroupBox14.Controls.Add(Me.lblActSeries)
        GroupBox14.Controls.Add(Me.GroupBox18)
        GroupBox14.Controls.Add(Me.GroupBox20)
        GroupBox14.Controls.Add(Me.btnGet)
        GroupBox14.Controls.Add(Me.cmbEC)
        GroupBox14.Controls.Add(Me.Label63)
        GroupBox14.Controls.Add(Me.GroupBox19)
        GroupBox14.Controls.Add(Me.GroupBox17)
        GroupBox14.Controls.Add(Me.GroupBox16)
        GroupBox14.Controls.Add(Me.dgv)
        GroupBox14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBox14.Location = New System.Drawing.Point(1267, 7)
        GroupBox14.Margin = New System.Windows.Forms.Padding(4)
        GroupBox14.Name = "GroupBox14"
        GroupBox14.Padding = New System.Windows.Forms.Padding(4)
        GroupBox14.Size = New System.Drawing.Size(30, 747)
        GroupBox14.TabIndex = 454
        GroupBox14.TabStop = False
        GroupBox14.Text = "S54 Sensor"
        GroupBox14.Visible = False
        '
        'GroupBox22
        '
        GroupBox22.Controls.Add(Me.rbAllSizes)
        GroupBox22.Controls.Add(Me.rb255)
        GroupBox22.Controls.Add(Me.rb210)
        GroupBox22.Controls.Add(Me.rb160)
        GroupBox22.Controls.Add(Me.rb128)
        GroupBox22.Controls.Add(Me.rb119)
        GroupBox22.Controls.Add(Me.rb93)
        GroupBox22.Controls.Add(Me.rb83)
        GroupBox22.Controls.Add(Me.rb63)
        GroupBox22.Location = New System.Drawing.Point(19, 180)
        GroupBox22.Margin = New System.Windows.Forms.Padding(4)
        GroupBox22.Name = "GroupBox22"
        GroupBox22.Padding = New System.Windows.Forms.Padding(4)
        GroupBox22.Size = New System.Drawing.Size(525, 76)
        GroupBox22.TabIndex = 33
        GroupBox22.TabStop = False
        GroupBox22.Text = "Sizes"
        '
        'rbAllSizes
        '
        Me.rbAllSizes.Location = New System.Drawing.Point(79, 47)
        Me.rbAllSizes.Margin = New System.Windows.Forms.Padding(4)
        Me.rbAllSizes.Name = "rbAllSizes"
        Me.rbAllSizes.Size = New System.Drawing.Size(108, 22)
        Me.rbAllSizes.TabIndex = 12
        Me.rbAllSizes.TabStop = True
        Me.rbAllSizes.Text = "All Sizes"
        Me.rbAllSizes.UseVisualStyleBackColor = True
        '
        'rb255
        '
        Me.rb255.Location = New System.Drawing.Point(12, 47)
        Me.rb255.Margin = New System.Windows.Forms.Padding(4)
        Me.rb255.Name = "rb255"
        Me.rb255.Size = New System.Drawing.Size(61, 18)
        Me.rb255.TabIndex = 11
        Me.rb255.TabStop = True
        Me.rb255.Text = "255"
        Me.rb255.UseVisualStyleBackColor = True
        '
        'rb210
        '
        Me.rb210.Location = New System.Drawing.Point(404, 21)
        Me.rb210.Margin = New System.Windows.Forms.Padding(4)
        Me.rb210.Name = "rb210"
        Me.rb210.Size = New System.Drawing.Size(61, 18)
        Me.rb210.TabIndex = 10
        Me.rb210.TabStop = True
        Me.rb210.Text = "210"
        Me.rb210.UseVisualStyleBackColor = True
        '
        'rb160
        '
        Me.rb160.Location = New System.Drawing.Point(339, 21)
        Me.rb160.Margin = New System.Windows.Forms.Padding(4)
        Me.rb160.Name = "rb160"
        Me.rb160.Size = New System.Drawing.Size(61, 18)
        Me.rb160.TabIndex = 9
        Me.rb160.TabStop = True
        Me.rb160.Text = "160"
        Me.rb160.UseVisualStyleBackColor = True
        '
        'rb128
        '
        Me.rb128.Location = New System.Drawing.Point(273, 21)
        Me.rb128.Margin = New System.Windows.Forms.Padding(4)
        Me.rb128.Name = "rb128"
        Me.rb128.Size = New System.Drawing.Size(61, 18)
        Me.rb128.TabIndex = 8
        Me.rb128.TabStop = True
        Me.rb128.Text = "128"
        Me.rb128.UseVisualStyleBackColor = True
        '
        'rb119
        '
        Me.rb119.Location = New System.Drawing.Point(208, 21)
        Me.rb119.Margin = New System.Windows.Forms.Padding(4)
        Me.rb119.Name = "rb119"
        Me.rb119.Size = New System.Drawing.Size(61, 18)
        Me.rb119.TabIndex = 7
        Me.rb119.TabStop = True
        Me.rb119.Text = "119"
        Me.rb119.UseVisualStyleBackColor = True
        '
        'rb93
        '
        Me.rb93.Location = New System.Drawing.Point(143, 21)
        Me.rb93.Margin = New System.Windows.Forms.Padding(4)
        Me.rb93.Name = "rb93"
        Me.rb93.Size = New System.Drawing.Size(61, 18)
        Me.rb93.TabIndex = 6
        Me.rb93.TabStop = True
        Me.rb93.Text = "93"
        Me.rb93.UseVisualStyleBackColor = True
        '
        'rb83
        '
        Me.rb83.Location = New System.Drawing.Point(77, 21)
        Me.rb83.Margin = New System.Windows.Forms.Padding(4)
        Me.rb83.Name = "rb83"
        Me.rb83.Size = New System.Drawing.Size(61, 18)
        Me.rb83.TabIndex = 5
        Me.rb83.TabStop = True
        Me.rb83.Text = "83"
        Me.rb83.UseVisualStyleBackColor = True
        '
        'rb63
        '
        Me.rb63.Location = New System.Drawing.Point(12, 21)
        Me.rb63.Margin = New System.Windows.Forms.Padding(4)
        Me.rb63.Name = "rb63"
        Me.rb63.Size = New System.Drawing.Size(61, 18)
        Me.rb63.TabIndex = 4
        Me.rb63.TabStop = True
        Me.rb63.Text = "63"
        Me.rb63.UseVisualStyleBackColor = True
        '
        'lblActSeries
        '
        Me.lblActSeries.AutoSize = True
        Me.lblActSeries.Font = New System.Drawing.Font("Arial", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActSeries.Location = New System.Drawing.Point(24, 23)
        Me.lblActSeries.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblActSeries.Name = "lblActSeries"
        Me.lblActSeries.Size = New System.Drawing.Size(69, 19)
        Me.lblActSeries.TabIndex = 0
        Me.lblActSeries.Text = "Label51"
        '
        'GroupBox18
        '
        GroupBox18.Controls.Add(Me.rbAssembly)
        GroupBox18.Controls.Add(Me.rbFixed)
        GroupBox18.Controls.Add(Me.rbAdjustabile)
        GroupBox18.Controls.Add(Me.rbHV)
        GroupBox18.Location = New System.Drawing.Point(327, 14)
        GroupBox18.Margin = New System.Windows.Forms.Padding(4)
        GroupBox18.Name = "GroupBox18"
        GroupBox18.Padding = New System.Windows.Forms.Padding(4)
        GroupBox18.Size = New System.Drawing.Size(217, 119)
        GroupBox18.TabIndex = 26
        GroupBox18.TabStop = False
        GroupBox18.Text = "Activator Type"
        '
        'rbAssembly
        '
        Me.rbAssembly.AutoSize = True
        Me.rbAssembly.Enabled = False
        Me.rbAssembly.Location = New System.Drawing.Point(9, 85)
        Me.rbAssembly.Margin = New System.Windows.Forms.Padding(4)
        Me.rbAssembly.Name = "rbAssembly"
        Me.rbAssembly.Size = New System.Drawing.Size(89, 20)
        Me.rbAssembly.TabIndex = 23
        Me.rbAssembly.TabStop = True
        Me.rbAssembly.Text = "Assembly"
        Me.rbAssembly.UseVisualStyleBackColor = True
        '
        'rbFixed
        '
        Me.rbFixed.AutoSize = True
        Me.rbFixed.Enabled = False
        Me.rbFixed.Location = New System.Drawing.Point(9, 18)
        Me.rbFixed.Margin = New System.Windows.Forms.Padding(4)
        Me.rbFixed.Name = "rbFixed"
        Me.rbFixed.Size = New System.Drawing.Size(125, 20)
        Me.rbFixed.TabIndex = 20
        Me.rbFixed.TabStop = True
        Me.rbFixed.Text = "Non-Adjustable"
        Me.rbFixed.UseVisualStyleBackColor = True
        '
        'rbAdjustabile
        '
        Me.rbAdjustabile.AutoSize = True
        Me.rbAdjustabile.Enabled = False
        Me.rbAdjustabile.Location = New System.Drawing.Point(9, 41)
        Me.rbAdjustabile.Margin = New System.Windows.Forms.Padding(4)
        Me.rbAdjustabile.Name = "rbAdjustabile"
        Me.rbAdjustabile.Size = New System.Drawing.Size(95, 20)
        Me.rbAdjustabile.TabIndex = 21
        Me.rbAdjustabile.TabStop = True
        Me.rbAdjustabile.Text = "Adjustable"
        Me.rbAdjustabile.UseVisualStyleBackColor = True
        '
        'rbHV
        '
        Me.rbHV.AutoSize = True
        Me.rbHV.Enabled = False
        Me.rbHV.Location = New System.Drawing.Point(9, 63)
        Me.rbHV.Margin = New System.Windows.Forms.Padding(4)
        Me.rbHV.Name = "rbHV"
        Me.rbHV.Size = New System.Drawing.Size(189, 20)
        Me.rbHV.TabIndex = 22
        Me.rbHV.TabStop = True
        Me.rbHV.Text = "High Visibility - Adjustable"
        Me.rbHV.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        GroupBox20.Controls.Add(Me.GroupBox15)
        GroupBox20.Controls.Add(Me.txtSILR)
        GroupBox20.Controls.Add(Me.txtHC)
        GroupBox20.Controls.Add(Me.txtGPC)
        GroupBox20.Controls.Add(Me.txtSF)
        GroupBox20.Controls.Add(Me.txtOV)
        GroupBox20.Controls.Add(Me.txtBPN)
        GroupBox20.Controls.Add(Me.txtKit)
        GroupBox20.Controls.Add(Me.Label73)
        GroupBox20.Controls.Add(Me.Label74)
        GroupBox20.Controls.Add(Me.Label69)
        GroupBox20.Controls.Add(Me.Label68)
        GroupBox20.Controls.Add(Me.Label67)
        GroupBox20.Controls.Add(Me.Label65)
        GroupBox20.Controls.Add(Me.Label64)
        GroupBox20.Location = New System.Drawing.Point(19, 293)
        GroupBox20.Margin = New System.Windows.Forms.Padding(4)
        GroupBox20.Name = "GroupBox20"
        GroupBox20.Padding = New System.Windows.Forms.Padding(4)
        GroupBox20.Size = New System.Drawing.Size(525, 449)
        GroupBox20.TabIndex = 30
        GroupBox20.TabStop = False
        '
        'GroupBox15
        '
        GroupBox15.Controls.Add(Me.txtYC63)
        GroupBox15.Controls.Add(Me.txtYC60)
        GroupBox15.Controls.Add(Me.Label48)
        GroupBox15.Controls.Add(Me.txtYC62)
        GroupBox15.Controls.Add(Me.Label72)
        GroupBox15.Controls.Add(Me.Label76)
        GroupBox15.Controls.Add(Me.txtMC)
        GroupBox15.Controls.Add(Me.Label77)
        GroupBox15.Controls.Add(Me.Label71)
        GroupBox15.Controls.Add(Me.Label78)
        GroupBox15.Controls.Add(Me.Label70)
        GroupBox15.Controls.Add(Me.txtSCS60)
        GroupBox15.Controls.Add(Me.txtSCS62)
        GroupBox15.Controls.Add(Me.txtSCS63)
        GroupBox15.Location = New System.Drawing.Point(12, 204)
        GroupBox15.Margin = New System.Windows.Forms.Padding(4)
        GroupBox15.Name = "GroupBox15"
        GroupBox15.Padding = New System.Windows.Forms.Padding(4)
        GroupBox15.Size = New System.Drawing.Size(458, 236)
        GroupBox15.TabIndex = 32
        GroupBox15.TabStop = False
        GroupBox15.Text = "Accessories"
        '
        'txtYC63
        '
        Me.txtYC63.BackColor = System.Drawing.SystemColors.Control
        Me.txtYC63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYC63.Location = New System.Drawing.Point(163, 149)
        Me.txtYC63.Margin = New System.Windows.Forms.Padding(4)
        Me.txtYC63.Name = "txtYC63"
        Me.txtYC63.Size = New System.Drawing.Size(280, 23)
        Me.txtYC63.TabIndex = 28
        '
        'txtYC60
        '
        Me.txtYC60.BackColor = System.Drawing.SystemColors.Control
        Me.txtYC60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYC60.Location = New System.Drawing.Point(163, 201)
        Me.txtYC60.Margin = New System.Windows.Forms.Padding(4)
        Me.txtYC60.Name = "txtYC60"
        Me.txtYC60.Size = New System.Drawing.Size(280, 23)
        Me.txtYC60.TabIndex = 26
        '
        'Label48
        '
        Label48.AutoSize = True
        Label48.Location = New System.Drawing.Point(22, 25)
        Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(107, 16)
        Label48.TabIndex = 31
        Label48.Text = "Sensor Cordset"
        '
        'txtYC62
        '
        Me.txtYC62.BackColor = System.Drawing.SystemColors.Control
        Me.txtYC62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYC62.Location = New System.Drawing.Point(163, 175)
        Me.txtYC62.Margin = New System.Windows.Forms.Padding(4)
        Me.txtYC62.Name = "txtYC62"
        Me.txtYC62.Size = New System.Drawing.Size(280, 23)
        Me.txtYC62.TabIndex = 27
        '
        'Label72
        '
        Label72.AutoSize = True
        Label72.Location = New System.Drawing.Point(22, 114)
        Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label72.Name = "Label72"
        Label72.Size = New System.Drawing.Size(127, 16)
        Label72.TabIndex = 7
        Label72.Text = "S-Connector (S60)"
        '
        'Label76
        '
        Label76.AutoSize = True
        Label76.Location = New System.Drawing.Point(17, 154)
        Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label76.Name = "Label76"
        Label76.Size = New System.Drawing.Size(126, 16)
        Label76.TabIndex = 13
        Label76.Text = "Y-Connector (S63)"
        '
        'txtMC
        '
        Me.txtMC.BackColor = System.Drawing.SystemColors.Control
        Me.txtMC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMC.Location = New System.Drawing.Point(163, 25)
        Me.txtMC.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMC.Name = "txtMC"
        Me.txtMC.Size = New System.Drawing.Size(280, 23)
        Me.txtMC.TabIndex = 30
        '
        'Label77
        '
        Label77.AutoSize = True
        Label77.Location = New System.Drawing.Point(17, 179)
        Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label77.Name = "Label77"
        Label77.Size = New System.Drawing.Size(126, 16)
        Label77.TabIndex = 12
        Label77.Text = "Y-Connector (S62)"
        '
        'Label71
        '
        Label71.AutoSize = True
        Label71.Location = New System.Drawing.Point(22, 89)
        Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label71.Name = "Label71"
        Label71.Size = New System.Drawing.Size(127, 16)
        Label71.TabIndex = 8
        Label71.Text = "S-Connector (S62)"
        '
        'Label78
        '
        Label78.AutoSize = True
        Label78.Location = New System.Drawing.Point(17, 204)
        Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label78.Name = "Label78"
        Label78.Size = New System.Drawing.Size(126, 16)
        Label78.TabIndex = 11
        Label78.Text = "Y-Connector (S60)"
        '
        'Label70
        '
        Label70.AutoSize = True
        Label70.Location = New System.Drawing.Point(22, 61)
        Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label70.Name = "Label70"
        Label70.Size = New System.Drawing.Size(127, 16)
        Label70.TabIndex = 9
        Label70.Text = "S-Connector (S63)"
        '
        'txtSCS60
        '
        Me.txtSCS60.BackColor = System.Drawing.SystemColors.Control
        Me.txtSCS60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSCS60.Location = New System.Drawing.Point(163, 114)
        Me.txtSCS60.Margin = New System.Windows.Forms.Padding(4)
    End Sub

End Class
