''' <summary>
''' The sizing screen on the seed valves of brand Acme (valves.sql, "sizing valves and S92/93"):
''' BV100 (no filters, one torque row of 600 Lb-in at 150 psig spread by TorqueFactors "Ball") and
''' BV200 (two filters, OT/RT/CT rows of 100/40/80 Nm at 150 psig).
''' </summary>
Public Class SizingTests

    ''' <summary>
    ''' Runs act while a timer answers each message box with its accept button (OK or Yes), and
    ''' returns the texts of the boxes it answered, so no box can hang the run.
    ''' </summary>
    Private Shared Function Boxes(ByVal act As Action) As List(Of String)
        ' Texts are kept in the order the boxes appeared, so a caller can compare the whole list
        ' or test that it is empty.
        Dim seen As New List(Of String)
        Dim text As String = Nothing
        ' Each box is answered inside the handler, which lets the modal call return and act go on;
        ' windows that are not message boxes are passed over unanswered.
        WhileModal(Sub(box)
                       If Not IsMessageBox(box, text) Then Exit Sub
                       seen.Add(text)
                       box.AcceptButton.PerformClick()
                   End Sub, act)
        Return seen
    End Function

    ''' <summary>
    ''' Chooses brand Acme, the model (its filters follow), the size, the value count and, when
    ''' given, the differential pressure, as a user does, with no message box on the way.
    ''' </summary>
    Private Shared Function Choose(ByVal model As String, ByVal size As String, Optional ByVal dp As String = Nothing, Optional ByVal display As String = "3 Values") As frmValveActuatorSizing
        ' The window is reused across tests, so the menu is clicked only when the screen was
        ' closed.
        If Not Sizing().Visible Then MainWindow().tsmiVASizing.PerformClick()
        Dim f = Sizing()
        ' Wrapping the choices in Boxes with Assert.Empty makes any unexpected prompt fail the
        ' test instead of hanging it.
        Assert.Empty(Boxes(Sub()
                               ' User-defined mode is cleared first so the model and size lists
                               ' come from the seed catalog.
                               f.chkUDOnly.Checked = False
                               f.cmbProductBrand.SelectedItem = "Acme"
                               f.cmbValveModel.SelectedItem = model
                               ' Selecting index 0 before the size forces a selection change even
                               ' when the same size is already chosen, so the dependent lists
                               ' reload.
                               f.cmbVSize.SelectedIndex = 0
                               f.cmbVSize.SelectedItem = size
                               f.cmbValveDisplay.SelectedItem = display
                               If dp IsNot Nothing Then f.CmbDP.SelectedItem = dp
                           End Sub))
        Return f
    End Function

    ''' <summary>
    ''' The safety factor is set before the supply and the action, so the selection runs on that
    ''' factor; the returned list holds every box raised on the way.
    ''' </summary>
    Private Shared Function SelectS92(ByVal f As frmValveActuatorSizing, ByVal supply As String, ByVal springReturn As Boolean, Optional ByVal sf As String = "1.00") As List(Of String)
        Return Boxes(Sub()
                         f.cmbSFactor.Text = sf
                         f.cmbS92AirSupply.SelectedItem = supply
                         ' On a single-line If, both statements before Else run for spring return,
                         ' which marks fail-close along with it.
                         If springReturn Then f.rbS92SpringRetrun.Checked = True : f.rbS92FC.Checked = True Else f.rbS92Double.Checked = True
                         f.btS92ActSelect.PerformClick()
                     End Sub)
    End Function

    ''' <summary>
    ''' Closing and reopening the screen must show no prompt and reset to the first model with no
    ''' size chosen, even though BV100 size 4 was chosen before.
    ''' </summary>
    <Fact>
    Public Sub OpeningListsBrandsAndChoosesTheFirstValveDownToItsSizes()
        Choose("BV100", "4")
        Assert.Empty(Boxes(Sub()
                               Sizing().Close()
                               MainWindow().tsmiVASizing.PerformClick()
                           End Sub))
        Dim f = Sizing()
        Assert.True(f.Visible)
        Assert.Equal("Acme", f.cmbProductBrand.Items(0))
        Assert.Equal({"Acme", "BV100", "", "SELECT"}, {f.cmbProductBrand.Text, f.cmbValveModel.Text, f.cmbFilter1.Text, f.cmbVSize.Text})
        Assert.Equal({"SELECT", "4"}, f.cmbVSize.Items.Cast(Of String)())
    End Sub

    ''' <summary>
    ''' BV200 shows its two filter labels and values, while BV100 has none, so its first filter box
    ''' is blank and disabled; both list the same two pressures.
    ''' </summary>
    <Fact>
    Public Sub ChoosingValveAndSizeListsPressuresAndValveType()
        Dim f = Choose("BV200", "6")
        Assert.Equal({"Body :", "CF8M", "Seat :", "PTFE", "Butterfly"}, {f.lbFilter1.Text, f.cmbFilter1.Text, f.lbFilter2.Text, f.cmbFilter2.Text, f.cmbVtype.Text})
        Assert.Equal({"150", "285"}, f.CmbDP.Items.Cast(Of String)())
        f = Choose("BV100", "4")
        Assert.Equal({"", "", "Ball"}, {f.cmbFilter1.Text, f.cmbFilter2.Text, f.cmbVtype.Text})
        Assert.False(f.cmbFilter1.Enabled)
        Assert.Equal({"150", "285"}, f.CmbDP.Items.Cast(Of String)())
    End Sub

    ''' <summary>
    ''' The safety factor is not set here, so the required-torque boxes must match the valve torques
    ''' field by field.
    ''' </summary>
    <Theory>
    <InlineData("BV100", "4", "150", "600", "300", "600", "0.875", "3000")>
    <InlineData("BV200", "6", "285", "1062", "443", "797", "1.125", "3540")>
    Public Sub ChoosingPressureLoadsValveTorquesStemAndMast(model As String, size As String, dp As String, breakIn As String, run As String, seating As String, stem As String, mast As String)
        Dim f = Choose(model, size, dp)
        Assert.Equal(dp, f.CmbDP.Text)
        Assert.Equal({breakIn, run, seating}, {f.txtBreakIn.Text, f.txtRun1.Text, f.txtSeating.Text})
        Assert.Equal({breakIn, run, seating}, {f.txtBreakSA1.Text, f.txtRunSA1.Text, f.txtSeatingSA.Text})
        Assert.Equal({stem, "17-4PH", mast}, {f.txtStemDia.Text, f.CmbStemMat.Text, f.txtM.Text})
    End Sub

    ''' <summary>
    ''' 316 SS lowers the mast value from 3000 to 2000; switching the stem to metric and back
    ''' restores 0.875 and V-07; factor 1.50 turns the 600 break-in into 900.
    ''' </summary>
    <Fact>
    Public Sub StemSafetyFactorAndValueCountChangeTheResults()
        Dim f = Choose("BV100", "4", "150")
        Assert.Empty(Boxes(Sub() f.CmbStemMat.SelectedItem = "316 SS"))
        Assert.Equal("2000", f.txtM.Text)
        Assert.Empty(Boxes(Sub() f.rbStemMetric.Checked = True))
        Assert.Equal({"22", "N/A"}, {f.txtStemDia.Text, f.txtVMC.Text})
        Assert.Empty(Boxes(Sub() f.rbStemInch.Checked = True))
        Assert.Equal({"0.875", "V-07"}, {f.txtStemDia.Text, f.txtVMC.Text})
        f.cmbSFactor.Text = "1.50"
        Assert.Equal("900", f.txtBreakSA1.Text)
        Assert.Empty(Boxes(Sub() f.cmbValveDisplay.SelectedItem = "6 Values"))
        Assert.True(f.txtBreakOut.Visible)
        Assert.Equal("600", f.txtBreakOut.Text)
        Assert.Empty(Boxes(Sub() f.cmbValveDisplay.SelectedItem = "3 Values"))
        Assert.False(f.txtBreakOut.Visible)
    End Sub

    <Fact>
    Public Sub UserDefinedValveTakesTypedTorques()
        Dim f = Choose("BV100", "4")
        ' The Finally block clears user-defined mode so later tests, sharing this window, get
        ' catalog valves again.
        Try
            Assert.Empty(Boxes(Sub()
                                   f.chkUDOnly.Checked = True
                                   f.cmbVtype.SelectedItem = "Butterfly"
                                   f.txtBreakIn.Text = "1000"
                                   f.txtRun1.Text = "500"
                                   f.txtSeating.Text = "900"
                                   f.cmbSFactor.Text = "1.50"
                               End Sub))
            Assert.Contains("Ball", f.cmbVtype.Items.Cast(Of String)())
            ' Typed torques are multiplied by 1.50: 1000 gives 1500, 500 gives 750, 900 gives
            ' 1350; the Ball entry stays in the type list.
            Assert.Equal({"1500", "750", "1350"}, {f.txtBreakSA1.Text, f.txtRunSA1.Text, f.txtSeatingSA.Text})
        Finally
            Boxes(Sub() f.chkUDOnly.Checked = False)
        End Try
    End Sub

    <Fact>
    Public Sub SelectingS92ActuatorForFailCloseAndDoubleActing()
        ' Fail-close spring return needs a larger unit with springs than double acting at the same
        ' 80 supply; 2.33 is 1400/600 and 2 is 1200/600 against the 600 break-in.
        Dim f = Choose("BV100", "4", "150")
        Assert.Empty(SelectS92(f, "80", True))
        Assert.Equal({"S93", "93", "6", "1400", "1200", "900", "2.33"}, {f.txtS92ActModel.Text, f.txtS92ActSize.Text, f.txtS92NoSpring.Text, f.txtA.Text, f.txtG.Text, f.txtF.Text, f.txtASF.Text})
        Assert.Empty(SelectS92(f, "80", False))
        Assert.Equal({"S92", "83", "0", "1200", "1100", "1000", "2"}, {f.txtS92ActModel.Text, f.txtS92ActSize.Text, f.txtS92NoSpring.Text, f.txtA.Text, f.txtG.Text, f.txtF.Text, f.txtASF.Text})
    End Sub

    <Fact>
    Public Sub DataSheetIsFilledAndTheSizingListedInUserData()
        ' The user data window is opened first, and BV200 is chosen before BV100, so the later
        ' choice is a real change.
        MainWindow().tsbUserData.PerformClick()
        Choose("BV200", "6")
        Dim f = Choose("BV100", "4", "150")
        Assert.Empty(SelectS92(f, "80", True))
        ' One second is taken off the start so a sheet written in the same second still passes the
        ' time filter.
        Dim start = DateTime.Now.AddSeconds(-1)
        Assert.Equal({"S54 Or S5x Part Nos are Not selected, Do you want Continue?"}, Boxes(Sub() f.btS92DataSheet.PerformClick()))
        Dim sheets = IO.Directory.GetFiles(IO.Path.Combine(IO.Path.GetTempPath(), "ActuatorSizing"), "sheet-*.txt").Where(Function(p) IO.File.GetLastWriteTime(p) >= start).Select(Function(p) IO.File.ReadAllLines(p))
        ' Sheet lines pair a row,column cell with its value after a tab, so brand, model and the
        ' first pneumatic value are each found at a fixed cell.
        Assert.Contains(sheets, Function(l) l.Contains("10,4" & vbTab & "Acme") AndAlso l.Contains("10,9" & vbTab & "S93") AndAlso l.Contains("30,9" & vbTab & "1400"))
        Try
            MainWindow().tsbUserData.PerformClick()
            ' The highest ActSizeID is taken as the newest saved sizing.
            Dim row = frmUserData.Instance.dgvUserData.Rows.Cast(Of DataGridViewRow)().Select(Function(r) DirectCast(r.DataBoundItem, DataRowView).Row).OrderBy(Function(r) CLng(r("ActSizeID"))).Last()
            Assert.Equal({"Acme", "BV100", "", "S93", "93", "17-4PH", "1400"}, {row("ProductBrand"), row("ValveSeries"), row("Filter2"), row("SeriesType"), row("ActuatorSize"), row("SteamMaterial"), row("PneumaticStart")})
        Finally
            ' Reopening the sizing screen leaves it in front for the tests that follow.
            MainWindow().tsmiVASizing.PerformClick()
        End Try
    End Sub

    ' ---- rules the jobs rest on

    <Theory>
    <InlineData("BV100", "4", "68")>
    <InlineData("BV200", "6", "100")>
    Public Sub ValveTorqueIsConvertedToTheTorqueUnit(model As String, size As String, breakIn As String)
        ' The torque unit is a shared setting, so it is saved here and restored in Finally
        ' whatever the assertion does.
        Dim unit = modPublicConstants.strTrqUnit
        Try
            modPublicConstants.strTrqUnit = "Nm"
            ' 600 Lb-in divided by about 8.85 rounds to 68 Nm, and BV200's 100 Nm row stays 100.
            Assert.Equal(breakIn, Choose(model, size, "150").txtBreakIn.Text)
        Finally
            modPublicConstants.strTrqUnit = unit
        End Try
    End Sub

    ''' <summary>
    ''' BV200's 3540 example: at factor 1.25, 885 Lb-in (100 Nm) becomes 1106, 354 becomes 443 and
    ''' 708 becomes 885, which fill the last and first positions shown.
    ''' </summary>
    <Theory>
    <InlineData("BV100", "4", "6 Values", "1.50", "900,450,450,900,450,900")>
    <InlineData("BV100", "4", "3 Values", "1.50", "900,450,450,450,450,900")>
    <InlineData("BV200", "6", "6 Values", "1.25", "1106,443,194,194,443,885")>
    Public Sub RequiredTorquesAreValveTorquesTimesSafetyFactor(model As String, size As String, display As String, sf As String, required As String)
        Dim f = Choose(model, size, "150", display)
        f.cmbSFactor.Text = sf
        Assert.Equal(required, String.Join(",", f.txtBreakSA1.Text, f.txtRunSA1.Text, f.txtSeatingSA1.Text, f.txtBreakSA.Text, f.txtRunSA.Text, f.txtSeatingSA.Text))
    End Sub

    ''' <summary>
    ''' A lower supply of 40 lands on the larger size 93, while 120 lets the smaller size 63 pass.
    ''' </summary>
    <Theory>
    <InlineData("40", "93")>
    <InlineData("120", "63")>
    Public Sub S92TakesTheFirstRowThatPasses(supply As String, size As String)
        Dim f = Choose("BV100", "4", "150")
        Assert.Empty(SelectS92(f, supply, False))
        Assert.Equal({"S92", size}, {f.txtS92ActModel.Text, f.txtS92ActSize.Text})
    End Sub

    ''' <summary>
    ''' A missing supply or a factor of 5.00 must raise exactly one box and leave no model chosen
    ''' and the data sheet button hidden.
    ''' </summary>
    <Theory>
    <InlineData("SELECT", "1.00", " Please Enter Supply Pressure . . . ")>
    <InlineData("80", "5.00", "Rack and Pinion actuator is not avaliable for this range. ")>
    Public Sub S92SelectionStopsWithOneMessage(supply As String, sf As String, message As String)
        Dim f = Choose("BV100", "4", "150")
        Dim seen = SelectS92(f, supply, False, sf)
        Assert.Single(seen)
        Assert.StartsWith(message, seen(0))
        Assert.Equal("", f.txtS92ActModel.Text)
        Assert.False(f.btS92DataSheet.Visible)
    End Sub
End Class
