Public Class S98RuleTests
    ' Spring return checks the springs, then takes the smallest pressure module (01 loses to its
    ' spring at 80 psig); double acting takes the smallest module that meets all six torques.
    <Theory>
    <InlineData(False, True, "80", "12E2-02-SR1")>
    <InlineData(True, False, "80", "12E2-01-DA")>
    <InlineData(True, True, "60", "12E2-01-DD")>
    Public Sub SearchTakesFirstModuleMeetingEveryTorque(ByVal da As Boolean, ByVal other As Boolean, ByVal supply As String, ByVal model As String)
        Try
            Assert.False(SelectS98(da, other, supply))
            Dim s = Sizing()
            Assert.Equal(model, s.LabSelectedModel.Text.Trim())
            Dim shown = {s.txtA, s.txtB, s.txtC, s.txtD, s.txtE, s.txtF}.Select(Function(t) Val(t.Text)).ToArray()
            Dim needed = {s.txtBreakSA1, s.txtRunSA1, s.txtSeatingSA1, s.txtBreakSA, s.txtRunSA, s.txtSeatingSA}.Select(Function(t) Val(t.Text)).ToArray()
            Assert.All(Enumerable.Range(0, 6), Sub(i) Assert.True(shown(i) >= needed(i)))
        Finally
            Restore()
        End Try
    End Sub

    ' MOP of 12E2-02-SR1 is 82.3 psig: the dialog opens only for a supply above it.
    <Theory>
    <InlineData("80", False)>
    <InlineData("85", True)>
    Public Sub MopDialogOpensOnlyAboveActuatorMop(ByVal supply As String, ByVal exceeded As Boolean)
        Dim offered As String = ""
        Assert.Equal(exceeded, SelectS98(False, False, supply, Sub(f)
                                                                 offered = f.lbSelectedModel.Text & " " & f.RbtnReducePr.Text
                                                                 f.BtnSubmit.PerformClick()
                                                             End Sub))
        Assert.Equal(If(exceeded, "12E2-02-SR1 Reduce Supply Pressure to 82.3 psig (Recommonded)", ""), offered)
    End Sub

    ' Clockwise and double acting plot the module arrays backwards, counterclockwise forwards.
    <Theory>
    <InlineData(False, True, False)>
    <InlineData(True, False, True)>
    Public Sub ChartPointsAreTheComputedTorqueArrays(ByVal da As Boolean, ByVal other As Boolean, ByVal backwards As Boolean)
        Try
            SelectS98(da, other, "80")
            Dim chart = Sizing().Chart1
            For i = 0 To 18
                Dim k = If(backwards, 18 - i, i)
                Assert.Equal(5.0 * i, chart.Series("Series1").Points(i).XValue)
                Assert.Equal(CDbl(GraphPneumaticTorqueArray(k)), chart.Series("Series1").Points(i).YValues(0))
                Assert.Equal(CDbl(GraphSpringTorqueArray(k)), chart.Series("Series2").Points(i).YValues(0))
            Next
        Finally
            Restore()
        End Try
    End Sub
End Class
