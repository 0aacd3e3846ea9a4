''' <summary>
''' Checks that startup opens the main window as an MDI container, loads psig and Lb-in from the
''' database, and shows the sizing screen as its child using psi.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartOpensSizingScreenWithUnitsFromDatabase()
        Dim mdi = MainWindow()
        Assert.True(mdi.IsMdiContainer)
        Assert.Equal("psig", modPublicConstants.strPrUnit)
        Assert.Equal("Lb-in", modPublicConstants.strTrqUnit)
        Dim sizing = frmValveActuatorSizing.Instance
        Assert.Same(mdi, sizing.MdiParent)
        Assert.True(sizing.Visible)
        Assert.Equal("psi", sizing.DPunit.Text)
    End Sub
End Class
