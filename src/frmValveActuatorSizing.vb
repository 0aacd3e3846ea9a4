' Declares the controls and form-level state of a Windows Forms dialog built from radio-button
' groups, text boxes, a combo box, a data grid and a button. Every control is a Friend WithEvents
' field, so handler methods can bind to it with Handles clauses. Selection results and the
' pneumatic and spring ranges are public instance fields that other code can read or overwrite
' directly. Three Shared fields hold references common to every instance of the form. Importing
' System.Math lets its shared functions be called without qualification.
Imports System.IO.StringWriter
Imports System.Data.OleDb
Imports System.Math

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Like every reference field here, this IContainer is Nothing until something assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents turns each control field into a property whose setter unhooks Handles-bound
    ''' handlers from the old control and hooks them to the new one, so reassigning a field carries
    ''' its event wiring along.
    ''' </summary>
    Friend WithEvents rbNonPED As System.Windows.Forms.RadioButton
    Friend WithEvents rbPED As System.Windows.Forms.RadioButton
    Friend WithEvents lblFormat As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents rbMetric As System.Windows.Forms.RadioButton
    Friend WithEvents rbImperial As System.Windows.Forms.RadioButton
    Friend WithEvents rbDCWM As System.Windows.Forms.RadioButton
    Friend WithEvents rbDC As System.Windows.Forms.RadioButton
    Friend WithEvents rbAS As System.Windows.Forms.RadioButton
    Friend WithEvents rbPNP As System.Windows.Forms.RadioButton
    Friend WithEvents rbHV As System.Windows.Forms.RadioButton
    Friend WithEvents rbAdjustabile As System.Windows.Forms.RadioButton
    Friend WithEvents rbFixed As System.Windows.Forms.RadioButton
    Friend WithEvents rbACDC As System.Windows.Forms.RadioButton
    Friend WithEvents rbIS As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox18 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbEC As System.Windows.Forms.ComboBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents GroupBox19 As System.Windows.Forms.GroupBox
    Friend WithEvents rbYes As System.Windows.Forms.RadioButton
    Friend WithEvents rbNo As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox20 As System.Windows.Forms.GroupBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents txtYC63 As System.Windows.Forms.TextBox
    Friend WithEvents txtYC62 As System.Windows.Forms.TextBox
    Friend WithEvents txtYC60 As System.Windows.Forms.TextBox
    Friend WithEvents txtSCS63 As System.Windows.Forms.TextBox
    Friend WithEvents txtSCS62 As System.Windows.Forms.TextBox
    Friend WithEvents txtSCS60 As System.Windows.Forms.TextBox
    Friend WithEvents txtSILR As System.Windows.Forms.TextBox
    Friend WithEvents txtHC As System.Windows.Forms.TextBox
    Friend WithEvents txtGPC As System.Windows.Forms.TextBox
    Friend WithEvents txtSF As System.Windows.Forms.TextBox
    Friend WithEvents txtOV As System.Windows.Forms.TextBox
    Friend WithEvents txtBPN As System.Windows.Forms.TextBox
    Friend WithEvents txtKit As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents txtMC As System.Windows.Forms.TextBox
    Friend WithEvents btnGet As System.Windows.Forms.Button
    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents lblActSeries As System.Windows.Forms.Label
    Friend WithEvents rbAssembly As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox22 As System.Windows.Forms.GroupBox
    Friend WithEvents rb255 As System.Windows.Forms.RadioButton
    Friend WithEvents rb210 As System.Windows.Forms.RadioButton
    Friend WithEvents rb160 As System.Windows.Forms.RadioButton
    Friend WithEvents rb128 As System.Windows.Forms.RadioButton
    Friend WithEvents rb119 As System.Windows.Forms.RadioButton
    Friend WithEvents rb93 As System.Windows.Forms.RadioButton
    Friend WithEvents rb83 As System.Windows.Forms.RadioButton
    Friend WithEvents rb63 As System.Windows.Forms.RadioButton
    Friend WithEvents rbAllSizes As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Class-level Dim fields are private and start at their type defaults: False for Boolean, 0
    ''' for the numeric fields, and Nothing for the array and String fields.
    ''' </summary>
    Dim DebugMessage As Boolean
    Dim YokeAngle As Double
    ''' <summary>
    ''' The array has no elements until it is ReDim'd or assigned, so indexing it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim EfficiencyArray() As Double
    ''' <summary>
    ''' In VB.NET one As clause types every name before it, so sLoad and sTextChange are both
    ''' String.
    ''' </summary>
    Dim sLoad, sTextChange As String

    ''' <summary>
    ''' These are plain public fields, not properties, so any code holding a reference to the form
    ''' can change them without any accessor code running.
    ''' </summary>
    Public Selected As String
    Public Yokestyle As String
    Public PrevSpringCan As String
    Public PrevPressureModule As String
    Public SelectedActuator1 As String
    Public SelectedActuator2 As String
    Public SelectedYokestyle, SelectedSpringModule, SelectedPressureModule, SelectedTorqueModule, TxtMessage As String
    Public SelectedYoke As String
    ''' <summary>
    ''' Each name on these three lines is a 64-bit Long that starts at 0, so nine range values in
    ''' all.
    ''' </summary>
    Public PneuStart, PneuMin, PneuEnd As Long
    Public SpringStart, SpringMin, SpringEnd As Long
    Public PneuStart2, PneuMin2, PneuEnd2 As Long
    Dim txtPressureConvert As String
    Dim Config As String
    Dim minps As String
    Dim maxps As String
#Region "valvefilter"

    Dim EfficiencyCount As Integer
    Dim Alpha As Integer

    ''' <summary>
    ''' Color is a structure, so this field starts as Color.Empty rather than Nothing.
    ''' </summary>
    Dim textbackcolor As Color

    ''' <summary>
    ''' Sixteen strings form eight eMAST/eStemMat pairs that share a suffix digit, and every one of
    ''' them starts as Nothing.
    ''' </summary>
    Dim eMAST1 As String
    Dim eStemMat1 As String
    Dim eMAST2 As String
    Dim eStemMat2 As String
    Dim eMAST3 As String
    Dim eStemMat3 As String
    Dim eMAST4 As String
    Dim eStemMat4 As String
    Dim eMAST5 As String
    Dim eStemMat5 As String
    Dim eMAST6 As String
    Dim eStemMat6 As String
    Dim eMAST7 As String
    Dim eStemMat7 As String
    Dim eMAST8 As String
    Dim eStemMat8 As String

    Dim S54Size As String
    Dim ActType As String

#End Region
    ''' <summary>
    ''' Shared fields belong to the class rather than to one form object, so each holds a single
    ''' reference seen by every frmValveActuatorSizing instance until reassigned, and all three
    ''' start as Nothing.
    ''' </summary>
    Private Shared formInstance As frmValveActuatorSizing
    Private Shared s54formInstance As frmS54Size
    ''' <summary>
    ''' Because it is Public Shared, any code that can see this class can replace this reference for
    ''' all instances at once.
    ''' </summary>
    Public Shared objProperty As clsProperty

End Class
