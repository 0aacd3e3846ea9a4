''' <summary>
''' Main window, units, User Data, Volume Tank, S54 sensor and S5X monitor, driven from the main
''' window's toolbar and menus. While a click runs, a timer closes each message box the program
''' shows and keeps its text, so no test waits on a modal box.
''' </summary>
Public Class ScreensTests
    Implements IDisposable
    ''' <summary>
    ''' Texts of the message boxes, or names of other modal forms, closed during the current Run;
    ''' cleared at the start of each one.
    ''' </summary>
    Private ReadOnly boxes As New List(Of String)
    ''' <summary>
    ''' When set, modal forms that are not message boxes go to this handler instead of being closed;
    ''' ApplyUnits sets it and clears it again.
    ''' </summary>
    Private onDialog As Action(Of Form)

    ''' <summary>Shows the sizing screen again after each test, as at start.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit makes a new instance of the class for each test and disposes it afterwards, so
        ' this runs after every test in the class.
        Click(MainWindow().tsmiVASizing)
    End Sub

    ''' <summary>
    ''' The timer passes each modal form it finds; message boxes are always recorded and closed, and
    ''' other forms are recorded by name and closed unless a handler is set.
    ''' </summary>
    Private Sub CloseBox(f As Form)
        Dim text As String = Nothing
        If IsMessageBox(f, text) Then
            boxes.Add(text)
            f.Close()
        ElseIf onDialog Is Nothing Then
            boxes.Add(f.Name)
            f.Close()
        Else
            ' The handler has to close the form itself; otherwise the form is met again on the
            ' next tick.
            onDialog(f)
        End If
    End Sub

    ''' <summary>Runs what a user does; returns the messages (or other modal forms) it showed.</summary>
    Private Function Run(act As Action) As String()
        ' Clearing first makes the returned array hold only what this action showed; an empty
        ' array means no box appeared.
        boxes.Clear()
        WhileModal(AddressOf CloseBox, act)
        Return boxes.ToArray()
    End Function

    ''' <summary>Clicks a menu item, toolbar button or button.</summary>
    Private Function Click(item As Object) As String()
        ' item is Object, so PerformClick is bound late, at run time, which lets the same call
        ' serve menu items, toolbar buttons and buttons.
        Return Run(Sub() item.PerformClick())
    End Function

    ''' <summary>Closes the open screens of type T, then opens one anew from the toolbar.</summary>
    Private Function Fresh(Of T As Form)(item As ToolStripItem) As T
        ' The children are copied to an array first because closing one removes it from
        ' MdiChildren while the loop runs.
        For Each f In MainWindow().MdiChildren.OfType(Of T)().ToArray()
            f.Close()
        Next
        ' Opening must show no message, and the active MDI child must then be of type T; IsType
        ' returns it typed.
        Assert.Empty(Click(item))
        Return Assert.IsType(Of T)(MainWindow().ActiveMdiChild)
    End Function

    ''' <summary>Configure > Unit of Measurement: chooses the system and clicks APPLY.</summary>
    Private Function ApplyUnits(system As String) As String()
        ' The timer may meet the units dialog again before it closes, so the flag lets only the
        ' first tick choose and click.
        Dim applied = False
        onDialog = Sub(f)
                       Dim u = TryCast(f, frmUnits)
                       If u Is Nothing OrElse applied Then Return
                       applied = True
                       u.cmbPSelection.SelectedItem = system
                       ' The click is posted with BeginInvoke so it runs after this tick handler
                       ' returns; the message it shows is then closed and recorded by a later
                       ' tick.
                       u.BeginInvoke(New MethodInvoker(AddressOf u.btnOK.PerformClick))
                   End Sub
        Try
            Return Click(MainWindow().tsmiUSystems)
        Finally
            ' Cleared in Finally so later Runs close dialogs again even if the click failed.
            onDialog = Nothing
        End Try
    End Function

    Private Shared Function DbUnits() As String
        ' The saved unit settings are read from the first row of sizingunits and joined with bars
        ' in the order the asserts use.
        Dim r = FillData("select * from sizingunits", conValve).Tables(0).Rows(0)
        Return String.Join("|", r("pselection"), r("pressureunit"), r("torqueunit"), r("sizeunit"))
    End Function

    ''' <summary>A fresh sizing screen: nothing sized, so the Volume Tank opens alone.</summary>
    Private Function VolumeTankAlone(item As ToolStripItem, Optional pressureUnit As String = "psig") As frmVolumeTank
        ' Closing first makes the menu click create a new sizing screen with nothing sized.
        Sizing().Close()
        Click(MainWindow().tsmiVASizing)
        ' The pressure unit is set straight into SPressUnit; the theory that passes bar puts back
        ' strPrUnit afterwards.
        SPressUnit = pressureUnit
        ' The tank form is closed so My.Forms hands out a new one for this test.
        ActuatorSizing.My.MyProject.Forms.frmVolumeTank.Close()
        Assert.Empty(Click(item))
        Return ActuatorSizing.My.MyProject.Forms.frmVolumeTank
    End Function

    Private Shared Sub Check(form As Form, ParamArray names() As String)
        For Each name In names
            ' Find searches nested containers too; the first match is taken and must be a
            ' RadioButton, so a wrong name fails with an exception. Checking it raises
            ' CheckedChanged.
            CType(form.Controls.Find(name, True)(0), RadioButton).Checked = True
        Next
    End Sub

    Private Function S54Get(ParamArray names() As String) As frmS54Size
        Dim s = Fresh(Of frmS54Size)(MainWindow().tsbS54)
        Check(s, names)
        ' The radio buttons are checked in the order given, then Get must show no message.
        Assert.Empty(Click(s.btnGet))
        Return s
    End Function

    <Fact>
    Public Sub ToolbarAndMenusOpenTheirScreensAndMessages()
        Dim mdi = MainWindow()
        Click(mdi.tsmiConfigurator)
        Assert.IsType(Of frmConfigurator)(mdi.ActiveMdiChild)
        ' Each screen is opened, closed and opened again, so a closed screen must reopen from the
        ' same item.
        For Each opens In {(mdi.tsbUserData, GetType(frmUserData)), (mdi.tsbS54, GetType(frmS54Size)), (mdi.tsbS5X, GetType(frmS5XSensor)),
                           (mdi.tsbDecode, GetType(frmDecodepartno)), (mdi.tsmiVASizing, GetType(frmValveActuatorSizing)), (mdi.ToolStripMenuItem4, GetType(frmValveActuatorSizing))}
            Assert.Empty(Click(opens.Item1))
            mdi.ActiveMdiChild.Close()
            Assert.Empty(Click(opens.Item1))
            Assert.IsType(opens.Item2, mdi.ActiveMdiChild)
            Assert.True(mdi.ActiveMdiChild.Visible)
        Next
        ' The toolbar button and the menu item must each open the Volume Tank as a child of the
        ' main window.
        For Each item In New ToolStripItem() {mdi.ToolStripButton1, mdi.FailSafeTankSizingToolStripMenuItem}
            ActuatorSizing.My.MyProject.Forms.frmVolumeTank.Close()
            Assert.Empty(Click(item))
            Assert.True(ActuatorSizing.My.MyProject.Forms.frmVolumeTank.Visible)
            Assert.Same(mdi, ActuatorSizing.My.MyProject.Forms.frmVolumeTank.MdiParent)
        Next
        ActuatorSizing.My.MyProject.Forms.frmVolumeTank.Close()
        ' These two items only show a message box, with the expected text.
        Assert.Equal({"Speed Of Operation - Program is under development"}, Click(mdi.ToolStripMenuItem5))
        Assert.Equal({"Please contact ServiceDesk <servicedesk@support.example>"}, Click(mdi.EMailToolStripMenuItem))
    End Sub

    <Fact>
    Public Sub UnitsAppliedAreSavedCloseTheScreensAndSizingFollows()
        Dim mdi = MainWindow()
        ' An S54 screen and a Volume Tank are left open so the test can see that applying units
        ' closes and disposes both.
        Dim s54 = Fresh(Of frmS54Size)(mdi.tsbS54)
        Click(mdi.ToolStripButton1)
        Dim tank = ActuatorSizing.My.MyProject.Forms.frmVolumeTank
        Try
            ' ApplyUnits chooses Metric, clicks APPLY and must get exactly this one message.
            Assert.Equal({"Units are applied successfully."}, ApplyUnits("Metric"))
            Assert.Equal("Metric|bar|Nm|mm", DbUnits())
            Assert.Empty(mdi.MdiChildren)
            Assert.True(s54.IsDisposed)
            Assert.True(tank.IsDisposed)
            ' The sizing screen opened afterwards must show metric units, and a seeded metric
            ' valve must fill its torques without any message.
            Click(mdi.tsmiVASizing)
            Dim sizing = frmValveActuatorSizing.Instance
            Assert.Equal({"bar", "Nm", "mm"}, {sizing.DPunit.Text, sizing.TUnit1.Text, sizing.lbSizeUnit.Text})
            Assert.Empty(Run(Sub()
                                 sizing.cmbProductBrand.SelectedItem = "Acme"
                                 sizing.cmbValveModel.SelectedItem = "BV100"
                                 sizing.cmbVSize.SelectedItem = "100"
                                 sizing.CmbDP.SelectedItem = "10.34"
                             End Sub))
            ' These are the torques expected for the seeded Acme BV100 at size 100 with 10.34
            ' differential pressure.
            Assert.Equal({"68", "34", "68", "339"}, {sizing.txtBreakIn.Text, sizing.txtRun1.Text, sizing.txtSeating.Text, sizing.txtM.Text})
        Finally
            ' Imperial is applied in Finally so the stored units are back for the other tests even
            ' when an assert fails; the checks after it then confirm that.
            ApplyUnits("Imperial")
            Click(mdi.tsmiVASizing)
        End Try
        Assert.Equal("Imperial|psig|Lb-in|inch", DbUnits())
        Assert.Equal("psi", frmValveActuatorSizing.Instance.DPunit.Text)
    End Sub

    <Theory>
    <InlineData("Metric", "bar", "Nm", "mm")>
    <InlineData("Imperial", "psig", "Lb-in", "inch")>
    Public Sub UnitSystemChoosesEachUnit(system As String, pressure As String, torque As String, size As String)
        ' The default frmUnits is used without being shown; choosing a system must set the three
        ' unit boxes.
        Dim u = ActuatorSizing.My.MyProject.Forms.frmUnits
        Try
            u.cmbPSelection.SelectedItem = system
            Assert.Equal({pressure, torque, size}, {u.cmbPrUnit.Text, u.cmbTrqUnit.Text, u.cmbSizeUnit.Text})
        Finally
            ' InitiatUnits runs in Finally, whether or not the assert passed, before another test
            ' uses this shared instance.
            u.InitiatUnits()
        End Try
    End Sub

    <Fact>
    Public Sub UserDataListsSavedSizingsNewestFirstAndRowClickGoesToSizing()
        Dim mdi = MainWindow()
        Dim ud = Fresh(Of frmUserData)(mdi.tsbUserData)
        ' Saved sizings are counted as UserData rows that have a matching UserDataPart row, and
        ' the grid must show just that many.
        Dim saved = FillData("select count(*) from UserData a inner join UserDataPart b on a.ActSizeID = b.UserDataID", conUsers).Tables(0).Rows(0)(0)
        Dim dates = ud.dgvUserData.Rows.Cast(Of DataGridViewRow).Select(Function(r) CDate(r.Cells("CreatedDate").Value)).ToList()
        Assert.Equal(CInt(saved), dates.Count)
        ' At least two rows are needed for the newest-first check to compare anything.
        Assert.True(dates.Count >= 2)
        ' OrderByDescending is stable, so the dates are in order exactly when the sorted copy
        ' equals them.
        Assert.Equal(dates.OrderByDescending(Function(d) d), dates)
        Dim fields = {"ProdBrand", "ValveSeries", "Filter1", "Filter2", "ValveSize", "DifferentialPressure"}
        ' Seed row 2 is picked by its ActSizeID, and its valve fields are kept to compare with the
        ' sizing screen.
        Dim seed2 = ud.dgvUserData.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells("ActSizeID").Value.ToString() = "2")
        Dim clicked = fields.Select(Function(c) seed2.Cells(c).Value.ToString()).ToList()
        ' OnCellClick is protected, so it is invoked through reflection with a click in column 1
        ' of that row; no message may appear.
        Assert.Empty(Run(Sub() GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ud.dgvUserData, {New DataGridViewCellEventArgs(1, seed2.Index)})))
        Assert.False(ud.Visible)
        Assert.Same(frmValveActuatorSizing.Instance, mdi.ActiveMdiChild)
        Dim s = frmValveActuatorSizing.Instance
        ' The sizing screen must now show the clicked row's brand, model, filters, size and
        ' pressure.
        Assert.Equal(clicked, {s.cmbProductBrand.Text, s.cmbValveModel.Text, s.cmbFilter1.Text, s.cmbFilter2.Text, s.cmbVSize.Text, s.CmbDP.Text})
        ud.Close()
        ' Reopening after Close must give a new form that lists the same number of rows.
        Dim again = Fresh(Of frmUserData)(mdi.tsbUserData)
        Assert.NotSame(ud, again)
        Assert.Equal(dates.Count, again.dgvUserData.Rows.Count)
    End Sub

    <Fact>
    Public Sub VolumeTankAloneGivesTankSizeOrAsksForMissingField()
        Dim vt = VolumeTankAlone(MainWindow().ToolStripButton1)
        vt.txt_ActVolume.Text = "100"
        vt.txt_SupplyPressureTank.Text = "100"
        vt.txtActSupply.Text = "80"
        vt.txtNoofStrokes.Text = "3"
        Assert.Empty(Click(vt.btCalculate))
        Assert.Equal("9", vt.txtMinTankSize.Text)
        vt.txtActSupply.Text = "100"
        Assert.Equal({"Line Pressure should be greater than Actuator Sizing Pressure."}, Click(vt.btCalculate))
        Assert.Equal("0", vt.txtMinTankSize.Text)
        vt.txtNoofStrokes.Text = ""
        Assert.Equal({"Please enter a value greater than zero."}, Click(vt.btCalculate))
        Assert.Equal("0", vt.txtMinTankSize.Text)
        vt.Close()
    End Sub

    <Theory>
    <InlineData("psig", "100", "100", "80", "3", "9", "Cubic Inches")>
    <InlineData("psig", "500", "120", "60", "2", "8", "Cubic Inches")>
    <InlineData("bar", "10", "7", "5", "3", "131.79", "Litre")>
    Public Sub TankSizeFromVolumePressuresAndStrokes(unit As String, volume As String, line As String, act As String, strokes As String, tank As String, volumeUnit As String)
        Try
            Dim vt = VolumeTankAlone(MainWindow().FailSafeTankSizingToolStripMenuItem, unit)
            ' Label6 names the volume unit, which follows the pressure unit set in SPressUnit.
            Assert.Equal(volumeUnit, vt.Label6.Text)
            vt.txt_ActVolume.Text = volume
            vt.txt_SupplyPressureTank.Text = line
            vt.txtActSupply.Text = act
            vt.txtNoofStrokes.Text = strokes
            Assert.Empty(Click(vt.btCalculate))
            Assert.Equal(tank, vt.txtMinTankSize.Text)
            vt.Close()
        Finally
            ' SPressUnit is put back to strPrUnit even when an assert fails.
            SPressUnit = strPrUnit
        End Try
    End Sub

    <Theory>
    <InlineData("Imperial", "4", "80", "100", "330", "80", "29")>
    <InlineData("Metric", "100", 5.5, "7", "5.41", "5.5", "101.68")>
    Public Sub VolumeTankAfterS98SizingTakesTheActuatorVolume(system As String, size As String, supply As Object, line As String, volume As String, act As String, tank As String)
        Dim mdi = MainWindow()
        Try
            ' Metric is applied first and the sizing screen reopened so it shows metric units;
            ' Finally applies Imperial again.
            If system = "Metric" Then ApplyUnits(system) : Click(mdi.tsmiVASizing)
            Dim s = Sizing()
            ' supply is Object because the metric row passes the number 5.5 rather than text;
            ' SelectedItem looks for the item equal to it.
            Assert.Empty(Run(Sub()
                                 s.cmbProductBrand.SelectedItem = "Largo"
                                 s.cmbVSize.SelectedIndex = 0
                                 s.cmbVSize.SelectedItem = size
                                 s.CmbDP.SelectedIndex = 0
                                 Check(s, "rbS981", "rbtnSR", "rbtnClock")
                                 s.txtSupplyPressure.SelectedIndex = 0
                                 s.txtSupplyPressure.SelectedItem = supply
                                 s.SelectAct.PerformClick()
                             End Sub))
            ' Both rows size to 12E2-02-SR1, whose volume the tank screen then shows read-only,
            ' along with the sizing's supply.
            Assert.Equal("12E2-02-SR1", s.LabSelectedModel.Text)
            ActuatorSizing.My.MyProject.Forms.frmVolumeTank.Close()
            Assert.Empty(Click(mdi.ToolStripButton1))
            Dim vt = ActuatorSizing.My.MyProject.Forms.frmVolumeTank
            Assert.Equal({volume, act, "True"}, {vt.txt_ActVolume.Text, vt.txtActSupply.Text, CStr(vt.txt_ActVolume.ReadOnly)})
            vt.txt_SupplyPressureTank.Text = line
            vt.txtNoofStrokes.Text = "3"
            Assert.Empty(Click(vt.btCalculate))
            Assert.Equal(tank, vt.txtMinTankSize.Text)
            vt.Close()
        Finally
            If system = "Metric" Then ApplyUnits("Imperial")
        End Try
    End Sub

    <Fact>
    Public Sub S54GivesKitAndSensorInBoxesOrSeveralInGrid()
        ' An S92 size gives one kit and sensor in the text boxes and hides the grid.
        Dim s = S54Get("rbS92", "rbImperial", "rbPNP", "rbFixed", "rb93")
        Assert.Equal("M12 Connector", s.cmbEC.Text)
        Assert.Equal({"KIT-92-063", "S54-PNP-01", "10-30 VDC", "S60-M12"}, {s.txtKit.Text, s.txtBPN.Text, s.txtOV.Text, s.txtSCS60.Text})
        Assert.False(s.dgv.Visible)
        ' S98 sets S54Size to All Sizes and lists several kits in the grid while the kit box stays
        ' empty; the grid's new row is skipped and the kits are sorted before comparing.
        s = S54Get("rbS98", "rbPNP", "rbFixed")
        Assert.Equal("All Sizes", S54Size)
        Assert.True(s.dgv.Visible)
        Assert.Equal({"KIT-98-F07", "KIT-98-F12"}, s.dgv.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("Kit").Value)).OrderBy(Function(k) k))
        Assert.Equal("", s.txtKit.Text)
    End Sub

    <Fact>
    Public Sub S54OpensOnTheSeriesChosenOnTheSizingScreen()
        Try
            ' Run closes any box that checking the series on the sizing screen shows; the S54
            ' screen opened next must start on S92.
            Run(Sub() Check(Sizing(), "rbS981", "rbS921"))
            Assert.True(Fresh(Of frmS54Size)(MainWindow().tsbS54).rbS92.Checked)
        Finally
            ' Checking S98 again in Finally puts the sizing screen back as the other tests expect.
            Run(Sub() Check(Sizing(), "rbS981"))
        End Try
    End Sub

    <Theory>
    <InlineData("rb63", "KIT-92-063")>
    <InlineData("rb119", "KIT-92-063")>
    <InlineData("rb128", "KIT-92-128")>
    <InlineData("rb210", "KIT-92-128")>
    Public Sub S54SizeFallsInTheKitSizeRange(size As String, kit As String)
        ' Sizes 63 and 119 take the first kit, and 128 and 210 the second, so the kit follows a
        ' size range.
        Assert.Equal(kit, S54Get("rbS92", "rbImperial", "rbPNP", "rbFixed", size).txtKit.Text)
    End Sub

    <Fact>
    Public Sub S5XGivesMountingPartNoBuildsAndDecodesVsmPartNo()
        Dim s = Fresh(Of frmS5XSensor)(MainWindow().tsbS5X)
        ' The mounting part number follows series, size and unit; S98 with metric gives a single
        ' part.
        Check(s, "rbS92", "rbImperial", "rbS5A", "rbSP")
        Assert.Equal("MTG-5A-92-063", s.txtMPartNO.Text)
        Check(s, "rb119")
        Assert.Equal("MTG-5A-92-119", s.txtMPartNO.Text)
        ' The VSM part number is built as the options are checked.
        Check(s, "rbProximity", "rbSOC", "rbSC2")
        Assert.Equal("5A0000-126C2536", s.txtVSMPartNo.Text)
        Check(s, "rbS98", "rbMetric", "rbS5A", "rbSP")
        Assert.Equal("MTG-5A-S98", s.txtMPartNO.Text)
        ' View reads a typed VSM part number back into the four labels.
        s.txtPartNo.Text = "5B0005-126S6536"
        Assert.Empty(Click(s.btnView))
        Assert.Equal({"Type 4, 4X, IP66/67, Max 6 Switches", "Metric", "DPDT-DB Mechanical Switch", "6 Switches (4 Independent,2 Auxiliary)"}, {s.lblHS.Text, s.lblTT.Text, s.lblSO.Text, s.lblSC.Text})
    End Sub

    <Theory>
    <InlineData("rbS5A", "rbImperial", "rbProximity", "rbSOC", "rbSC2", "5A0000-126C2536")>
    <InlineData("rbS5B", "rbMetric", "rbMechanical", "rbSOS", "rbSC6", "5B0005-126S6536")>
    <InlineData("rbS5B", "rbImperial", "rbProximity", "rbSOJ", "rbSC4", "5B0000-126K4536")>
    <InlineData("rbS5A", "rbImperial", "rbMechanical", "rbSOA", "", "")>
    Public Sub VsmPartNoIsBuiltFromTheChoices(series As String, unit As String, switchType As String, switchOption As String, count As String, partNo As String)
        Dim s = Fresh(Of frmS5XSensor)(MainWindow().tsbS5X)
        ' Options are checked in the order the screen expects; count is skipped when the row has
        ' none, and then no part number is built.
        Check(s, "rbS98", series, unit, switchType, switchOption)
        If count <> "" Then Check(s, count)
        Assert.Equal(partNo, s.txtVSMPartNo.Text)
        ' The built number is also kept in VSMNO.
        Assert.Equal(partNo, VSMNO)
    End Sub
End Class
