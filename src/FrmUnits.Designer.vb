<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnits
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUnits))
        Me.lbSDefault = New System.Windows.Forms.Label()
        Me.lbWDefault = New System.Windows.Forms.Label()
        Me.lbDDefault = New System.Windows.Forms.Label()
        Me.lbTmpDefault = New System.Windows.Forms.Label()
        Me.lbTDefault = New System.Windows.Forms.Label()
        Me.lbVDefault = New System.Windows.Forms.Label()
        Me.lbPDefault = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbSizeUnit = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbWUnit = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbDstUnit = New System.Windows.Forms.ComboBox()
        Me.cmbTempUnit = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbTrqUnit = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbVUnit = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbPrUnit = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbPSelection = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbSDefault
        '
        Me.lbSDefault.AutoSize = True
        Me.lbSDefault.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbSDefault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbSDefault.Location = New System.Drawing.Point(401, 256)
        Me.lbSDefault.Name = "lbSDefault"
        Me.lbSDefault.Size = New System.Drawing.Size(0, 14)
        Me.lbSDefault.TabIndex = 385
        '
        'lbWDefault
        '
        Me.lbWDefault.AutoSize = True
        Me.lbWDefault.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbWDefault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbWDefault.Location = New System.Drawing.Point(401, 229)
        Me.lbWDefault.Name = "lbWDefault"
        Me.lbWDefault.Size = New System.Drawing.Size(0, 14)
        Me.lbWDefault.TabIndex = 384
        '
        'lbDDefault
        '
        Me.lbDDefault.AutoSize = True
        Me.lbDDefault.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbDDefault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbDDefault.Location = New System.Drawing.Point(401, 199)
        Me.lbDDefault.Name = "lbDDefault"
        Me.lbDDefault.Size = New System.Drawing.Size(0, 14)
        Me.lbDDefault.TabIndex = 383
        '
        'lbTmpDefault
        '
        Me.lbTmpDefault.AutoSize = True
        Me.lbTmpDefault.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbTmpDefault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbTmpDefault.Location = New System.Drawing.Point(401, 171)
        Me.lbTmpDefault.Name = "lbTmpDefault"
        Me.lbTmpDefault.Size = New System.Drawing.Size(0, 14)
        Me.lbTmpDefault.TabIndex = 382
        '
        'lbTDefault
        '
        Me.lbTDefault.AutoSize = True
        Me.lbTDefault.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbTDefault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbTDefault.Location = New System.Drawing.Point(401, 145)
        Me.lbTDefault.Name = "lbTDefault"
        Me.lbTDefault.Size = New System.Drawing.Size(0, 14)
        Me.lbTDefault.TabIndex = 381
        '
        'lbVDefault
        '
        Me.lbVDefault.AutoSize = True
        Me.lbVDefault.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbVDefault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbVDefault.Location = New System.Drawing.Point(401, 118)
        Me.lbVDefault.Name = "lbVDefault"
        Me.lbVDefault.Size = New System.Drawing.Size(0, 14)
        Me.lbVDefault.TabIndex = 380
        '
        'lbPDefault
        '
        Me.lbPDefault.AutoSize = True
        Me.lbPDefault.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.lbPDefault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lbPDefault.Location = New System.Drawing.Point(401, 92)
        Me.lbPDefault.Name = "lbPDefault"
        Me.lbPDefault.Size = New System.Drawing.Size(0, 14)
        Me.lbPDefault.TabIndex = 379
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.Label11.ForeColor = System.Drawing.Color.Teal
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(247, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 19)
        Me.Label11.TabIndex = 378
        Me.Label11.Text = "Sizing Units"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(15, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(565, 13)
        Me.Label9.TabIndex = 377
        Me.Label9.Text = "_____________________________________________________________________________________________"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmbSizeUnit
        '
        Me.cmbSizeUnit.BackColor = System.Drawing.SystemColors.Info
        Me.cmbSizeUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSizeUnit.Enabled = False
        Me.cmbSizeUnit.FormattingEnabled = True
        Me.cmbSizeUnit.Items.AddRange(New Object() {"inch", "mm"})
        Me.cmbSizeUnit.Location = New System.Drawing.Point(264, 253)
        Me.cmbSizeUnit.Name = "cmbSizeUnit"
        Me.cmbSizeUnit.Size = New System.Drawing.Size(121, 21)
        Me.cmbSizeUnit.TabIndex = 376
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label16.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label16.Location = New System.Drawing.Point(103, 255)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(155, 15)
        Me.Label16.TabIndex = 375
        Me.Label16.Text = "Default Unit For Valve Size :"
        '
        'cmbWUnit
        '
        Me.cmbWUnit.BackColor = System.Drawing.SystemColors.Info
        Me.cmbWUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWUnit.Enabled = False
        Me.cmbWUnit.FormattingEnabled = True
        Me.cmbWUnit.Items.AddRange(New Object() {"lbs", "kg"})
        Me.cmbWUnit.Location = New System.Drawing.Point(264, 226)
        Me.cmbWUnit.Name = "cmbWUnit"
        Me.cmbWUnit.Size = New System.Drawing.Size(121, 21)
        Me.cmbWUnit.TabIndex = 374
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(119, 228)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(139, 15)
        Me.Label8.TabIndex = 373
        Me.Label8.Text = "Default Unit For Weight :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(15, 278)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(565, 13)
        Me.Label7.TabIndex = 372
        Me.Label7.Text = "_____________________________________________________________________________________________"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmbDstUnit
        '
        Me.cmbDstUnit.BackColor = System.Drawing.SystemColors.Info
        Me.cmbDstUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDstUnit.Enabled = False
        Me.cmbDstUnit.FormattingEnabled = True
        Me.cmbDstUnit.Items.AddRange(New Object() {"inches", "mm"})
        Me.cmbDstUnit.Location = New System.Drawing.Point(264, 196)
        Me.cmbDstUnit.Name = "cmbDstUnit"
        Me.cmbDstUnit.Size = New System.Drawing.Size(121, 21)
        Me.cmbDstUnit.TabIndex = 371
        '
        'cmbTempUnit
        '
        Me.cmbTempUnit.BackColor = System.Drawing.SystemColors.Info
        Me.cmbTempUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTempUnit.Enabled = False
        Me.cmbTempUnit.FormattingEnabled = True
        Me.cmbTempUnit.Items.AddRange(New Object() {"Degrees F", "Degrees C"})
        Me.cmbTempUnit.Location = New System.Drawing.Point(264, 169)
        Me.cmbTempUnit.Name = "cmbTempUnit"
        Me.cmbTempUnit.Size = New System.Drawing.Size(121, 21)
        Me.cmbTempUnit.TabIndex = 369
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(87, 171)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(171, 15)
        Me.Label5.TabIndex = 368
        Me.Label5.Text = "Default Unit For Temperature :"
        '
        'cmbTrqUnit
        '
        Me.cmbTrqUnit.BackColor = System.Drawing.SystemColors.Info
        Me.cmbTrqUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTrqUnit.Enabled = False
        Me.cmbTrqUnit.FormattingEnabled = True
        Me.cmbTrqUnit.Items.AddRange(New Object() {"Lb-in", "Nm"})
        Me.cmbTrqUnit.Location = New System.Drawing.Point(264, 142)
        Me.cmbTrqUnit.Name = "cmbTrqUnit"
        Me.cmbTrqUnit.Size = New System.Drawing.Size(121, 21)
        Me.cmbTrqUnit.TabIndex = 367
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(119, 144)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(139, 15)
        Me.Label4.TabIndex = 366
        Me.Label4.Text = "Default Unit For Torque :"
        '
        'cmbVUnit
        '
        Me.cmbVUnit.BackColor = System.Drawing.SystemColors.Info
        Me.cmbVUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVUnit.Enabled = False
        Me.cmbVUnit.FormattingEnabled = True
        Me.cmbVUnit.Items.AddRange(New Object() {"in ^3", "liter"})
        Me.cmbVUnit.Location = New System.Drawing.Point(264, 115)
        Me.cmbVUnit.Name = "cmbVUnit"
        Me.cmbVUnit.Size = New System.Drawing.Size(121, 21)
        Me.cmbVUnit.TabIndex = 365
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(116, 117)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 15)
        Me.Label3.TabIndex = 364
        Me.Label3.Text = "Default Unit For Volume :"
        '
        'cmbPrUnit
        '
        Me.cmbPrUnit.BackColor = System.Drawing.SystemColors.Info
        Me.cmbPrUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPrUnit.Enabled = False
        Me.cmbPrUnit.FormattingEnabled = True
        Me.cmbPrUnit.Items.AddRange(New Object() {"psig", "bar"})
        Me.cmbPrUnit.Location = New System.Drawing.Point(264, 88)
        Me.cmbPrUnit.Name = "cmbPrUnit"
        Me.cmbPrUnit.Size = New System.Drawing.Size(121, 21)
        Me.cmbPrUnit.TabIndex = 363
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(106, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 15)
        Me.Label2.TabIndex = 362
        Me.Label2.Text = "Default Unit For Pressure :"
        '
        'cmbPSelection
        '
        Me.cmbPSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPSelection.FormattingEnabled = True
        Me.cmbPSelection.Items.AddRange(New Object() {"Imperial", "Metric"})
        Me.cmbPSelection.Location = New System.Drawing.Point(264, 61)
        Me.cmbPSelection.Name = "cmbPSelection"
        Me.cmbPSelection.Size = New System.Drawing.Size(121, 21)
        Me.cmbPSelection.TabIndex = 361
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(149, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 15)
        Me.Label1.TabIndex = 360
        Me.Label1.Text = "Product Selection :"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(108, 198)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 15)
        Me.Label6.TabIndex = 370
        Me.Label6.Text = "Default Unit For Distance :"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Font = New System.Drawing.Font("Arial", 8.52!)
        Me.btnOK.Image = CType(resources.GetObject("btnOK.Image"), System.Drawing.Image)
        Me.btnOK.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnOK.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnOK.Location = New System.Drawing.Point(412, 294)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(74, 28)
        Me.btnOK.TabIndex = 387
        Me.btnOK.Text = "APPLY"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Font = New System.Drawing.Font("Arial", 8.52!)
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnClose.Location = New System.Drawing.Point(496, 294)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(74, 28)
        Me.btnClose.TabIndex = 386
        Me.btnClose.Text = "CLOSE"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmUnits
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.ClientSize = New System.Drawing.Size(645, 369)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lbSDefault)
        Me.Controls.Add(Me.lbWDefault)
        Me.Controls.Add(Me.lbDDefault)
        Me.Controls.Add(Me.lbTmpDefault)
        Me.Controls.Add(Me.lbTDefault)
        Me.Controls.Add(Me.lbVDefault)
        Me.Controls.Add(Me.lbPDefault)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmbSizeUnit)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmbWUnit)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbDstUnit)
        Me.Controls.Add(Me.cmbTempUnit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbTrqUnit)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbVUnit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbPrUnit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbPSelection)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUnits"
        Me.Text = "Program Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lbSDefault As System.Windows.Forms.Label
    Friend WithEvents lbWDefault As System.Windows.Forms.Label
    Friend WithEvents lbDDefault As System.Windows.Forms.Label
    Friend WithEvents lbTmpDefault As System.Windows.Forms.Label
    Friend WithEvents lbTDefault As System.Windows.Forms.Label
    Friend WithEvents lbVDefault As System.Windows.Forms.Label
    Friend WithEvents lbPDefault As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbSizeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmbWUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbDstUnit As System.Windows.Forms.ComboBox
    Friend WithEvents cmbTempUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbTrqUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbVUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbPrUnit As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbPSelection As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
End Class
