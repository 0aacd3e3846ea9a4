<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrientations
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrientations))
        Me.pb1HLeft = New System.Windows.Forms.PictureBox()
        Me.pb1HRight = New System.Windows.Forms.PictureBox()
        Me.cb1H = New System.Windows.Forms.CheckBox()
        Me.cb2H = New System.Windows.Forms.CheckBox()
        Me.pb2HLeft = New System.Windows.Forms.PictureBox()
        Me.pb2HRight = New System.Windows.Forms.PictureBox()
        Me.gb3H = New System.Windows.Forms.GroupBox()
        Me.pb3HLeft = New System.Windows.Forms.PictureBox()
        Me.cb3H = New System.Windows.Forms.CheckBox()
        Me.pb3HRight = New System.Windows.Forms.PictureBox()
        Me.gb4H = New System.Windows.Forms.GroupBox()
        Me.pb4HLeft = New System.Windows.Forms.PictureBox()
        Me.cb4H = New System.Windows.Forms.CheckBox()
        Me.pb4HRight = New System.Windows.Forms.PictureBox()
        Me.gb1H1 = New System.Windows.Forms.GroupBox()
        Me.gb1H2 = New System.Windows.Forms.GroupBox()
        Me.cb1H2 = New System.Windows.Forms.CheckBox()
        Me.gb2H2 = New System.Windows.Forms.GroupBox()
        Me.cb2H2 = New System.Windows.Forms.CheckBox()
        Me.gb2H1 = New System.Windows.Forms.GroupBox()
        Me.gb3H2 = New System.Windows.Forms.GroupBox()
        Me.cb3H2 = New System.Windows.Forms.CheckBox()
        Me.gb4V2 = New System.Windows.Forms.GroupBox()
        Me.cb4V2 = New System.Windows.Forms.CheckBox()
        CType(Me.pb1HLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb1HRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb2HLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb2HRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb3H.SuspendLayout()
        CType(Me.pb3HLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb3HRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb4H.SuspendLayout()
        CType(Me.pb4HLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb4HRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb1H1.SuspendLayout()
        Me.gb1H2.SuspendLayout()
        Me.gb2H2.SuspendLayout()
        Me.gb2H1.SuspendLayout()
        Me.gb3H2.SuspendLayout()
        Me.gb4V2.SuspendLayout()
        Me.SuspendLayout()
        '
        'pb1HLeft
        '
        Me.pb1HLeft.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pb1HLeft.Image = My.Resources.Resources._1H_L
        Me.pb1HLeft.Location = New System.Drawing.Point(6, 18)
        Me.pb1HLeft.Name = "pb1HLeft"
        Me.pb1HLeft.Size = New System.Drawing.Size(215, 128)
        Me.pb1HLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb1HLeft.TabIndex = 2
        Me.pb1HLeft.TabStop = False
        '
        'pb1HRight
        '
        Me.pb1HRight.Image = My.Resources.Resources._1H_R
        Me.pb1HRight.Location = New System.Drawing.Point(7, 19)
        Me.pb1HRight.Name = "pb1HRight"
        Me.pb1HRight.Size = New System.Drawing.Size(215, 128)
        Me.pb1HRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb1HRight.TabIndex = 1
        Me.pb1HRight.TabStop = False
        '
        'cb1H
        '
        Me.cb1H.AutoSize = True
        Me.cb1H.Location = New System.Drawing.Point(0, 0)
        Me.cb1H.Name = "cb1H"
        Me.cb1H.Size = New System.Drawing.Size(46, 17)
        Me.cb1H.TabIndex = 0
        Me.cb1H.Text = "1H1"
        Me.cb1H.UseVisualStyleBackColor = True
        '
        'cb2H
        '
        Me.cb2H.AutoSize = True
        Me.cb2H.Location = New System.Drawing.Point(0, -1)
        Me.cb2H.Name = "cb2H"
        Me.cb2H.Size = New System.Drawing.Size(46, 17)
        Me.cb2H.TabIndex = 0
        Me.cb2H.Text = "2H1"
        Me.cb2H.UseVisualStyleBackColor = True
        '
        'pb2HLeft
        '
        Me.pb2HLeft.Image = My.Resources.Resources._2H_L
        Me.pb2HLeft.Location = New System.Drawing.Point(6, 19)
        Me.pb2HLeft.Name = "pb2HLeft"
        Me.pb2HLeft.Size = New System.Drawing.Size(215, 128)
        Me.pb2HLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb2HLeft.TabIndex = 4
        Me.pb2HLeft.TabStop = False
        '
        'pb2HRight
        '
        Me.pb2HRight.Image = My.Resources.Resources._2H_R
        Me.pb2HRight.Location = New System.Drawing.Point(6, 19)
        Me.pb2HRight.Name = "pb2HRight"
        Me.pb2HRight.Size = New System.Drawing.Size(215, 128)
        Me.pb2HRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb2HRight.TabIndex = 3
        Me.pb2HRight.TabStop = False
        '
        'gb3H
        '
        Me.gb3H.Controls.Add(Me.pb3HLeft)
        Me.gb3H.Controls.Add(Me.cb3H)
        Me.gb3H.Location = New System.Drawing.Point(9, 323)
        Me.gb3H.Name = "gb3H"
        Me.gb3H.Size = New System.Drawing.Size(228, 155)
        Me.gb3H.TabIndex = 2
        Me.gb3H.TabStop = False
        '
        'pb3HLeft
        '
        Me.pb3HLeft.Image = CType(resources.GetObject("pb3HLeft.Image"), System.Drawing.Image)
        Me.pb3HLeft.Location = New System.Drawing.Point(7, 19)
        Me.pb3HLeft.Name = "pb3HLeft"
        Me.pb3HLeft.Size = New System.Drawing.Size(215, 128)
        Me.pb3HLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb3HLeft.TabIndex = 6
        Me.pb3HLeft.TabStop = False
        '
        'cb3H
        '
        Me.cb3H.AutoSize = True
        Me.cb3H.Location = New System.Drawing.Point(2, 0)
        Me.cb3H.Name = "cb3H"
        Me.cb3H.Size = New System.Drawing.Size(46, 17)
        Me.cb3H.TabIndex = 0
        Me.cb3H.Text = "3H1"
        Me.cb3H.UseVisualStyleBackColor = True
        '
        'pb3HRight
        '
        Me.pb3HRight.Image = CType(resources.GetObject("pb3HRight.Image"), System.Drawing.Image)
        Me.pb3HRight.Location = New System.Drawing.Point(7, 19)
        Me.pb3HRight.Name = "pb3HRight"
        Me.pb3HRight.Size = New System.Drawing.Size(215, 128)
        Me.pb3HRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb3HRight.TabIndex = 5
        Me.pb3HRight.TabStop = False
        '
        'gb4H
        '
        Me.gb4H.Controls.Add(Me.pb4HLeft)
        Me.gb4H.Controls.Add(Me.cb4H)
        Me.gb4H.Location = New System.Drawing.Point(9, 481)
        Me.gb4H.Name = "gb4H"
        Me.gb4H.Size = New System.Drawing.Size(228, 155)
        Me.gb4H.TabIndex = 3
        Me.gb4H.TabStop = False
        '
        'pb4HLeft
        '
        Me.pb4HLeft.Image = My.Resources.Resources._4V_L
        Me.pb4HLeft.Location = New System.Drawing.Point(6, 19)
        Me.pb4HLeft.Name = "pb4HLeft"
        Me.pb4HLeft.Size = New System.Drawing.Size(215, 128)
        Me.pb4HLeft.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb4HLeft.TabIndex = 6
        Me.pb4HLeft.TabStop = False
        '
        'cb4H
        '
        Me.cb4H.AutoSize = True
        Me.cb4H.Location = New System.Drawing.Point(2, 0)
        Me.cb4H.Name = "cb4H"
        Me.cb4H.Size = New System.Drawing.Size(45, 17)
        Me.cb4H.TabIndex = 0
        Me.cb4H.Text = "4V1"
        Me.cb4H.UseVisualStyleBackColor = True
        '
        'pb4HRight
        '
        Me.pb4HRight.Image = My.Resources.Resources._4V_R
        Me.pb4HRight.Location = New System.Drawing.Point(7, 19)
        Me.pb4HRight.Name = "pb4HRight"
        Me.pb4HRight.Size = New System.Drawing.Size(215, 128)
        Me.pb4HRight.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pb4HRight.TabIndex = 5
        Me.pb4HRight.TabStop = False
        '
        'gb1H1
        '
        Me.gb1H1.Controls.Add(Me.pb1HLeft)
        Me.gb1H1.Controls.Add(Me.cb1H)
        Me.gb1H1.Location = New System.Drawing.Point(9, 12)
        Me.gb1H1.Name = "gb1H1"
        Me.gb1H1.Size = New System.Drawing.Size(228, 155)
        Me.gb1H1.TabIndex = 4
        Me.gb1H1.TabStop = False
        '
        'gb1H2
        '
        Me.gb1H2.Controls.Add(Me.cb1H2)
        Me.gb1H2.Controls.Add(Me.pb1HRight)
        Me.gb1H2.Location = New System.Drawing.Point(243, 12)
        Me.gb1H2.Name = "gb1H2"
        Me.gb1H2.Size = New System.Drawing.Size(228, 155)
        Me.gb1H2.TabIndex = 4
        Me.gb1H2.TabStop = False
        '
        'cb1H2
        '
        Me.cb1H2.AutoSize = True
        Me.cb1H2.Location = New System.Drawing.Point(0, 1)
        Me.cb1H2.Name = "cb1H2"
        Me.cb1H2.Size = New System.Drawing.Size(46, 17)
        Me.cb1H2.TabIndex = 3
        Me.cb1H2.Text = "1H2"
        Me.cb1H2.UseVisualStyleBackColor = True
        '
        'gb2H2
        '
        Me.gb2H2.Controls.Add(Me.cb2H2)
        Me.gb2H2.Controls.Add(Me.pb2HRight)
        Me.gb2H2.Location = New System.Drawing.Point(243, 167)
        Me.gb2H2.Name = "gb2H2"
        Me.gb2H2.Size = New System.Drawing.Size(228, 155)
        Me.gb2H2.TabIndex = 4
        Me.gb2H2.TabStop = False
        '
        'cb2H2
        '
        Me.cb2H2.AutoSize = True
        Me.cb2H2.Location = New System.Drawing.Point(0, 0)
        Me.cb2H2.Name = "cb2H2"
        Me.cb2H2.Size = New System.Drawing.Size(46, 17)
        Me.cb2H2.TabIndex = 5
        Me.cb2H2.Text = "2H2"
        Me.cb2H2.UseVisualStyleBackColor = True
        '
        'gb2H1
        '
        Me.gb2H1.Controls.Add(Me.pb2HLeft)
        Me.gb2H1.Controls.Add(Me.cb2H)
        Me.gb2H1.Location = New System.Drawing.Point(9, 167)
        Me.gb2H1.Name = "gb2H1"
        Me.gb2H1.Size = New System.Drawing.Size(228, 155)
        Me.gb2H1.TabIndex = 5
        Me.gb2H1.TabStop = False
        '
        'gb3H2
        '
        Me.gb3H2.Controls.Add(Me.cb3H2)
        Me.gb3H2.Controls.Add(Me.pb3HRight)
        Me.gb3H2.Location = New System.Drawing.Point(243, 323)
        Me.gb3H2.Name = "gb3H2"
        Me.gb3H2.Size = New System.Drawing.Size(228, 155)
        Me.gb3H2.TabIndex = 6
        Me.gb3H2.TabStop = False
        '
        'cb3H2
        '
        Me.cb3H2.AutoSize = True
        Me.cb3H2.Location = New System.Drawing.Point(0, 0)
        Me.cb3H2.Name = "cb3H2"
        Me.cb3H2.Size = New System.Drawing.Size(46, 17)
        Me.cb3H2.TabIndex = 7
        Me.cb3H2.Text = "3H2"
        Me.cb3H2.UseVisualStyleBackColor = True
        '
        'gb4V2
        '
        Me.gb4V2.Controls.Add(Me.cb4V2)
        Me.gb4V2.Controls.Add(Me.pb4HRight)
        Me.gb4V2.Location = New System.Drawing.Point(243, 481)
        Me.gb4V2.Name = "gb4V2"
        Me.gb4V2.Size = New System.Drawing.Size(228, 155)
        Me.gb4V2.TabIndex = 7
        Me.gb4V2.TabStop = False
        '
        'cb4V2
        '
        Me.cb4V2.AutoSize = True
        Me.cb4V2.Location = New System.Drawing.Point(0, 0)
        Me.cb4V2.Name = "cb4V2"
        Me.cb4V2.Size = New System.Drawing.Size(45, 17)
        Me.cb4V2.TabIndex = 7
        Me.cb4V2.Text = "4V2"
        Me.cb4V2.UseVisualStyleBackColor = True
        '
        'frmOrientations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(477, 641)
        Me.Controls.Add(Me.gb4V2)
        Me.Controls.Add(Me.gb3H2)
        Me.Controls.Add(Me.gb2H1)
        Me.Controls.Add(Me.gb1H2)
        Me.Controls.Add(Me.gb2H2)
        Me.Controls.Add(Me.gb4H)
        Me.Controls.Add(Me.gb1H1)
        Me.Controls.Add(Me.gb3H)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOrientations"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "S98 Actuator Orientations"
        CType(Me.pb1HLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb1HRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb2HLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb2HRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb3H.ResumeLayout(False)
        Me.gb3H.PerformLayout()
        CType(Me.pb3HLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb3HRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb4H.ResumeLayout(False)
        Me.gb4H.PerformLayout()
        CType(Me.pb4HLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb4HRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb1H1.ResumeLayout(False)
        Me.gb1H1.PerformLayout()
        Me.gb1H2.ResumeLayout(False)
        Me.gb1H2.PerformLayout()
        Me.gb2H2.ResumeLayout(False)
        Me.gb2H2.PerformLayout()
        Me.gb2H1.ResumeLayout(False)
        Me.gb2H1.PerformLayout()
        Me.gb3H2.ResumeLayout(False)
        Me.gb3H2.PerformLayout()
        Me.gb4V2.ResumeLayout(False)
        Me.gb4V2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cb1H As System.Windows.Forms.CheckBox
    Friend WithEvents cb2H As System.Windows.Forms.CheckBox
    Friend WithEvents gb3H As System.Windows.Forms.GroupBox
    Friend WithEvents cb3H As System.Windows.Forms.CheckBox
    Friend WithEvents gb4H As System.Windows.Forms.GroupBox
    Friend WithEvents cb4H As System.Windows.Forms.CheckBox
    Friend WithEvents pb1HLeft As System.Windows.Forms.PictureBox
    Friend WithEvents pb1HRight As System.Windows.Forms.PictureBox
    Friend WithEvents pb2HLeft As System.Windows.Forms.PictureBox
    Friend WithEvents pb2HRight As System.Windows.Forms.PictureBox
    Friend WithEvents pb3HLeft As System.Windows.Forms.PictureBox
    Friend WithEvents pb3HRight As System.Windows.Forms.PictureBox
    Friend WithEvents pb4HLeft As System.Windows.Forms.PictureBox
    Friend WithEvents pb4HRight As System.Windows.Forms.PictureBox
    Friend WithEvents gb1H1 As System.Windows.Forms.GroupBox
    Friend WithEvents gb1H2 As System.Windows.Forms.GroupBox
    Friend WithEvents cb1H2 As System.Windows.Forms.CheckBox
    Friend WithEvents gb2H2 As System.Windows.Forms.GroupBox
    Friend WithEvents gb2H1 As System.Windows.Forms.GroupBox
    Friend WithEvents cb2H2 As System.Windows.Forms.CheckBox
    Friend WithEvents gb3H2 As System.Windows.Forms.GroupBox
    Friend WithEvents cb3H2 As System.Windows.Forms.CheckBox
    Friend WithEvents gb4V2 As System.Windows.Forms.GroupBox
    Friend WithEvents cb4V2 As System.Windows.Forms.CheckBox
End Class
