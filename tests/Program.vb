''' <summary>
''' Opens the program's main window once for all tests, as My.Application does at start.
''' </summary>
Public Module Program
    Private started As Boolean

    Public Function MainWindow() As frmMDIAutoSize
        Dim mdi As frmMDIAutoSize = ActuatorSizing.My.MyProject.Forms.frmMDIAutoSize
        If Not started Then
            started = True
            mdi.Show()
            Application.DoEvents()
        End If
        Return mdi
    End Function

    ''' <summary>
    ''' Runs act while a timer hands the newest modal form the program shows (message boxes
    ''' included) to answer, which closes it, so no modal box can hang the run.
    ''' </summary>
    Public Sub WhileModal(ByVal answer As Action(Of Form), ByVal act As Action)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   Dim box = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Modal AndAlso f.Visible)
                                   If box IsNot Nothing Then answer(box)
                               End Sub
        timer.Start()
        Try
            act()
            Application.DoEvents()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>The text of a message box, when box is one.</summary>
    Public Function IsMessageBox(ByVal box As Form, ByRef text As String) As Boolean
        If box.GetType().Name <> "MessageBoxForm" Then Return False
        text = CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
        Return True
    End Function

    Public Function Sizing() As frmValveActuatorSizing
        MainWindow()
        Return frmValveActuatorSizing.Instance
    End Function
End Module
