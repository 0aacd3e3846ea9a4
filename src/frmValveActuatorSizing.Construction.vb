Imports System.Data.OleDb
Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim objPropert As New clsProperty
    ' User define Variable
    Public prunit As String = ""
    Public trqunit As String = ""
    Public sizeunit As String = ""
    Public sizefield As String = ""
    Dim maxpressure As String = ""
    Dim prvsizevalue As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are skipped on finalizer calls, when other managed objects may already be
            ' gone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form is still released even when disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
