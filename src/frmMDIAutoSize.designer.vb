<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMDIAutoSize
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMDIAutoSize))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FailSafeTankSizingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiUSystems = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.msbtnAboutAutoSize = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutActSelect10ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EMailToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiVASizing = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiConfigurator = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDecode = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbUserData = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbS54 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbS5X = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ToolStripMenuItem2, Me.HelpToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.HelpProvider1.SetShowHelp(Me.MenuStrip, True)
        Me.MenuStrip.Size = New System.Drawing.Size(1075, 28)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.FailSafeTankSizingToolStripMenuItem, Me.ToolStripMenuItem5, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(44, 24)
        Me.FileMenu.Text = "&File"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(220, 24)
        Me.ToolStripMenuItem4.Text = "Actuator-Valve Sizing"
        '
        'FailSafeTankSizingToolStripMenuItem
        '
        Me.FailSafeTankSizingToolStripMenuItem.Name = "FailSafeTankSizingToolStripMenuItem"
        Me.FailSafeTankSizingToolStripMenuItem.Size = New System.Drawing.Size(220, 24)
        Me.FailSafeTankSizingToolStripMenuItem.Text = "Volume Tank Sizing"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(220, 24)
        Me.ToolStripMenuItem5.Text = "Speed Of Operation "
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(220, 24)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiUSystems})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(86, 24)
        Me.ToolStripMenuItem2.Text = "Configure"
        '
        'tsmiUSystems
        '
        Me.tsmiUSystems.Name = "tsmiUSystems"
        Me.tsmiUSystems.Size = New System.Drawing.Size(217, 24)
        Me.tsmiUSystems.Text = "Unit of Measurement"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.msbtnAboutAutoSize, Me.AboutActSelect10ToolStripMenuItem, Me.EMailToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(53, 24)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'msbtnAboutAutoSize
        '
        Me.msbtnAboutAutoSize.Name = "msbtnAboutAutoSize"
        Me.msbtnAboutAutoSize.Size = New System.Drawing.Size(208, 24)
        Me.msbtnAboutAutoSize.Text = "User Guide"
        '
        'AboutActSelect10ToolStripMenuItem
        '
        Me.AboutActSelect10ToolStripMenuItem.Name = "AboutActSelect10ToolStripMenuItem"
        Me.AboutActSelect10ToolStripMenuItem.Size = New System.Drawing.Size(208, 24)
        Me.AboutActSelect10ToolStripMenuItem.Text = "About ActSelect 1.0"
        Me.AboutActSelect10ToolStripMenuItem.Visible = False
        '
        'EMailToolStripMenuItem
        '
        Me.EMailToolStripMenuItem.Name = "EMailToolStripMenuItem"
        Me.EMailToolStripMenuItem.Size = New System.Drawing.Size(208, 24)
        Me.EMailToolStripMenuItem.Text = "Support"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 591)
        Me.StatusStrip.Name = "StatusStrip"
        Me.HelpProvider1.SetShowHelp(Me.StatusStrip, True)
        Me.StatusStrip.Size = New System.Drawing.Size(1075, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ToolStripStatusLabel.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(472, 17)
        Me.ToolStripStatusLabel.Text = "Warning : This is a beta version and to be used  for TESTING ONLY."
        Me.ToolStripStatusLabel.Visible = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator8, Me.tsmiVASizing, Me.ToolStripSeparator1, Me.tsmiConfigurator, Me.ToolStripSeparator3, Me.tsbDecode, Me.ToolStripSeparator4, Me.ToolStripButton1, Me.ToolStripSeparator2, Me.tsbUserData, Me.ToolStripSeparator5, Me.tsbS54, Me.ToolStripSeparator7, Me.tsbS5X, Me.ToolStripSeparator6})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 28)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.HelpProvider1.SetShowHelp(Me.ToolStrip1, True)
        Me.ToolStrip1.Size = New System.Drawing.Size(109, 563)
        Me.ToolStrip1.TabIndex = 93
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(106, 6)
        '
        'tsmiVASizing
        '
        Me.tsmiVASizing.AutoSize = False
        Me.tsmiVASizing.BackColor = System.Drawing.SystemColors.Control
        Me.tsmiVASizing.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsmiVASizing.Image = My.Resources.Resources.CW1
        Me.tsmiVASizing.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiVASizing.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmiVASizing.Name = "tsmiVASizing"
        Me.tsmiVASizing.Size = New System.Drawing.Size(68, 68)
        Me.tsmiVASizing.Text = "Actuator Sizing"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(106, 6)
        '
        'tsmiConfigurator
        '
        Me.tsmiConfigurator.BackColor = System.Drawing.SystemColors.Control
        Me.tsmiConfigurator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsmiConfigurator.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsmiConfigurator.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmiConfigurator.Name = "tsmiConfigurator"
        Me.tsmiConfigurator.Size = New System.Drawing.Size(106, 24)
        Me.tsmiConfigurator.Text = "S98 Part #"
        Me.tsmiConfigurator.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.tsmiConfigurator.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.tsmiConfigurator.ToolTipText = "Generate Model Code "
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(106, 6)
        '
        'tsbDecode
        '
        Me.tsbDecode.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDecode.Name = "tsbDecode"
        Me.tsbDecode.Size = New System.Drawing.Size(106, 24)
        Me.tsbDecode.Text = "Part# S98 Decode"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(106, 6)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(106, 24)
        Me.ToolStripButton1.Text = "Volume Tank"
        Me.ToolStripButton1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        Me.ToolStripButton1.ToolTipText = "Volume Tank"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(106, 6)
        '
        'tsbUserData
        '
        Me.tsbUserData.BackColor = System.Drawing.SystemColors.Control
        Me.tsbUserData.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsbUserData.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbUserData.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbUserData.Name = "tsbUserData"
        Me.tsbUserData.Size = New System.Drawing.Size(106, 24)
        Me.tsbUserData.Text = "User Data"
        Me.tsbUserData.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.tsbUserData.TextImageRelation = System.Windows.Forms.TextImageRelation.Overlay
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(106, 6)
        '
        'tsbS54
        '
        Me.tsbS54.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tsbS54.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbS54.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbS54.Name = "tsbS54"
        Me.tsbS54.Size = New System.Drawing.Size(106, 24)
        Me.tsbS54.Text = "S54 Sensor"
        Me.tsbS54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(106, 6)
        '
        'tsbS5X
        '
        Me.tsbS5X.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbS5X.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbS5X.Name = "tsbS5X"
        Me.tsbS5X.Size = New System.Drawing.Size(106, 24)
        Me.tsbS5X.Text = "S5X Monitor"
        Me.tsbS5X.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(106, 6)
        '
        'frmMDIAutoSize
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(1075, 613)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMDIAutoSize"
        Me.HelpProvider1.SetShowHelp(Me, True)
        Me.Text = " S98 Actuator Sizing Tool  "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FailSafeTankSizingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiUSystems As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents msbtnAboutAutoSize As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutActSelect10ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiVASizing As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiConfigurator As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents tsbUserData As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents EMailToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbDecode As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbS54 As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbS5X As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator

End Class
