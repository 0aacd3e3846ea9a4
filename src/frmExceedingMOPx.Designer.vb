<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExceedingMOPx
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
        Me.lbSelectedModel = New System.Windows.Forms.Label
        Me.RbtnReSize = New System.Windows.Forms.RadioButton
        Me.BtnSubmit = New System.Windows.Forms.Button
        Me.RbtnReducePr = New System.Windows.Forms.RadioButton
        Me.SuspendLayout()
        '
        'lbSelectedModel
        '
        Me.lbSelectedModel.AutoSize = True
        Me.lbSelectedModel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSelectedModel.ForeColor = System.Drawing.Color.Crimson
        Me.lbSelectedModel.Location = New System.Drawing.Point(22, 68)
        Me.lbSelectedModel.Name = "lbSelectedModel"
        Me.lbSelectedModel.Size = New System.Drawing.Size(104, 16)
        Me.lbSelectedModel.TabIndex = 388
        Me.lbSelectedModel.Text = "lbSelectedModel"
        '
        'RbtnReSize
        '
        Me.RbtnReSize.AutoSize = True
        Me.RbtnReSize.Location = New System.Drawing.Point(12, 35)
        Me.RbtnReSize.Name = "RbtnReSize"
        Me.RbtnReSize.Size = New System.Drawing.Size(232, 17)
        Me.RbtnReSize.TabIndex = 387
        Me.RbtnReSize.Text = "Re-Size the actuator to suit Supply Pressure"
        Me.RbtnReSize.UseVisualStyleBackColor = True
        '
        'BtnSubmit
        '
        Me.BtnSubmit.Location = New System.Drawing.Point(208, 68)
        Me.BtnSubmit.Name = "BtnSubmit"
        Me.BtnSubmit.Size = New System.Drawing.Size(67, 24)
        Me.BtnSubmit.TabIndex = 386
        Me.BtnSubmit.Text = "Submit"
        Me.BtnSubmit.UseVisualStyleBackColor = True
        '
        'RbtnReducePr
        '
        Me.RbtnReducePr.AutoSize = True
        Me.RbtnReducePr.Checked = True
        Me.RbtnReducePr.Location = New System.Drawing.Point(12, 12)
        Me.RbtnReducePr.Name = "RbtnReducePr"
        Me.RbtnReducePr.Size = New System.Drawing.Size(223, 17)
        Me.RbtnReducePr.TabIndex = 385
        Me.RbtnReducePr.TabStop = True
        Me.RbtnReducePr.Text = "Reduce Supply Pressure (Recommonded)"
        Me.RbtnReducePr.UseVisualStyleBackColor = True
        '
        'frmExceedingMOPx
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(351, 114)
        Me.Controls.Add(Me.lbSelectedModel)
        Me.Controls.Add(Me.RbtnReSize)
        Me.Controls.Add(Me.BtnSubmit)
        Me.Controls.Add(Me.RbtnReducePr)
        Me.Location = New System.Drawing.Point(770, 350)
        Me.Name = "frmExceedingMOPx"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Supply Pressure Exceeds Actuator MOP"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbSelectedModel As System.Windows.Forms.Label
    Friend WithEvents RbtnReSize As System.Windows.Forms.RadioButton
    Friend WithEvents BtnSubmit As System.Windows.Forms.Button
    Friend WithEvents RbtnReducePr As System.Windows.Forms.RadioButton
End Class
