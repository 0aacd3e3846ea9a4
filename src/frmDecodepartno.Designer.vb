<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDecodepartno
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtPartNo = New System.Windows.Forms.TextBox
        Me.btnDisp = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblSeries = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblActsize = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lblActModel = New System.Windows.Forms.Label
        Me.lblBoresize = New System.Windows.Forms.Label
        Me.lblCylSize = New System.Windows.Forms.Label
        Me.lblSpringSize = New System.Windows.Forms.Label
        Me.lblBasecode = New System.Windows.Forms.Label
        Me.lblAction = New System.Windows.Forms.Label
        Me.lblMotyoke = New System.Windows.Forms.Label
        Me.lblPorts = New System.Windows.Forms.Label
        Me.lblStandard = New System.Windows.Forms.Label
        Me.lblDesigncode = New System.Windows.Forms.Label
        Me.lblMaterial = New System.Windows.Forms.Label
        Me.lblTemptrim = New System.Windows.Forms.Label
        Me.lblCostings = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(52, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(340, 37)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Actuator Specification"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(53, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Enter Part No :"
        '
        'txtPartNo
        '
        Me.txtPartNo.Location = New System.Drawing.Point(127, 87)
        Me.txtPartNo.Name = "txtPartNo"
        Me.txtPartNo.Size = New System.Drawing.Size(184, 20)
        Me.txtPartNo.TabIndex = 2
        '
        'btnDisp
        '
        Me.btnDisp.Location = New System.Drawing.Point(317, 85)
        Me.btnDisp.Name = "btnDisp"
        Me.btnDisp.Size = New System.Drawing.Size(75, 23)
        Me.btnDisp.TabIndex = 3
        Me.btnDisp.Text = "Display"
        Me.btnDisp.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Location = New System.Drawing.Point(53, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 23)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Series"
        '
        'lblSeries
        '
        Me.lblSeries.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSeries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeries.Location = New System.Drawing.Point(154, 126)
        Me.lblSeries.Name = "lblSeries"
        Me.lblSeries.Size = New System.Drawing.Size(234, 23)
        Me.lblSeries.TabIndex = 5
        Me.lblSeries.Text = " "
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(53, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(97, 23)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Actuator Size"
        '
        'lblActsize
        '
        Me.lblActsize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblActsize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActsize.Location = New System.Drawing.Point(154, 150)
        Me.lblActsize.Name = "lblActsize"
        Me.lblActsize.Size = New System.Drawing.Size(234, 23)
        Me.lblActsize.TabIndex = 7
        Me.lblActsize.Text = " "
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Location = New System.Drawing.Point(53, 466)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(97, 23)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Actuator Model"
        Me.Label5.Visible = False
        '
        'Label6
        '
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Location = New System.Drawing.Point(53, 175)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 23)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Bore Size"
        '
        'Label7
        '
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Location = New System.Drawing.Point(53, 199)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(97, 23)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Cyl.Size"
        '
        'Label8
        '
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(53, 223)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 23)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Spring Size"
        '
        'Label9
        '
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Location = New System.Drawing.Point(53, 247)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(97, 23)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Base Code"
        '
        'Label10
        '
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Location = New System.Drawing.Point(53, 271)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 23)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Action"
        '
        'Label11
        '
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(53, 295)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(97, 23)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Mounting / Yoke"
        '
        'Label12
        '
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label12.Location = New System.Drawing.Point(53, 319)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(97, 23)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Ports"
        '
        'Label13
        '
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Location = New System.Drawing.Point(53, 343)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(97, 23)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Standard Options"
        '
        'Label14
        '
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Location = New System.Drawing.Point(53, 367)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 23)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Design Code"
        '
        'Label15
        '
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Location = New System.Drawing.Point(53, 391)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(97, 23)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Material"
        '
        'Label16
        '
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Location = New System.Drawing.Point(53, 415)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(97, 23)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Temp Trim"
        '
        'Label17
        '
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label17.Location = New System.Drawing.Point(53, 439)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(97, 23)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Coatings"
        '
        'lblActModel
        '
        Me.lblActModel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblActModel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActModel.Location = New System.Drawing.Point(154, 466)
        Me.lblActModel.Name = "lblActModel"
        Me.lblActModel.Size = New System.Drawing.Size(234, 23)
        Me.lblActModel.TabIndex = 21
        Me.lblActModel.Text = " "
        Me.lblActModel.Visible = False
        '
        'lblBoresize
        '
        Me.lblBoresize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBoresize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBoresize.Location = New System.Drawing.Point(154, 175)
        Me.lblBoresize.Name = "lblBoresize"
        Me.lblBoresize.Size = New System.Drawing.Size(234, 23)
        Me.lblBoresize.TabIndex = 22
        Me.lblBoresize.Text = " "
        '
        'lblCylSize
        '
        Me.lblCylSize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCylSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCylSize.Location = New System.Drawing.Point(154, 199)
        Me.lblCylSize.Name = "lblCylSize"
        Me.lblCylSize.Size = New System.Drawing.Size(234, 23)
        Me.lblCylSize.TabIndex = 23
        Me.lblCylSize.Text = " "
        '
        'lblSpringSize
        '
        Me.lblSpringSize.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpringSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpringSize.Location = New System.Drawing.Point(154, 223)
        Me.lblSpringSize.Name = "lblSpringSize"
        Me.lblSpringSize.Size = New System.Drawing.Size(234, 23)
        Me.lblSpringSize.TabIndex = 24
        '
        'lblBasecode
        '
        Me.lblBasecode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBasecode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBasecode.Location = New System.Drawing.Point(154, 247)
        Me.lblBasecode.Name = "lblBasecode"
        Me.lblBasecode.Size = New System.Drawing.Size(234, 23)
        Me.lblBasecode.TabIndex = 25
        '
        'lblAction
        '
        Me.lblAction.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAction.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAction.Location = New System.Drawing.Point(154, 271)
        Me.lblAction.Name = "lblAction"
        Me.lblAction.Size = New System.Drawing.Size(234, 23)
        Me.lblAction.TabIndex = 26
        '
        'lblMotyoke
        '
        Me.lblMotyoke.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMotyoke.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotyoke.Location = New System.Drawing.Point(154, 295)
        Me.lblMotyoke.Name = "lblMotyoke"
        Me.lblMotyoke.Size = New System.Drawing.Size(234, 23)
        Me.lblMotyoke.TabIndex = 27
        '
        'lblPorts
        '
        Me.lblPorts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPorts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPorts.Location = New System.Drawing.Point(154, 319)
        Me.lblPorts.Name = "lblPorts"
        Me.lblPorts.Size = New System.Drawing.Size(234, 23)
        Me.lblPorts.TabIndex = 28
        '
        'lblStandard
        '
        Me.lblStandard.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStandard.Location = New System.Drawing.Point(154, 343)
        Me.lblStandard.Name = "lblStandard"
        Me.lblStandard.Size = New System.Drawing.Size(234, 23)
        Me.lblStandard.TabIndex = 29
        '
        'lblDesigncode
        '
        Me.lblDesigncode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDesigncode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesigncode.Location = New System.Drawing.Point(154, 367)
        Me.lblDesigncode.Name = "lblDesigncode"
        Me.lblDesigncode.Size = New System.Drawing.Size(234, 23)
        Me.lblDesigncode.TabIndex = 30
        '
        'lblMaterial
        '
        Me.lblMaterial.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMaterial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaterial.Location = New System.Drawing.Point(154, 391)
        Me.lblMaterial.Name = "lblMaterial"
        Me.lblMaterial.Size = New System.Drawing.Size(234, 23)
        Me.lblMaterial.TabIndex = 31
        '
        'lblTemptrim
        '
        Me.lblTemptrim.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTemptrim.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTemptrim.Location = New System.Drawing.Point(154, 415)
        Me.lblTemptrim.Name = "lblTemptrim"
        Me.lblTemptrim.Size = New System.Drawing.Size(234, 23)
        Me.lblTemptrim.TabIndex = 32
        '
        'lblCostings
        '
        Me.lblCostings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCostings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCostings.Location = New System.Drawing.Point(154, 439)
        Me.lblCostings.Name = "lblCostings"
        Me.lblCostings.Size = New System.Drawing.Size(234, 23)
        Me.lblCostings.TabIndex = 33
        '
        'frmDecodepartno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(687, 600)
        Me.Controls.Add(Me.lblCostings)
        Me.Controls.Add(Me.lblTemptrim)
        Me.Controls.Add(Me.lblMaterial)
        Me.Controls.Add(Me.lblDesigncode)
        Me.Controls.Add(Me.lblStandard)
        Me.Controls.Add(Me.lblPorts)
        Me.Controls.Add(Me.lblMotyoke)
        Me.Controls.Add(Me.lblAction)
        Me.Controls.Add(Me.lblBasecode)
        Me.Controls.Add(Me.lblSpringSize)
        Me.Controls.Add(Me.lblCylSize)
        Me.Controls.Add(Me.lblBoresize)
        Me.Controls.Add(Me.lblActModel)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblActsize)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblSeries)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnDisp)
        Me.Controls.Add(Me.txtPartNo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmDecodepartno"
        Me.Text = "frmDecodepartno"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPartNo As System.Windows.Forms.TextBox
    Friend WithEvents btnDisp As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblSeries As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblActsize As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblActModel As System.Windows.Forms.Label
    Friend WithEvents lblBoresize As System.Windows.Forms.Label
    Friend WithEvents lblCylSize As System.Windows.Forms.Label
    Friend WithEvents lblSpringSize As System.Windows.Forms.Label
    Friend WithEvents lblBasecode As System.Windows.Forms.Label
    Friend WithEvents lblAction As System.Windows.Forms.Label
    Friend WithEvents lblMotyoke As System.Windows.Forms.Label
    Friend WithEvents lblPorts As System.Windows.Forms.Label
    Friend WithEvents lblStandard As System.Windows.Forms.Label
    Friend WithEvents lblDesigncode As System.Windows.Forms.Label
    Friend WithEvents lblMaterial As System.Windows.Forms.Label
    Friend WithEvents lblTemptrim As System.Windows.Forms.Label
    Friend WithEvents lblCostings As System.Windows.Forms.Label
End Class
