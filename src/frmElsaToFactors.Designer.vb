<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmElsaToFactors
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbApplication = New System.Windows.Forms.ComboBox()
        Me.cmbFrequency = New System.Windows.Forms.ComboBox()
        Me.cmbMCU = New System.Windows.Forms.ComboBox()
        Me.btSubmit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Application Factor"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Frequency Factor"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(159, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Media Containment Unit ( MCU )"
        '
        'cmbApplication
        '
        Me.cmbApplication.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbApplication.FormattingEnabled = True
        Me.cmbApplication.Location = New System.Drawing.Point(178, 7)
        Me.cmbApplication.Name = "cmbApplication"
        Me.cmbApplication.Size = New System.Drawing.Size(228, 21)
        Me.cmbApplication.TabIndex = 3
        '
        'cmbFrequency
        '
        Me.cmbFrequency.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFrequency.FormattingEnabled = True
        Me.cmbFrequency.Location = New System.Drawing.Point(178, 34)
        Me.cmbFrequency.Name = "cmbFrequency"
        Me.cmbFrequency.Size = New System.Drawing.Size(228, 21)
        Me.cmbFrequency.TabIndex = 4
        '
        'cmbMCU
        '
        Me.cmbMCU.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMCU.FormattingEnabled = True
        Me.cmbMCU.Location = New System.Drawing.Point(178, 61)
        Me.cmbMCU.Name = "cmbMCU"
        Me.cmbMCU.Size = New System.Drawing.Size(228, 21)
        Me.cmbMCU.TabIndex = 5
        '
        'btSubmit
        '
        Me.btSubmit.Location = New System.Drawing.Point(178, 88)
        Me.btSubmit.Name = "btSubmit"
        Me.btSubmit.Size = New System.Drawing.Size(75, 23)
        Me.btSubmit.TabIndex = 6
        Me.btSubmit.Text = "Submit"
        Me.btSubmit.UseVisualStyleBackColor = True
        '
        'frmElsaToFactors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(413, 115)
        Me.Controls.Add(Me.btSubmit)
        Me.Controls.Add(Me.cmbMCU)
        Me.Controls.Add(Me.cmbFrequency)
        Me.Controls.Add(Me.cmbApplication)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmElsaToFactors"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ElsaTo Factors"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbApplication As System.Windows.Forms.ComboBox
    Friend WithEvents cmbFrequency As System.Windows.Forms.ComboBox
    Friend WithEvents cmbMCU As System.Windows.Forms.ComboBox
    Friend WithEvents btSubmit As System.Windows.Forms.Button
End Class
