<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmS5XSensor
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rbHSB = New System.Windows.Forms.RadioButton()
        Me.rbHSA = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.rbProximity = New System.Windows.Forms.RadioButton()
        Me.rbMechanical = New System.Windows.Forms.RadioButton()
        Me.txtVSMPartNo = New System.Windows.Forms.TextBox()
        Me.lblPartNo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.rbSC6 = New System.Windows.Forms.RadioButton()
        Me.rbSC5 = New System.Windows.Forms.RadioButton()
        Me.rbSC4 = New System.Windows.Forms.RadioButton()
        Me.rbSC3 = New System.Windows.Forms.RadioButton()
        Me.rbSC2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.rbSOS = New System.Windows.Forms.RadioButton()
        Me.rbSOR = New System.Windows.Forms.RadioButton()
        Me.rbSOJ = New System.Windows.Forms.RadioButton()
        Me.rbSOG = New System.Windows.Forms.RadioButton()
        Me.rbSOF = New System.Windows.Forms.RadioButton()
        Me.rbSOE = New System.Windows.Forms.RadioButton()
        Me.rbSOD = New System.Windows.Forms.RadioButton()
        Me.rbSOC = New System.Windows.Forms.RadioButton()
        Me.rbSOB = New System.Windows.Forms.RadioButton()
        Me.rbSOA = New System.Windows.Forms.RadioButton()
        Me.txtMPartNO = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbMetric = New System.Windows.Forms.RadioButton()
        Me.rbImperial = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnView = New System.Windows.Forms.Button()
        Me.lblBM = New System.Windows.Forms.Label()
        Me.lblSC = New System.Windows.Forms.Label()
        Me.lblSO = New System.Windows.Forms.Label()
        Me.lblTT = New System.Windows.Forms.Label()
        Me.lblHS = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPartNo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblActSeries = New System.Windows.Forms.Label()
        Me.lblActSize = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.rbS5B = New System.Windows.Forms.RadioButton()
        Me.rbS5A = New System.Windows.Forms.RadioButton()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.rbAdjustable = New System.Windows.Forms.RadioButton()
        Me.rbSP = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.lblActUnit = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.rbS98 = New System.Windows.Forms.RadioButton()
        Me.rbS92 = New System.Windows.Forms.RadioButton()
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
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox22.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox7)
        Me.GroupBox1.Controls.Add(Me.txtVSMPartNo)
        Me.GroupBox1.Controls.Add(Me.lblPartNo)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Location = New System.Drawing.Point(522, 224)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(527, 442)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Valve Status Monitor Part No Combination"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbHSB)
        Me.GroupBox2.Controls.Add(Me.rbHSA)
        Me.GroupBox2.Location = New System.Drawing.Point(162, 79)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(353, 73)
        Me.GroupBox2.TabIndex = 8
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Housing Size"
        '
        'rbHSB
        '
        Me.rbHSB.AutoSize = True
        Me.rbHSB.Enabled = False
        Me.rbHSB.Location = New System.Drawing.Point(16, 44)
        Me.rbHSB.Name = "rbHSB"
        Me.rbHSB.Size = New System.Drawing.Size(254, 21)
        Me.rbHSB.TabIndex = 1
        Me.rbHSB.TabStop = True
        Me.rbHSB.Text = "Type 4, 4X, IP66/67,Max 6 Switches"
        Me.rbHSB.UseVisualStyleBackColor = True
        '
        'rbHSA
        '
        Me.rbHSA.AutoSize = True
        Me.rbHSA.Enabled = False
        Me.rbHSA.Location = New System.Drawing.Point(16, 19)
        Me.rbHSA.Name = "rbHSA"
        Me.rbHSA.Size = New System.Drawing.Size(258, 21)
        Me.rbHSA.TabIndex = 0
        Me.rbHSA.TabStop = True
        Me.rbHSA.Text = "Type 4, 4X, IP66/67, Max 2 Switches"
        Me.rbHSA.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.rbProximity)
        Me.GroupBox7.Controls.Add(Me.rbMechanical)
        Me.GroupBox7.Location = New System.Drawing.Point(7, 79)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(149, 73)
        Me.GroupBox7.TabIndex = 7
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Switch Type"
        '
        'rbProximity
        '
        Me.rbProximity.AutoSize = True
        Me.rbProximity.Location = New System.Drawing.Point(18, 45)
        Me.rbProximity.Name = "rbProximity"
        Me.rbProximity.Size = New System.Drawing.Size(85, 21)
        Me.rbProximity.TabIndex = 1
        Me.rbProximity.TabStop = True
        Me.rbProximity.Text = "Proximity"
        Me.rbProximity.UseVisualStyleBackColor = True
        '
        'rbMechanical
        '
        Me.rbMechanical.AutoSize = True
        Me.rbMechanical.Location = New System.Drawing.Point(18, 21)
        Me.rbMechanical.Name = "rbMechanical"
        Me.rbMechanical.Size = New System.Drawing.Size(100, 21)
        Me.rbMechanical.TabIndex = 0
        Me.rbMechanical.TabStop = True
        Me.rbMechanical.Text = "Mechanical"
        Me.rbMechanical.UseVisualStyleBackColor = True
        '
        'txtVSMPartNo
        '
        Me.txtVSMPartNo.BackColor = System.Drawing.SystemColors.Control
        Me.txtVSMPartNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVSMPartNo.Location = New System.Drawing.Point(151, 18)
        Me.txtVSMPartNo.Multiline = True
        Me.txtVSMPartNo.Name = "txtVSMPartNo"
        Me.txtVSMPartNo.Size = New System.Drawing.Size(364, 48)
        Me.txtVSMPartNo.TabIndex = 6
        '
        'lblPartNo
        '
        Me.lblPartNo.AutoSize = True
        Me.lblPartNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartNo.Location = New System.Drawing.Point(93, 37)
        Me.lblPartNo.Name = "lblPartNo"
        Me.lblPartNo.Size = New System.Drawing.Size(0, 38)
        Me.lblPartNo.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "VSM Part NO:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbSC6)
        Me.GroupBox5.Controls.Add(Me.rbSC5)
        Me.GroupBox5.Controls.Add(Me.rbSC4)
        Me.GroupBox5.Controls.Add(Me.rbSC3)
        Me.GroupBox5.Controls.Add(Me.rbSC2)
        Me.GroupBox5.Location = New System.Drawing.Point(7, 316)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(509, 113)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Switch Configuration"
        '
        'rbSC6
        '
        Me.rbSC6.AutoSize = True
        Me.rbSC6.Location = New System.Drawing.Point(16, 80)
        Me.rbSC6.Name = "rbSC6"
        Me.rbSC6.Size = New System.Drawing.Size(273, 21)
        Me.rbSC6.TabIndex = 4
        Me.rbSC6.TabStop = True
        Me.rbSC6.Text = "6 Switches (4 Independent, 2 Auxiliary)"
        Me.rbSC6.UseVisualStyleBackColor = True
        Me.rbSC6.Visible = False
        '
        'rbSC5
        '
        Me.rbSC5.AutoSize = True
        Me.rbSC5.Location = New System.Drawing.Point(229, 53)
        Me.rbSC5.Name = "rbSC5"
        Me.rbSC5.Size = New System.Drawing.Size(273, 21)
        Me.rbSC5.TabIndex = 3
        Me.rbSC5.TabStop = True
        Me.rbSC5.Text = "4 Switches (2 Independent, 2 Auxiliary)"
        Me.rbSC5.UseVisualStyleBackColor = True
        Me.rbSC5.Visible = False
        '
        'rbSC4
        '
        Me.rbSC4.AutoSize = True
        Me.rbSC4.Location = New System.Drawing.Point(16, 53)
        Me.rbSC4.Name = "rbSC4"
        Me.rbSC4.Size = New System.Drawing.Size(183, 21)
        Me.rbSC4.TabIndex = 2
        Me.rbSC4.TabStop = True
        Me.rbSC4.Text = "4 Switches, Independent"
        Me.rbSC4.UseVisualStyleBackColor = True
        Me.rbSC4.Visible = False
        '
        'rbSC3
        '
        Me.rbSC3.AutoSize = True
        Me.rbSC3.Location = New System.Drawing.Point(229, 26)
        Me.rbSC3.Name = "rbSC3"
        Me.rbSC3.Size = New System.Drawing.Size(183, 21)
        Me.rbSC3.TabIndex = 1
        Me.rbSC3.TabStop = True
        Me.rbSC3.Text = "3 Switches, Independent"
        Me.rbSC3.UseVisualStyleBackColor = True
        Me.rbSC3.Visible = False
        '
        'rbSC2
        '
        Me.rbSC2.AutoSize = True
        Me.rbSC2.Location = New System.Drawing.Point(16, 26)
        Me.rbSC2.Name = "rbSC2"
        Me.rbSC2.Size = New System.Drawing.Size(96, 21)
        Me.rbSC2.TabIndex = 0
        Me.rbSC2.TabStop = True
        Me.rbSC2.Text = "2 Switches"
        Me.rbSC2.UseVisualStyleBackColor = True
        Me.rbSC2.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbSOS)
        Me.GroupBox4.Controls.Add(Me.rbSOR)
        Me.GroupBox4.Controls.Add(Me.rbSOJ)
        Me.GroupBox4.Controls.Add(Me.rbSOG)
        Me.GroupBox4.Controls.Add(Me.rbSOF)
        Me.GroupBox4.Controls.Add(Me.rbSOE)
        Me.GroupBox4.Controls.Add(Me.rbSOD)
        Me.GroupBox4.Controls.Add(Me.rbSOC)
        Me.GroupBox4.Controls.Add(Me.rbSOB)
        Me.GroupBox4.Controls.Add(Me.rbSOA)
        Me.GroupBox4.Location = New System.Drawing.Point(7, 149)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(509, 165)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Switch Option"
        '
        'rbSOS
        '
        Me.rbSOS.AutoSize = True
        Me.rbSOS.Location = New System.Drawing.Point(229, 54)
        Me.rbSOS.Name = "rbSOS"
        Me.rbSOS.Size = New System.Drawing.Size(210, 21)
        Me.rbSOS.TabIndex = 9
        Me.rbSOS.Text = "DPDT-DB Mechanical Switch"
        Me.rbSOS.UseVisualStyleBackColor = True
        '
        'rbSOR
        '
        Me.rbSOR.AutoSize = True
        Me.rbSOR.Location = New System.Drawing.Point(229, 135)
        Me.rbSOR.Name = "rbSOR"
        Me.rbSOR.Size = New System.Drawing.Size(183, 21)
        Me.rbSOR.TabIndex = 8
        Me.rbSOR.Text = "NPN N.C., 3-Wire Switch"
        Me.rbSOR.UseVisualStyleBackColor = True
        '
        'rbSOJ
        '
        Me.rbSOJ.AutoSize = True
        Me.rbSOJ.Location = New System.Drawing.Point(16, 54)
        Me.rbSOJ.Name = "rbSOJ"
        Me.rbSOJ.Size = New System.Drawing.Size(152, 21)
        Me.rbSOJ.TabIndex = 7
        Me.rbSOJ.Text = "SPDT REED Switch"
        Me.rbSOJ.UseVisualStyleBackColor = True
        '
        'rbSOG
        '
        Me.rbSOG.AutoSize = True
        Me.rbSOG.Location = New System.Drawing.Point(16, 135)
        Me.rbSOG.Name = "rbSOG"
        Me.rbSOG.Size = New System.Drawing.Size(156, 21)
        Me.rbSOG.TabIndex = 6
        Me.rbSOG.Text = "250V, 2-Wire Switch"
        Me.rbSOG.UseVisualStyleBackColor = True
        '
        'rbSOF
        '
        Me.rbSOF.AutoSize = True
        Me.rbSOF.Location = New System.Drawing.Point(229, 108)
        Me.rbSOF.Name = "rbSOF"
        Me.rbSOF.Size = New System.Drawing.Size(156, 21)
        Me.rbSOF.TabIndex = 5
        Me.rbSOF.Text = "140V, 2-Wire Switch"
        Me.rbSOF.UseVisualStyleBackColor = True
        '
        'rbSOE
        '
        Me.rbSOE.AutoSize = True
        Me.rbSOE.Location = New System.Drawing.Point(16, 108)
        Me.rbSOE.Name = "rbSOE"
        Me.rbSOE.Size = New System.Drawing.Size(182, 21)
        Me.rbSOE.TabIndex = 4
        Me.rbSOE.Text = "PNP N.C., 3-Wire Switch"
        Me.rbSOE.UseVisualStyleBackColor = True
        '
        'rbSOD
        '
        Me.rbSOD.AutoSize = True
        Me.rbSOD.Location = New System.Drawing.Point(229, 81)
        Me.rbSOD.Name = "rbSOD"
        Me.rbSOD.Size = New System.Drawing.Size(185, 21)
        Me.rbSOD.TabIndex = 3
        Me.rbSOD.Text = "NPN N.O., 3-Wire Switch"
        Me.rbSOD.UseVisualStyleBackColor = True
        '
        'rbSOC
        '
        Me.rbSOC.AutoSize = True
        Me.rbSOC.Location = New System.Drawing.Point(16, 81)
        Me.rbSOC.Name = "rbSOC"
        Me.rbSOC.Size = New System.Drawing.Size(184, 21)
        Me.rbSOC.TabIndex = 2
        Me.rbSOC.Text = "PNP N.O., 3-Wire Switch"
        Me.rbSOC.UseVisualStyleBackColor = True
        '
        'rbSOB
        '
        Me.rbSOB.AutoSize = True
        Me.rbSOB.Location = New System.Drawing.Point(229, 27)
        Me.rbSOB.Name = "rbSOB"
        Me.rbSOB.Size = New System.Drawing.Size(219, 21)
        Me.rbSOB.TabIndex = 1
        Me.rbSOB.Text = "SPDT Mechanical Gold Plated"
        Me.rbSOB.UseVisualStyleBackColor = True
        '
        'rbSOA
        '
        Me.rbSOA.AutoSize = True
        Me.rbSOA.Location = New System.Drawing.Point(16, 27)
        Me.rbSOA.Name = "rbSOA"
        Me.rbSOA.Size = New System.Drawing.Size(185, 21)
        Me.rbSOA.TabIndex = 0
        Me.rbSOA.Text = "SPDT Mechanical Switch"
        Me.rbSOA.UseVisualStyleBackColor = True
        '
        'txtMPartNO
        '
        Me.txtMPartNO.BackColor = System.Drawing.SystemColors.Control
        Me.txtMPartNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 19.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMPartNO.Location = New System.Drawing.Point(128, 109)
        Me.txtMPartNO.Multiline = True
        Me.txtMPartNO.Name = "txtMPartNO"
        Me.txtMPartNO.Size = New System.Drawing.Size(337, 48)
        Me.txtMPartNO.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(12, 130)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 17)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Std. Part No :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbMetric)
        Me.GroupBox3.Controls.Add(Me.rbImperial)
        Me.GroupBox3.Location = New System.Drawing.Point(748, 21)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(117, 71)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "VSM"
        '
        'rbMetric
        '
        Me.rbMetric.AutoSize = True
        Me.rbMetric.Location = New System.Drawing.Point(16, 46)
        Me.rbMetric.Name = "rbMetric"
        Me.rbMetric.Size = New System.Drawing.Size(67, 21)
        Me.rbMetric.TabIndex = 1
        Me.rbMetric.TabStop = True
        Me.rbMetric.Text = "Metric"
        Me.rbMetric.UseVisualStyleBackColor = True
        '
        'rbImperial
        '
        Me.rbImperial.AutoSize = True
        Me.rbImperial.Location = New System.Drawing.Point(16, 21)
        Me.rbImperial.Name = "rbImperial"
        Me.rbImperial.Size = New System.Drawing.Size(78, 21)
        Me.rbImperial.TabIndex = 0
        Me.rbImperial.TabStop = True
        Me.rbImperial.Text = "Imperial"
        Me.rbImperial.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.btnClear)
        Me.GroupBox6.Controls.Add(Me.btnView)
        Me.GroupBox6.Controls.Add(Me.lblBM)
        Me.GroupBox6.Controls.Add(Me.lblSC)
        Me.GroupBox6.Controls.Add(Me.lblSO)
        Me.GroupBox6.Controls.Add(Me.lblTT)
        Me.GroupBox6.Controls.Add(Me.lblHS)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.txtPartNo)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Location = New System.Drawing.Point(40, 224)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(476, 312)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Valve Status Monitor Part No Decode"
        '
        'btnClear
        '
        Me.btnClear.Location = New System.Drawing.Point(372, 70)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 13
        Me.btnClear.Text = "Clear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnView
        '
        Me.btnView.Location = New System.Drawing.Point(288, 70)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 12
        Me.btnView.Text = "View"
        Me.btnView.UseVisualStyleBackColor = True
        '
        'lblBM
        '
        Me.lblBM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBM.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBM.Location = New System.Drawing.Point(156, 254)
        Me.lblBM.Name = "lblBM"
        Me.lblBM.Size = New System.Drawing.Size(291, 30)
        Me.lblBM.TabIndex = 11
        Me.lblBM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSC
        '
        Me.lblSC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSC.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSC.Location = New System.Drawing.Point(156, 218)
        Me.lblSC.Name = "lblSC"
        Me.lblSC.Size = New System.Drawing.Size(291, 30)
        Me.lblSC.TabIndex = 10
        Me.lblSC.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSO
        '
        Me.lblSO.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSO.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSO.Location = New System.Drawing.Point(156, 182)
        Me.lblSO.Name = "lblSO"
        Me.lblSO.Size = New System.Drawing.Size(291, 30)
        Me.lblSO.TabIndex = 9
        Me.lblSO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTT
        '
        Me.lblTT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTT.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTT.Location = New System.Drawing.Point(156, 146)
        Me.lblTT.Name = "lblTT"
        Me.lblTT.Size = New System.Drawing.Size(291, 30)
        Me.lblTT.TabIndex = 8
        Me.lblTT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHS
        '
        Me.lblHS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHS.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHS.Location = New System.Drawing.Point(156, 110)
        Me.lblHS.Name = "lblHS"
        Me.lblHS.Size = New System.Drawing.Size(291, 30)
        Me.lblHS.TabIndex = 7
        Me.lblHS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 254)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(94, 17)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Body Material"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(22, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(132, 17)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Swich Configuration"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 182)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Switch Option"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 146)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Thread Type"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Housing Size"
        '
        'txtPartNo
        '
        Me.txtPartNo.Location = New System.Drawing.Point(92, 34)
        Me.txtPartNo.Name = "txtPartNo"
        Me.txtPartNo.Size = New System.Drawing.Size(355, 22)
        Me.txtPartNo.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 17)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Part No:"
        '
        'lblActSeries
        '
        Me.lblActSeries.AutoSize = True
        Me.lblActSeries.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActSeries.Location = New System.Drawing.Point(98, 46)
        Me.lblActSeries.Name = "lblActSeries"
        Me.lblActSeries.Size = New System.Drawing.Size(111, 20)
        Me.lblActSeries.TabIndex = 2
        Me.lblActSeries.Text = "lblActSeries"
        '
        'lblActSize
        '
        Me.lblActSize.AutoSize = True
        Me.lblActSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActSize.Location = New System.Drawing.Point(204, 47)
        Me.lblActSize.Name = "lblActSize"
        Me.lblActSize.Size = New System.Drawing.Size(0, 20)
        Me.lblActSize.TabIndex = 3
        Me.lblActSize.Visible = False
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.rbS5B)
        Me.GroupBox9.Controls.Add(Me.rbS5A)
        Me.GroupBox9.Location = New System.Drawing.Point(872, 21)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(104, 71)
        Me.GroupBox9.TabIndex = 4
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "VSM Series"
        '
        'rbS5B
        '
        Me.rbS5B.AutoSize = True
        Me.rbS5B.Location = New System.Drawing.Point(16, 46)
        Me.rbS5B.Name = "rbS5B"
        Me.rbS5B.Size = New System.Drawing.Size(46, 21)
        Me.rbS5B.TabIndex = 1
        Me.rbS5B.TabStop = True
        Me.rbS5B.Text = "5B"
        Me.rbS5B.UseVisualStyleBackColor = True
        '
        'rbS5A
        '
        Me.rbS5A.AutoSize = True
        Me.rbS5A.Location = New System.Drawing.Point(16, 20)
        Me.rbS5A.Name = "rbS5A"
        Me.rbS5A.Size = New System.Drawing.Size(46, 21)
        Me.rbS5A.TabIndex = 0
        Me.rbS5A.TabStop = True
        Me.rbS5A.Text = "5A"
        Me.rbS5A.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.rbAdjustable)
        Me.GroupBox11.Controls.Add(Me.rbSP)
        Me.GroupBox11.Location = New System.Drawing.Point(498, 97)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(267, 60)
        Me.GroupBox11.TabIndex = 9
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Bracket Type"
        '
        'rbAdjustable
        '
        Me.rbAdjustable.AutoSize = True
        Me.rbAdjustable.Location = New System.Drawing.Point(146, 23)
        Me.rbAdjustable.Name = "rbAdjustable"
        Me.rbAdjustable.Size = New System.Drawing.Size(95, 21)
        Me.rbAdjustable.TabIndex = 1
        Me.rbAdjustable.TabStop = True
        Me.rbAdjustable.Text = "Adjustable"
        Me.rbAdjustable.UseVisualStyleBackColor = True
        '
        'rbSP
        '
        Me.rbSP.AutoSize = True
        Me.rbSP.Location = New System.Drawing.Point(20, 23)
        Me.rbSP.Name = "rbSP"
        Me.rbSP.Size = New System.Drawing.Size(107, 21)
        Me.rbSP.TabIndex = 0
        Me.rbSP.TabStop = True
        Me.rbSP.Text = "Single Piece"
        Me.rbSP.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.lblActUnit)
        Me.GroupBox10.Controls.Add(Me.Label9)
        Me.GroupBox10.Controls.Add(Me.GroupBox8)
        Me.GroupBox10.Controls.Add(Me.GroupBox11)
        Me.GroupBox10.Controls.Add(Me.GroupBox22)
        Me.GroupBox10.Controls.Add(Me.Label8)
        Me.GroupBox10.Controls.Add(Me.txtMPartNO)
        Me.GroupBox10.Controls.Add(Me.GroupBox3)
        Me.GroupBox10.Controls.Add(Me.GroupBox9)
        Me.GroupBox10.Location = New System.Drawing.Point(40, 41)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(1009, 175)
        Me.GroupBox10.TabIndex = 11
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Common Data"
        '
        'lblActUnit
        '
        Me.lblActUnit.AutoSize = True
        Me.lblActUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActUnit.Location = New System.Drawing.Point(811, 137)
        Me.lblActUnit.Name = "lblActUnit"
        Me.lblActUnit.Size = New System.Drawing.Size(0, 17)
        Me.lblActUnit.TabIndex = 37
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(811, 109)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 17)
        Me.Label9.TabIndex = 36
        Me.Label9.Text = "Actuator"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.rbS98)
        Me.GroupBox8.Controls.Add(Me.rbS92)
        Me.GroupBox8.Controls.Add(Me.lblActSeries)
        Me.GroupBox8.Location = New System.Drawing.Point(15, 21)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(248, 71)
        Me.GroupBox8.TabIndex = 35
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Actuator Series"
        '
        'rbS98
        '
        Me.rbS98.AutoSize = True
        Me.rbS98.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.rbS98.Location = New System.Drawing.Point(17, 47)
        Me.rbS98.Margin = New System.Windows.Forms.Padding(4)
        Me.rbS98.Name = "rbS98"
        Me.rbS98.Size = New System.Drawing.Size(192, 20)
        Me.rbS98.TabIndex = 3
        Me.rbS98.TabStop = True
        Me.rbS98.Text = "S98 Scotch Yoke Actuator"
        Me.rbS98.UseVisualStyleBackColor = True
        '
        'rbS92
        '
        Me.rbS92.AutoSize = True
        Me.rbS92.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.rbS92.Location = New System.Drawing.Point(17, 22)
        Me.rbS92.Margin = New System.Windows.Forms.Padding(4)
        Me.rbS92.Name = "rbS92"
        Me.rbS92.Size = New System.Drawing.Size(222, 20)
        Me.rbS92.TabIndex = 2
        Me.rbS92.TabStop = True
        Me.rbS92.Text = "S92/93 Rack && Pinion Actuator"
        Me.rbS92.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.rbAllSizes)
        Me.GroupBox22.Controls.Add(Me.rb255)
        Me.GroupBox22.Controls.Add(Me.rb210)
        Me.GroupBox22.Controls.Add(Me.lblActSize)
        Me.GroupBox22.Controls.Add(Me.rb160)
        Me.GroupBox22.Controls.Add(Me.rb128)
        Me.GroupBox22.Controls.Add(Me.rb119)
        Me.GroupBox22.Controls.Add(Me.rb93)
        Me.GroupBox22.Controls.Add(Me.rb83)
        Me.GroupBox22.Controls.Add(Me.rb63)
        Me.GroupBox22.Location = New System.Drawing.Point(270, 21)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Size = New System.Drawing.Size(471, 71)
        Me.GroupBox22.TabIndex = 34
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Actuator Sizes"
        '
        'rbAllSizes
        '
        Me.rbAllSizes.Location = New System.Drawing.Point(79, 47)
        Me.rbAllSizes.Margin = New System.Windows.Forms.Padding(4)
        Me.rbAllSizes.Name = "rbAllSizes"
        Me.rbAllSizes.Size = New System.Drawing.Size(108, 22)
        Me.rbAllSizes.TabIndex = 12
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
        Me.rb63.Text = "63"
        Me.rb63.UseVisualStyleBackColor = True
        '
        'frmS5XSensor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1078, 682)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox10)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmS5XSensor"
        Me.Text = " Series 5A and 5B Valve Status Monitor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSOJ As System.Windows.Forms.RadioButton
    Friend WithEvents rbSOG As System.Windows.Forms.RadioButton
    Friend WithEvents rbSOF As System.Windows.Forms.RadioButton
    Friend WithEvents rbSOE As System.Windows.Forms.RadioButton
    Friend WithEvents rbSOD As System.Windows.Forms.RadioButton
    Friend WithEvents rbSOC As System.Windows.Forms.RadioButton
    Friend WithEvents rbSOB As System.Windows.Forms.RadioButton
    Friend WithEvents rbSOA As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbMetric As System.Windows.Forms.RadioButton
    Friend WithEvents rbImperial As System.Windows.Forms.RadioButton
    Friend WithEvents lblPartNo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents rbSC6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSC5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSC4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSC3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSC2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSOS As System.Windows.Forms.RadioButton
    Friend WithEvents rbSOR As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents lblBM As System.Windows.Forms.Label
    Friend WithEvents lblSC As System.Windows.Forms.Label
    Friend WithEvents lblSO As System.Windows.Forms.Label
    Friend WithEvents lblTT As System.Windows.Forms.Label
    Friend WithEvents lblHS As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPartNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVSMPartNo As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents rbProximity As System.Windows.Forms.RadioButton
    Friend WithEvents rbMechanical As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbHSB As System.Windows.Forms.RadioButton
    Friend WithEvents rbHSA As System.Windows.Forms.RadioButton
    Friend WithEvents lblActSeries As System.Windows.Forms.Label
    Friend WithEvents txtMPartNO As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblActSize As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents rbS5B As System.Windows.Forms.RadioButton
    Friend WithEvents rbS5A As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents rbAdjustable As System.Windows.Forms.RadioButton
    Friend WithEvents rbSP As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents rbAllSizes As System.Windows.Forms.RadioButton
    Friend WithEvents rb255 As System.Windows.Forms.RadioButton
    Friend WithEvents rb210 As System.Windows.Forms.RadioButton
    Friend WithEvents rb160 As System.Windows.Forms.RadioButton
    Friend WithEvents rb128 As System.Windows.Forms.RadioButton
    Friend WithEvents rb119 As System.Windows.Forms.RadioButton
    Friend WithEvents rb93 As System.Windows.Forms.RadioButton
    Friend WithEvents rb83 As System.Windows.Forms.RadioButton
    Friend WithEvents rb63 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents rbS98 As System.Windows.Forms.RadioButton
    Friend WithEvents rbS92 As System.Windows.Forms.RadioButton
    Friend WithEvents lblActUnit As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
