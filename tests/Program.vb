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

    Public Function Sizing() As frmValveActuatorSizing
        MainWindow()
        Return frmValveActuatorSizing.Instance
    End Function
End Module
