<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmS54Size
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
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.rbS98 = New System.Windows.Forms.RadioButton()
        Me.rbS92 = New System.Windows.Forms.RadioButton()
        Me.Label1 = New System.Windows.Forms.Label()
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
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox14)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(1083, 796)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.GroupBox8)
        Me.GroupBox14.Controls.Add(Me.GroupBox22)
        Me.GroupBox14.Controls.Add(Me.lblActSeries)
        Me.GroupBox14.Controls.Add(Me.GroupBox18)
        Me.GroupBox14.Controls.Add(Me.GroupBox20)
        Me.GroupBox14.Controls.Add(Me.btnGet)
        Me.GroupBox14.Controls.Add(Me.cmbEC)
        Me.GroupBox14.Controls.Add(Me.Label63)
        Me.GroupBox14.Controls.Add(Me.GroupBox19)
        Me.GroupBox14.Controls.Add(Me.GroupBox17)
        Me.GroupBox14.Controls.Add(Me.GroupBox16)
        Me.GroupBox14.Controls.Add(Me.dgv)
        Me.GroupBox14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox14.Location = New System.Drawing.Point(35, 13)
        Me.GroupBox14.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox14.Size = New System.Drawing.Size(683, 747)
        Me.GroupBox14.TabIndex = 455
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "S54 Sensor"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.rbS98)
        Me.GroupBox8.Controls.Add(Me.rbS92)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Location = New System.Drawing.Point(19, 16)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(248, 71)
        Me.GroupBox8.TabIndex = 36
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Actuator Series"
        '
        'rbS98
        '
        Me.rbS98.AutoSize = True
        Me.rbS98.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.rbS98.Location = New System.Drawing.Point(9, 47)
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
        Me.rbS92.Location = New System.Drawing.Point(9, 22)
        Me.rbS92.Margin = New System.Windows.Forms.Padding(4)
        Me.rbS92.Name = "rbS92"
        Me.rbS92.Size = New System.Drawing.Size(222, 20)
        Me.rbS92.TabIndex = 2
        Me.rbS92.TabStop = True
        Me.rbS92.Text = "S92/93 Rack && Pinion Actuator"
        Me.rbS92.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(98, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Label1"
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.rbAllSizes)
        Me.GroupBox22.Controls.Add(Me.rb255)
        Me.GroupBox22.Controls.Add(Me.rb210)
        Me.GroupBox22.Controls.Add(Me.rb160)
        Me.GroupBox22.Controls.Add(Me.rb128)
        Me.GroupBox22.Controls.Add(Me.rb119)
        Me.GroupBox22.Controls.Add(Me.rb93)
        Me.GroupBox22.Controls.Add(Me.rb83)
        Me.GroupBox22.Controls.Add(Me.rb63)
        Me.GroupBox22.Location = New System.Drawing.Point(19, 180)
        Me.GroupBox22.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox22.Size = New System.Drawing.Size(645, 59)
        Me.GroupBox22.TabIndex = 33
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Sizes"
        '
        'rbAllSizes
        '
        Me.rbAllSizes.Location = New System.Drawing.Point(516, 21)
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
        Me.rb255.Location = New System.Drawing.Point(453, 21)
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
        Me.rb210.Location = New System.Drawing.Point(390, 21)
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
        Me.rb160.Location = New System.Drawing.Point(327, 21)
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
        Me.rb128.Location = New System.Drawing.Point(264, 21)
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
        Me.rb119.Location = New System.Drawing.Point(201, 21)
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
        Me.rb93.Location = New System.Drawing.Point(138, 21)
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
        Me.rb83.Location = New System.Drawing.Point(75, 21)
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
        Me.GroupBox18.Controls.Add(Me.rbAssembly)
        Me.GroupBox18.Controls.Add(Me.rbFixed)
        Me.GroupBox18.Controls.Add(Me.rbAdjustabile)
        Me.GroupBox18.Controls.Add(Me.rbHV)
        Me.GroupBox18.Location = New System.Drawing.Point(446, 16)
        Me.GroupBox18.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox18.Size = New System.Drawing.Size(217, 119)
        Me.GroupBox18.TabIndex = 26
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Activator Type"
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
        Me.GroupBox20.Controls.Add(Me.GroupBox15)
        Me.GroupBox20.Controls.Add(Me.txtSILR)
        Me.GroupBox20.Controls.Add(Me.txtHC)
        Me.GroupBox20.Controls.Add(Me.txtGPC)
        Me.GroupBox20.Controls.Add(Me.txtSF)
        Me.GroupBox20.Controls.Add(Me.txtOV)
        Me.GroupBox20.Controls.Add(Me.txtBPN)
        Me.GroupBox20.Controls.Add(Me.txtKit)
        Me.GroupBox20.Controls.Add(Me.Label73)
        Me.GroupBox20.Controls.Add(Me.Label74)
        Me.GroupBox20.Controls.Add(Me.Label69)
        Me.GroupBox20.Controls.Add(Me.Label68)
        Me.GroupBox20.Controls.Add(Me.Label67)
        Me.GroupBox20.Controls.Add(Me.Label65)
        Me.GroupBox20.Controls.Add(Me.Label64)
        Me.GroupBox20.Location = New System.Drawing.Point(19, 276)
        Me.GroupBox20.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox20.Size = New System.Drawing.Size(498, 449)
        Me.GroupBox20.TabIndex = 30
        Me.GroupBox20.TabStop = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.txtYC63)
        Me.GroupBox15.Controls.Add(Me.txtYC60)
        Me.GroupBox15.Controls.Add(Me.Label48)
        Me.GroupBox15.Controls.Add(Me.txtYC62)
        Me.GroupBox15.Controls.Add(Me.Label72)
        Me.GroupBox15.Controls.Add(Me.Label76)
        Me.GroupBox15.Controls.Add(Me.txtMC)
        Me.GroupBox15.Controls.Add(Me.Label77)
        Me.GroupBox15.Controls.Add(Me.Label71)
        Me.GroupBox15.Controls.Add(Me.Label78)
        Me.GroupBox15.Controls.Add(Me.Label70)
        Me.GroupBox15.Controls.Add(Me.txtSCS60)
        Me.GroupBox15.Controls.Add(Me.txtSCS62)
        Me.GroupBox15.Controls.Add(Me.txtSCS63)
        Me.GroupBox15.Location = New System.Drawing.Point(12, 204)
        Me.GroupBox15.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox15.Size = New System.Drawing.Size(458, 236)
        Me.GroupBox15.TabIndex = 32
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Accessories"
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
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(17, 25)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(107, 16)
        Me.Label48.TabIndex = 31
        Me.Label48.Text = "Sensor Cordset"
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
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(17, 114)
        Me.Label72.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(127, 16)
        Me.Label72.TabIndex = 7
        Me.Label72.Text = "S-Connector (S60)"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(17, 154)
        Me.Label76.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(126, 16)
        Me.Label76.TabIndex = 13
        Me.Label76.Text = "Y-Connector (S63)"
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
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(17, 179)
        Me.Label77.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(126, 16)
        Me.Label77.TabIndex = 12
        Me.Label77.Text = "Y-Connector (S62)"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(17, 89)
        Me.Label71.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(127, 16)
        Me.Label71.TabIndex = 8
        Me.Label71.Text = "S-Connector (S62)"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Location = New System.Drawing.Point(17, 204)
        Me.Label78.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(126, 16)
        Me.Label78.TabIndex = 11
        Me.Label78.Text = "Y-Connector (S60)"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(17, 61)
        Me.Label70.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(127, 16)
        Me.Label70.TabIndex = 9
        Me.Label70.Text = "S-Connector (S63)"
        '
        'txtSCS60
        '
        Me.txtSCS60.BackColor = System.Drawing.SystemColors.Control
        Me.txtSCS60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSCS60.Location = New System.Drawing.Point(163, 114)
        Me.txtSCS60.Margin = New System.Windows.Forms.Padding(4)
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
        Me.Label65.Text = "Calrivan Sensor Part #"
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
        Me.btnGet.Location = New System.Drawing.Point(449, 250)
        Me.btnGet.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGet.Name = "btnGet"
        Me.btnGet.Size = New System.Drawing.Size(68, 28)
        Me.btnGet.TabIndex = 31
        Me.btnGet.Text = "Get"
        Me.btnGet.UseVisualStyleBackColor = True
        '
        'cmbEC
        '
        Me.cmbEC.DropDownWidth = 450
        Me.cmbEC.FormattingEnabled = True
        Me.cmbEC.Location = New System.Drawing.Point(160, 250)
        Me.cmbEC.Margin = New System.Windows.Forms.Padding(4)
        Me.cmbEC.Name = "cmbEC"
        Me.cmbEC.Size = New System.Drawing.Size(275, 24)
        Me.cmbEC.TabIndex = 29
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(21, 253)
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
        Me.GroupBox19.Location = New System.Drawing.Point(447, 139)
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
        Me.GroupBox17.Location = New System.Drawing.Point(19, 90)
        Me.GroupBox17.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox17.Size = New System.Drawing.Size(422, 87)
        Me.GroupBox17.TabIndex = 25
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Sensor Type – Signal Output"
        '
        'rbACDC
        '
        Me.rbACDC.AutoSize = True
        Me.rbACDC.Location = New System.Drawing.Point(314, 24)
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
        Me.rbAS.Location = New System.Drawing.Point(148, 26)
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
        Me.rbDC.Location = New System.Drawing.Point(314, 52)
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
        Me.rbDCWM.Location = New System.Drawing.Point(148, 54)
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
        Me.GroupBox16.Location = New System.Drawing.Point(280, 16)
        Me.GroupBox16.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox16.Size = New System.Drawing.Size(153, 71)
        Me.GroupBox16.TabIndex = 24
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Actuator Unit"
        '
        'rbImperial
        '
        Me.rbImperial.AutoSize = True
        Me.rbImperial.Location = New System.Drawing.Point(11, 16)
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
        Me.rbMetric.Location = New System.Drawing.Point(11, 39)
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
        'frmS54Size
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1083, 796)
        Me.Controls.Add(Me.GroupBox1)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmS54Size"
        Me.Text = "S54 Actuator Sizing Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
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
    Friend WithEvents lblActSeries As System.Windows.Forms.Label
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents rbAssembly As System.Windows.Forms.RadioButton
    Friend WithEvents rbFixed As System.Windows.Forms.RadioButton
    Friend WithEvents rbAdjustabile As System.Windows.Forms.RadioButton
    Friend WithEvents rbHV As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents txtYC63 As System.Windows.Forms.TextBox
    Friend WithEvents txtYC60 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtYC62 As System.Windows.Forms.TextBox
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents txtMC As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents txtSCS60 As System.Windows.Forms.TextBox
    Friend WithEvents txtSCS62 As System.Windows.Forms.TextBox
    Friend WithEvents txtSCS63 As System.Windows.Forms.TextBox
    Friend WithEvents txtSILR As System.Windows.Forms.TextBox
    Friend WithEvents txtHC As System.Windows.Forms.TextBox
    Friend WithEvents txtGPC As System.Windows.Forms.TextBox
    Friend WithEvents txtSF As System.Windows.Forms.TextBox
    Friend WithEvents txtOV As System.Windows.Forms.TextBox
    Friend WithEvents txtBPN As System.Windows.Forms.TextBox
    Friend WithEvents txtKit As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents btnGet As System.Windows.Forms.Button
    Friend WithEvents cmbEC As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents rbYes As System.Windows.Forms.RadioButton
    Friend WithEvents rbNo As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents rbACDC As System.Windows.Forms.RadioButton
    Friend WithEvents rbPNP As System.Windows.Forms.RadioButton
    Friend WithEvents rbAS As System.Windows.Forms.RadioButton
    Friend WithEvents rbDC As System.Windows.Forms.RadioButton
    Friend WithEvents rbDCWM As System.Windows.Forms.RadioButton
    Friend WithEvents rbIS As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents rbImperial As System.Windows.Forms.RadioButton
    Friend WithEvents rbMetric As System.Windows.Forms.RadioButton
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents rbS98 As System.Windows.Forms.RadioButton
    Friend WithEvents rbS92 As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
