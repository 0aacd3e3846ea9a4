''' <summary>
''' Drives the sizing screen to an S98 sizing on the seeded valves (valves.sql, seed: S98 and ElsaTo).
''' </summary>
Friend Module S98Screen
    ''' <summary>Chooses the brand, its one model and filters, the 4 inch size and the one pressure.</summary>
    Friend Function ChooseValve(ByVal brand As String) As frmValveActuatorSizing
        Dim s = Sizing()
        s.cmbProductBrand.SelectedItem = brand
        s.cmbVSize.SelectedIndex = 0
        s.cmbVSize.SelectedItem = "4"
        s.CmbDP.SelectedItem = "150"
        Application.DoEvents()
        Return s
    End Function

    ''' <summary>
    ''' Sizes the Largo L98 valve with an S98 actuator: spring return (other = counterclockwise) or
    ''' double acting (other = dual cylinder). Returns whether the MOP dialog opened; answer clicks it.
    ''' </summary>
    Friend Function SelectS98(ByVal da As Boolean, ByVal other As Boolean, ByVal supply As String, Optional ByVal answer As Action(Of frmExceedingMOPx) = Nothing) As Boolean
        Return WithDialog(Of frmExceedingMOPx)(If(answer, Sub(f) f.BtnSubmit.PerformClick()),
            Sub()
                Dim s = ChooseValve("Largo")
                s.rbS981.Checked = True
                If da Then
                    s.rbtnDA.Checked = True
                    If other Then s.rbtnDualCyl.Checked = True Else s.rbtnSingleCyl.Checked = True
                Else
                    s.rbtnSR.Checked = True
                    If other Then s.rbtnCounterClock.Checked = True Else s.rbtnClock.Checked = True
                End If
                s.txtSupplyPressure.SelectedIndex = 0
                s.txtSupplyPressure.SelectedItem = supply
                s.SelectAct.PerformClick()
            End Sub)
    End Function

    ''' <summary>Spring return, fail clockwise: the screen's start state.</summary>
    Friend Sub Restore()
        Sizing().rbtnSR.Checked = True
        Sizing().rbtnClock.Checked = True
    End Sub

    ''' <summary>
    ''' Runs act while a timer answers the modal dialog T and closes any other modal box; returns
    ''' whether T opened.
    ''' </summary>
    Friend Function WithDialog(Of T As Form)(ByVal answer As Action(Of T), ByVal act As Action) As Boolean
        Dim seen As Boolean = False
        WhileModal(Sub(f)
                       If TypeOf f Is T Then seen = True : answer(DirectCast(f, T)) Else f.Close()
                   End Sub, act)
        Return seen
    End Function
End Module

Public Class S98Tests
    <Fact>
    Public Sub SelectActShowsModelMopTorquesAndUpdatesPartScreen()
        Assert.False(SelectS98(False, False, "80"))
        Dim s = Sizing()
        Assert.Equal("12E2-02-SR1", s.LabSelectedModel.Text)
        Assert.Equal("MOP  82.3    psig", s.LabMOP.Text)
        Assert.Equal({"10194", "5116", "8154", "6800", "3193", "4760"}, {s.txtA.Text, s.txtB.Text, s.txtC.Text, s.txtD.Text, s.txtE.Text, s.txtF.Text})
        Assert.Equal({"1.92", "1.93", "3.07", "2.56", "1.2", "1.08"}, {s.txtASF.Text, s.txtBSF.Text, s.txtCSF.Text, s.txtDSF.Text, s.txtESF.Text, s.txtFSF.Text})
        Assert.False(s.gbAllowSize.Visible)
        Dim part = ActuatorSizing.My.MyProject.Forms.frmConfigurator
        Assert.Equal("12E2-02-SR1", part.LabSelectedModel.Text)
        Assert.Equal("10194", part.txtA.Text)
        Assert.Equal("82.3", part.txtMOP.Text)
    End Sub

    ' Re-size steps one torque module up; reduce writes the MOP into the supply and sizes nothing.
    <Theory>
    <InlineData(True, "82.3", "Exceeding MOP", "MOP  82.3    psig")>
    <InlineData(False, "100", "18E2-01-SR1", "MOP  108.5    psig")>
    Public Sub SupplyAboveMopAnswerResizesOrReducesSupply(ByVal reduce As Boolean, ByVal supply As String, ByVal model As String, ByVal mop As String)
        Assert.True(SelectS98(False, False, "100", Sub(f)
                                                        If reduce Then f.RbtnReducePr.Checked = True Else f.RbtnReSize.Checked = True
                                                        f.BtnSubmit.PerformClick()
                                                    End Sub))
        Dim s = Sizing()
        Assert.Equal(supply, s.txtSupplyPressure.Text)
        Assert.Equal(model, s.LabSelectedModel.Text)
        Assert.Equal(mop, s.LabMOP.Text)
        If Not reduce Then Assert.True(s.gbAllowSize.Visible) ' no dropdownoptions row for 18E2
    End Sub

    <Fact>
    Public Sub SelectionDrawsPneumaticSpringAndValveSeries()
        SelectS98(False, False, "80")
        Dim s = Sizing()
        Assert.True(s.Chart1.Visible)
        Assert.False(s.PictureBox.Visible)
        Dim pneumatic = s.Chart1.Series("Series1").Points, spring = s.Chart1.Series("Series2").Points, valve = s.Chart1.Series("Series3").Points
        Assert.Equal(19, pneumatic.Count)
        Assert.Equal(90.0, spring(18).XValue)
        Assert.Equal(s.txtA.Text, pneumatic(0).YValues(0).ToString("0"))
        Assert.Equal(s.txtD.Text, spring(18).YValues(0).ToString("0"))
        Assert.Equal({5310.0, 2655, 2655, 4425, 2655, 2655}, valve.Select(Function(p) p.YValues(0)))
        Assert.Equal({0.0, 45, 90, 0, 45, 90}, valve.Select(Function(p) p.XValue))
        Assert.Equal("Spring Torque", s.Chart1.Series("Series2").LegendText)
    End Sub

    ' 400 Nm = 3540 Lb-in, times the Plug factors 1 and 0.8, plus the chosen MCU entry's factor;
    ' then times 1.35.
    <Theory>
    <InlineData(1, "20", "3560", "2852", "4806.00", "3850.20")>
    <InlineData(2, "30", "3570", "2862", "4819.50", "3863.70")>
    Public Sub ElsaToPressureOpensFactorsDialogAndShowsFactoredTorques(ByVal mcu As Integer, ByVal factor As String, ByVal breakIn As String, ByVal seating As String, ByVal open As String, ByVal close As String)
        Dim s = Sizing()
        Try
            Assert.True(WithDialog(Of frmElsaToFactors)(Sub(f)
                                                            f.cmbApplication.SelectedIndex = 1
                                                            f.cmbFrequency.SelectedIndex = 1
                                                            f.cmbMCU.SelectedIndex = mcu
                                                            f.btSubmit.PerformClick()
                                                        End Sub, Sub() ChooseValve("ElsaTo")))
            Assert.Equal({"1.25", "0.1", factor, "1.35"}, {s.txtAppFactor.Text, s.txtFrqFactor.Text, s.txtMCUFactor.Text, s.cmbSFactor.Text})
            Assert.Equal({breakIn, seating}, {s.txtBreakIn.Text, s.txtSeating.Text})
            Dim part = ActuatorSizing.My.MyProject.Forms.frmConfigurator
            Assert.Equal({open, close}, {part.txtFBOpen1.Text, part.txtFBEndClose1.Text})
        Finally
            s.cmbProductBrand.SelectedIndex = 0
        End Try
    End Sub
End Class
