' Designer half of the configurator form: it releases the designer component container when
' disposed, always runs the base form's disposal, and builds its controls in the constructor.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmConfigurator
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This sits in Finally so the base form is still disposed even if disposing the
            ' component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cb_Kit As CheckBox

    Private Shared formInstance As frmConfigurator
    Public Shared objProperty As clsProperty
    Public toolTip1 As New System.Windows.Forms.ToolTip()

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
