' Buffers one sizing record as module-level strings and offers two separate resets.
' InitialSizingVariables blanks the entry controls passed to it, and ClearSizingVariables blanks
' the module fields; neither touches the other's target. ComboItem pairs shown text with a stored
' value for combo boxes.
Imports System.Data.OleDb
Imports System.Diagnostics.Process
' The following buffer values are accumulated in these when the user
' is reviewing and/or editing sizing data.
Module SizingVariables


    Public CUSTOMER As String = ""
    Public PROJECTNAME As String = ""
    Public ITEMNO As String = ""
    Public SIZEDBY As String = ""
    Public TAGNO As String = ""
    Public CREATED_DATE As String = ""
    ''' <summary>
    ''' Starts as "0", but ClearSizingVariables sets it to an empty string, so a cleared buffer
    ''' differs from a fresh one.
    ''' </summary>
    Public REVISION As String = "0"
    Public ACTMODEL As String = ""
    Public ACTSIZE As String = ""
    Public FSMODE As String = ""
    Public SUP_PRESSURE As String = ""
    Public SPRINGSET As String = ""
    Public PRODUCT_BRAND As String = ""
    Public VMODEL As String = ""
    Public FILTER1 As String = ""
    Public FILTER2 As String = ""
    Public VSIZE As String = ""
    ''' <summary>
    ''' Read once when the module is initialized, so a later change of current culture is not seen
    ''' here.
    ''' </summary>
    Public strCurCulture As String = System.Globalization.CultureInfo.CurrentCulture.ToString
    Public IsSameSizing As Boolean

#Region "SUB: InitialSizingVariables"
    ''' <summary>
    ''' Only the Text of the passed controls changes: the date picker is left alone, the revision
    ''' box gets "0", and no module field is touched.
    ''' </summary>
    Public Sub InitialSizingVariables(ByVal cmbcustomer As ComboBox, ByVal txtproject As ComboBox, ByVal txtitem As TextBox, ByVal txttagno As TextBox, ByVal txtdate As DateTimePicker, ByVal txtRev As TextBox)

        'This sub routine initializes sizing variables whenever a new customer or project is selected by the user.

        cmbcustomer.Text = ""
        txtproject.Text = ""
        txtitem.Text = ""
        txttagno.Text = ""

        txtRev.Text = "0"

    End Sub
#End Region

#Region "SUB: ClearSizingVariables"
    ''' <summary>
    ''' CUSTOMER and the model, size and filter fields keep their values.
    ''' </summary>
    Public Sub ClearSizingVariables()
        PROJECTNAME = ""
        ITEMNO = ""
        SIZEDBY = ""
        TAGNO = ""
        CREATED_DATE = ""
        REVISION = ""
    End Sub
#End Region


#Region "CLASS: ComboItem"
    ''' <summary>
    ''' ToString returns Display, so a ComboBox lists the display text while Value carries the
    ''' paired string.
    ''' </summary>
    Public Class ComboItem
        Private cDisplay As String
        Private cValue As String


        Public Property Display() As String
            Get
                Return cDisplay
            End Get
            Set(ByVal value As String)
                cDisplay = value
            End Set
        End Property


        Public Property Value() As String
            Get
                Return cValue
            End Get
            Set(ByVal value As String)
                cValue = value
            End Set
        End Property

        Public Sub New(ByVal sDisplay As String, ByVal sValue As String)
            Display = sDisplay
            Value = sValue
        End Sub
        Public Overrides Function ToString() As String
            Return Display
        End Function
    End Class
#End Region

End Module
