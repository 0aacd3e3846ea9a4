Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'txtSCS60
        '
        Me.txtSCS60.Name = "txtSCS60"
        Me.txtSCS60.Size = New System.Drawing.Size(280, 23)
        Me.txtSCS60.TabIndex = 22
        '
        'txtSCS62
        '
        Me.txtSCS62.BackColor = System.Drawing.SystemColors.Control
        Me.txtSCS62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSCS62.Location = New System.Drawing.Point(163, 88)
        Me.txtSCS62.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSCS62.Name = "txtSCS62"
        Me.txtSCS62.Size = New System.Drawing.Size(280, 23)
        Me.txtSCS62.TabIndex = 23
        '
        'txtSCS63
        '
        Me.txtSCS63.BackColor = System.Drawing.SystemColors.Control
        Me.txtSCS63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSCS63.Location = New System.Drawing.Point(163, 62)
        Me.txtSCS63.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSCS63.Name = "txtSCS63"
        Me.txtSCS63.Size = New System.Drawing.Size(280, 23)
        Me.txtSCS63.TabIndex = 24
        '
        'txtSILR
        '
        Me.txtSILR.BackColor = System.Drawing.SystemColors.Control
        Me.txtSILR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSILR.Location = New System.Drawing.Point(175, 178)
        Me.txtSILR.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSILR.Name = "txtSILR"
        Me.txtSILR.Size = New System.Drawing.Size(280, 23)
        Me.txtSILR.TabIndex = 21
        '
        'txtHC
        '
        Me.txtHC.BackColor = System.Drawing.SystemColors.Control
        Me.txtHC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHC.Location = New System.Drawing.Point(175, 151)
        Me.txtHC.Margin = New System.Windows.Forms.Padding(4)
        Me.txtHC.Name = "txtHC"
        Me.txtHC.Size = New System.Drawing.Size(280, 23)
        Me.txtHC.TabIndex = 20
        '
        'txtGPC
        '
        Me.txtGPC.BackColor = System.Drawing.SystemColors.Control
        Me.txtGPC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGPC.Location = New System.Drawing.Point(175, 124)
        Me.txtGPC.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGPC.Name = "txtGPC"
        Me.txtGPC.Size = New System.Drawing.Size(280, 23)
        Me.txtGPC.TabIndex = 19
        '
        'txtSF
        '
        Me.txtSF.BackColor = System.Drawing.SystemColors.Control
        Me.txtSF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSF.Location = New System.Drawing.Point(175, 97)
        Me.txtSF.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSF.Name = "txtSF"
        Me.txtSF.Size = New System.Drawing.Size(280, 23)
        Me.txtSF.TabIndex = 18
        '
        'txtOV
        '
        Me.txtOV.BackColor = System.Drawing.SystemColors.Control
        Me.txtOV.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOV.Location = New System.Drawing.Point(175, 70)
        Me.txtOV.Margin = New System.Windows.Forms.Padding(4)
        Me.txtOV.Name = "txtOV"
        Me.txtOV.Size = New System.Drawing.Size(280, 23)
        Me.txtOV.TabIndex = 17
        '
        'txtBPN
        '
        Me.txtBPN.BackColor = System.Drawing.SystemColors.Control
        Me.txtBPN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBPN.Location = New System.Drawing.Point(175, 43)
        Me.txtBPN.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBPN.Name = "txtBPN"
        Me.txtBPN.ReadOnly = True
        Me.txtBPN.Size = New System.Drawing.Size(280, 23)
        Me.txtBPN.TabIndex = 16
        '
        'txtKit
        '
        Me.txtKit.BackColor = System.Drawing.SystemColors.Control
        Me.txtKit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKit.Location = New System.Drawing.Point(175, 16)
        Me.txtKit.Margin = New System.Windows.Forms.Padding(4)
        Me.txtKit.Name = "txtKit"
        Me.txtKit.ReadOnly = True
        Me.txtKit.Size = New System.Drawing.Size(280, 23)
        Me.txtKit.TabIndex = 15
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(13, 178)
        Me.Label73.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(72, 16)
        Me.Label73.TabIndex = 6
        Me.Label73.Text = "SIL Rating"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(13, 151)
        Me.Label74.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(133, 16)
        Me.Label74.TabIndex = 5
        Me.Label74.Text = "Hazardous Location"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(13, 124)
        Me.Label69.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(90, 16)
        Me.Label69.TabIndex = 4
        Me.Label69.Text = "Certifications"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(13, 97)
        Me.Label68.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(126, 16)
        Me.Label68.TabIndex = 3
        Me.Label68.Text = "Switching Function"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(13, 70)
        Me.Label67.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(122, 16)
        Me.Label67.TabIndex = 2
        Me.Label67.Text = "Operating Voltage"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(13, 43)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(128, 16)
        Me.Label65.TabIndex = 1
        Me.Label65.Text = "Northwind Sensor Part #"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(13, 16)
        Me.Label64.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(86, 16)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "Mounting Kit"
        '
        'btnGet
        '
        Me.btnGet.Location = New System.Drawing.Point(449, 262)
        Me.btnGet.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGet.Name = "btnGet"
        Me.btnGet.Size = New System.Drawing.Size(68, 28)
        Me.btnGet.TabIndex = 31
        Me.btnGet.Text = "Get"
        Me.btnGet.UseVisualStyleBackColor = True
        '
        'cmbEC
        '
        Me.cmbEC.DropDownWidth = 150
        Me.cmbEC.FormattingEnabled = True
        Me.cmbEC.Location = New System.Drawing.Point(160, 262)
        Me.cmbEC.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbEC.Name = "cmbEC"
        Me.cmbEC.Size = New System.Drawing.Size(275, 24)
        Me.cmbEC.TabIndex = 29
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(21, 265)
        Me.Label63.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(125, 16)
        Me.Label63.TabIndex = 28
        Me.Label63.Text = "Connection Type"
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.rbYes)
        Me.GroupBox19.Controls.Add(Me.rbNo)
        Me.GroupBox19.Location = New System.Drawing.Point(327, 133)
        Me.GroupBox19.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox19.Size = New System.Drawing.Size(217, 46)
        Me.GroupBox19.TabIndex = 27
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Integral Solenoid Connector"
        '
        'rbYes
        '
        Me.rbYes.Location = New System.Drawing.Point(12, 18)
        Me.rbYes.Margin = New System.Windows.Forms.Padding(4)
        Me.rbYes.Name = "rbYes"
        Me.rbYes.Size = New System.Drawing.Size(84, 20)
        Me.rbYes.TabIndex = 3
        Me.rbYes.TabStop = True
        Me.rbYes.Text = "Yes"
        Me.rbYes.UseVisualStyleBackColor = True
        '
        'rbNo
        '
        Me.rbNo.Location = New System.Drawing.Point(104, 18)
        Me.rbNo.Margin = New System.Windows.Forms.Padding(4)
        Me.rbNo.Name = "rbNo"
        Me.rbNo.Size = New System.Drawing.Size(52, 21)
        Me.rbNo.TabIndex = 4
        Me.rbNo.TabStop = True
        Me.rbNo.Text = "No"
        Me.rbNo.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.rbACDC)
        Me.GroupBox17.Controls.Add(Me.rbPNP)
        Me.GroupBox17.Controls.Add(Me.rbAS)
        Me.GroupBox17.Controls.Add(Me.rbDC)
        Me.GroupBox17.Controls.Add(Me.rbDCWM)
        Me.GroupBox17.Controls.Add(Me.rbIS)
        Me.GroupBox17.Location = New System.Drawing.Point(19, 59)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Size = New System.Drawing.Size(300, 119)
        Me.GroupBox17.TabIndex = 25
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Sensor Type – Signal Output"
        '
        'rbACDC
        '
        Me.rbACDC.AutoSize = True
        Me.rbACDC.Location = New System.Drawing.Point(168, 53)
        Me.rbACDC.Margin = New System.Windows.Forms.Padding(4)
        Me.rbACDC.Name = "rbACDC"
        Me.rbACDC.Size = New System.Drawing.Size(72, 20)
        Me.rbACDC.TabIndex = 17
        Me.rbACDC.TabStop = True
        Me.rbACDC.Text = "AC/DC"
        Me.rbACDC.UseVisualStyleBackColor = True
        '
        'rbPNP
        '
        Me.rbPNP.AutoSize = True
        Me.rbPNP.Location = New System.Drawing.Point(9, 26)
        Me.rbPNP.Margin = New System.Windows.Forms.Padding(4)
        Me.rbPNP.Name = "rbPNP"
        Me.rbPNP.Size = New System.Drawing.Size(122, 20)
        Me.rbPNP.TabIndex = 9
        Me.rbPNP.TabStop = True
        Me.rbPNP.Text = "DC 3-wire PNP"
        Me.rbPNP.UseVisualStyleBackColor = True
        '
        'rbAS
        '
        Me.rbAS.AutoSize = True
        Me.rbAS.Location = New System.Drawing.Point(168, 26)
        Me.rbAS.Margin = New System.Windows.Forms.Padding(4)
        Me.rbAS.Name = "rbAS"
        Me.rbAS.Size = New System.Drawing.Size(114, 20)
        Me.rbAS.TabIndex = 13
        Me.rbAS.TabStop = True
        Me.rbAS.Text = "AS-i Interface"
        Me.rbAS.UseVisualStyleBackColor = True
        '
        'rbDC
        '
        Me.rbDC.AutoSize = True
        Me.rbDC.Location = New System.Drawing.Point(169, 80)
        Me.rbDC.Margin = New System.Windows.Forms.Padding(4)
        Me.rbDC.Name = "rbDC"
        Me.rbDC.Size = New System.Drawing.Size(91, 20)
        Me.rbDC.TabIndex = 14
        Me.rbDC.TabStop = True
        Me.rbDC.Text = "DC 2-wire"
        Me.rbDC.UseVisualStyleBackColor = True
        '
        'rbDCWM
        '
        Me.rbDCWM.AutoSize = True
        Me.rbDCWM.Location = New System.Drawing.Point(9, 80)
        Me.rbDCWM.Margin = New System.Windows.Forms.Padding(4)
        Me.rbDCWM.Name = "rbDCWM"
        Me.rbDCWM.Size = New System.Drawing.Size(145, 20)
        Me.rbDCWM.TabIndex = 15
        Me.rbDCWM.TabStop = True
        Me.rbDCWM.Text = "DC 2-wire Haz Loc"
        Me.rbDCWM.UseVisualStyleBackColor = True
        '
        'rbIS
        '
        Me.rbIS.AutoSize = True
        Me.rbIS.Enabled = False
        Me.rbIS.Location = New System.Drawing.Point(9, 53)
        Me.rbIS.Margin = New System.Windows.Forms.Padding(4)
        Me.rbIS.Name = "rbIS"
        Me.rbIS.Size = New System.Drawing.Size(131, 20)
        Me.rbIS.TabIndex = 16
        Me.rbIS.TabStop = True
        Me.rbIS.Text = "Intrinsically Safe"
        Me.rbIS.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.rbImperial)
        Me.GroupBox16.Controls.Add(Me.rbMetric)
        Me.GroupBox16.Location = New System.Drawing.Point(115, 14)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Size = New System.Drawing.Size(204, 43)
        Me.GroupBox16.TabIndex = 24
        Me.GroupBox16.TabStop = False
        '
        'rbImperial
        '
        Me.rbImperial.AutoSize = True
        Me.rbImperial.Enabled = False
        Me.rbImperial.Location = New System.Drawing.Point(11, 14)
        Me.rbImperial.Margin = New System.Windows.Forms.Padding(4)
        Me.rbImperial.Name = "rbImperial"
        Me.rbImperial.Size = New System.Drawing.Size(78, 20)
        Me.rbImperial.TabIndex = 6
        Me.rbImperial.TabStop = True
        Me.rbImperial.Text = "Imperial"
        Me.rbImperial.UseVisualStyleBackColor = True
        '
        'rbMetric
        '
        Me.rbMetric.AutoSize = True
        Me.rbMetric.Enabled = False
        Me.rbMetric.Location = New System.Drawing.Point(96, 14)
        Me.rbMetric.Margin = New System.Windows.Forms.Padding(4)
        Me.rbMetric.Name = "rbMetric"
        Me.rbMetric.Size = New System.Drawing.Size(67, 20)
        Me.rbMetric.TabIndex = 7
        Me.rbMetric.TabStop = True
        Me.rbMetric.Text = "Metric"
        Me.rbMetric.UseVisualStyleBackColor = True
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.dgv.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.DisplayedCells
        Me.dgv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv.Location = New System.Drawing.Point(19, 300)
        Me.dgv.Margin = New System.Windows.Forms.Padding(4)
        Me.dgv.Name = "dgv"
        Me.dgv.Size = New System.Drawing.Size(464, 185)
        Me.dgv.TabIndex = 32
        Me.dgv.Visible = False
        '
        'frmValveActuatorSizing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1300, 773)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.gbTorque)
        Me.Controls.Add(Me.gbValveInfo)
        Me.Controls.Add(Me.gbS92)
        Me.Controls.Add(Me.gbS98)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmValveActuatorSizing"
        Me.Text = " S92/93/98 Actuator Sizing Tool  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.gbValveInfo.ResumeLayout(False)
        Me.gbValveInfo.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbS98.ResumeLayout(False)
        Me.gbS98.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.gbAllowSize.ResumeLayout(False)
        Me.GbSymYokeOnly.ResumeLayout(False)
        Me.GbSymYokeOnly.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbxFSType.ResumeLayout(False)
        Me.gbxFSType.PerformLayout()
        Me.gbxFailDirection.ResumeLayout(False)
        Me.gbxFailDirection.PerformLayout()
        Me.gbTorque.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gbxValveTorque2.ResumeLayout(False)
        Me.gbxValveTorque2.PerformLayout()
        Me.grbActuatorTorque.ResumeLayout(False)
        Me.grbActuatorTorque.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.gbActTorqueTable.ResumeLayout(False)
        Me.gbActTorqueTable.PerformLayout()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbCompTorque.ResumeLayout(False)
        Me.gbS92.ResumeLayout(False)
        Me.gbS92.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.gbS92FailSafe.ResumeLayout(False)
        Me.gbS92FailSafe.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
