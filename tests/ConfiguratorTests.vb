''' <summary>
''' S98 Part # (frmConfigurator) after an S98 sizing, its orientations dialog, kit and data sheet,
''' and Part# S98 Decode.
''' </summary>
Public Class ConfiguratorTests

    ''' <summary>Runs act while a timer clicks button on each modal box, or closes it; returns their captions.</summary>
    Private Shared Function Answered(ByVal button As String, ByVal act As Action) As List(Of String)
        ' Each tick that finds a modal form adds its caption before answering it, so the list
        ' holds the boxes in the order they were met; a box still open on the next tick would be
        ' listed again.
        Dim captions As New List(Of String)
        WhileModal(Sub(f)
                       captions.Add(f.Text)
                       ' The "&" marks a mnemonic in button text, so it is dropped before
                       ' comparing; a button shown as "&Yes" matches "Yes".
                       Dim b = f.Controls.OfType(Of Button)().FirstOrDefault(Function(x) x.Text.Replace("&", "") = button)
                       ' A form without the wanted button is closed instead, so an unexpected
                       ' dialog cannot hold up act.
                       If b Is Nothing Then f.Close() Else b.PerformClick()
                   End Sub, act)
        Return captions
    End Function

    ''' <summary>Runs act while a timer ticks the orientation box chosen and closes the dialog.</summary>
    Private Shared Sub InOrientations(ByVal choose As Func(Of frmOrientations, CheckBox), ByVal act As Action)
        WhileModal(Sub(f)
                       ' Only the orientations dialog is answered; any other modal form the tick
                       ' finds is left as it is.
                       If TypeOf f IsNot frmOrientations Then Exit Sub
                       ' The box is ticked while the dialog is still open and only then closed, so
                       ' the configurator can read the choice once its call returns, as the
                       ' orientation test expects.
                       choose(f).Checked = True
                       f.Close()
                   End Sub, act)
    End Sub

    ''' <summary>
    ''' An S98 sizing, spring return fail close (12E2-02-SR1), then "S98 Part #": of the Largo L98
    ''' valve at 80 psig, or of a user-defined ball valve, 4000/2500/4000 Lb-in at 75 psig.
    ''' </summary>
    Private Shared Function S98Part(Optional ByVal userDefined As Boolean = False) As frmConfigurator
        ' Sizing opens the main window on first use and gives the sizing screen whose fields are
        ' set below; the menu click brings that screen forward.
        Dim s = Sizing()
        MainWindow().tsmiVASizing.PerformClick()
        If userDefined Then
            ' The user-defined path types its own valve torques instead of choosing a catalogue
            ' valve, then selects S98, spring return and clockwise at 75 psig.
            s.chkUDOnly.Checked = True
            s.cmbVtype.SelectedItem = "Ball"
            s.txtBreakIn.Text = "4000" : s.txtRun1.Text = "2500" : s.txtSeating.Text = "4000"
            s.rbS981.Checked = True
            s.txtSupplyPressure.Text = "75"
            s.rbtnSR.Checked = True : s.rbtnClock.Checked = True
            ' Any box shown while selecting is answered with OK, or closed if it has no such
            ' button.
            Answered("OK", Sub() s.SelectAct.PerformClick())
        Else
            ' Spring return, clockwise, at 80 psig; the assert requires that the MOP dialog stayed
            ' shut, since 80 is below the 82.3 psig MOP the S98 tests expect for 12E2-02-SR1.
            Assert.False(SelectS98(False, False, "80"))
        End If
        MainWindow().tsmiConfigurator.PerformClick()
        ' DoEvents lets the configurator finish showing and filling from the sizing before its
        ' fields are read.
        Application.DoEvents()
        ' The default instance from My.Forms is the one the menu opened; after Done closes it, the
        ' next access creates a new one.
        Return ActuatorSizing.My.MyProject.Forms.frmConfigurator
    End Function

    ''' <summary>Closes the screen, so the next test opens a new one, and goes back to a catalogue sizing.</summary>
    Private Shared Sub Done(ByVal c As frmConfigurator)
        ' Closing a form shown without ShowDialog disposes it, which makes My.Forms hand out a new
        ' configurator next time.
        c.Close()
        ' Unticking the user-defined box keeps a user-defined sizing from carrying into the next
        ' test, which may size from the catalogue.
        Sizing().chkUDOnly.Checked = False
        MainWindow().tsmiVASizing.PerformClick()
    End Sub

    Private Shared Function Export(ByVal c As frmConfigurator) As String
        ' Exports are looked for in the ActuatorSizing folder under the temp path; CreateDirectory
        ' does nothing when the folder already exists.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), "ActuatorSizing")
        IO.Directory.CreateDirectory(folder)
        ' Files already there are noted so the new export can be told apart from earlier ones.
        Dim before = IO.Directory.GetFiles(folder)
        ' The export must show exactly one modal box, with this caption, and it is answered Yes.
        Assert.Equal({"S54 Sensor Or S5x Valve Moniter Status"}, Answered("Yes", Sub() c.ExportToExcel.PerformClick()))
        ' Single fails unless exactly one file appeared; its text is returned whole, and the tests
        ' look in it for lines made of a cell address, a tab and the value.
        Return IO.File.ReadAllText(IO.Directory.GetFiles(folder).Except(before).Single())
    End Function

    <Fact>
    Public Sub S98PartOpensFilledFromTheS98Sizing()
        Dim c = S98Part()
        Try
            Assert.True(c.Visible)
            ' This code has no design code in it yet; the decoder test keeps it as the short part
            ' number that yields only the series.
            Assert.Equal("98 2 3 2 1 - 213 CS 0 0 0S0", c.LabModelCode.Text)
            Assert.Equal({"1200Nm", "6""", "Spring Return, Fail Close (FCW)", "ISO / Symmetric", "S1"},
                         {c.cmbTmod.Text, c.cmbPmod.Text, c.cmbAction.Text, c.cmbYokeType.Text, c.cmbSmod.Text})
            ' Actuator size, power module, action and yoke come from the sizing, so their boxes
            ' are expected to be locked.
            Assert.False(c.cmbTmod.Enabled OrElse c.cmbPmod.Enabled OrElse c.cmbAction.Enabled OrElse c.cmbYokeType.Enabled)
            Assert.Equal({"12E2", "F12", "1.181", "V-98", "MK-12E2-V98"}, {c.txtActuatorSize.Text, c.txtAMtgBase.Text, c.txtBoreSize.Text, c.LabVMC.Text, c.LabMountingKit.Text})
            ' Choosing six values shows lbC; choosing three hides it again.
            c.cmbValveDisplay.Text = "6 Values"
            Assert.True(c.lbC.Visible)
            c.cmbValveDisplay.Text = "3 Values"
            Assert.False(c.lbC.Visible)
        Finally
            Done(c)
        End Try
    End Sub

    <Fact>
    Public Sub EachOptionChangesTheModelCode()
        Dim c = S98Part(True)
        Try
            ' A custom thread enables the custom port box, while the standard port text stays at
            ' 1/4 NPT.
            c.cmbPort.SelectedItem = "Single, Custom Thread"
            Assert.True(c.txt_PortsCustom.Enabled)
            Assert.Equal("1/4 NPT", c.txt_Ports.Text)
            c.cmbOvrRd.SelectedItem = "Jackscrew Direct Drive"
            c.cmbDesignCode.SelectedItem = "Dual Ports"
            c.cmbMOC.SelectedItem = "Stainless Steel"
            c.cmbTempTrim.SelectedItem = "Low Temp"
            c.cmbCoating.SelectedItem = "Epoxy"
            c.cmbBoreSize.SelectedItem = "0.875"
            ' Read with the slot layout from ModelCodeJoinsTheOptionCodesInPartNumberOrder against
            ' the catalogue code: bore becomes 2, port 1, override J, design code 01, material 1,
            ' the temperature slot L and coating 1.
            Assert.Equal("98 2 2 2 1 - 213 CS 1 J 011L1", c.LabModelCode.Text)
        Finally
            Done(c)
        End Try
    End Sub

    <Fact>
    Public Sub OrientationChosenInTheDialogSetsTheOrientationKitAndDesignCode()
        Dim c = S98Part()
        Try
            ' Choosing orientation 1H2 leaves no standard kit, so the kit label asks to contact
            ' the factory.
            InOrientations(Function(f) f.cb1H2, Sub() c.btOrientations.PerformClick())
            Assert.Equal({"1H2", "Required. Contact Factory"}, {c.txtOrientation.Text, c.LabMountingKit.Text})
            ' With the hydraulic override chosen, ticking 2H gives orientation 2H1, brings back
            ' the standard kit and sets the design code to the override's 2H1 entry.
            c.cmbOvrRd.SelectedItem = "Hydraulic Override"
            InOrientations(Function(f) f.cb2H, Sub() c.btOrientations.PerformClick())
            Assert.Equal({"2H1", "MK-12E2-V98", "Hydraulic Override 2H1"}, {c.txtOrientation.Text, c.LabMountingKit.Text, c.cmbDesignCode.Text})
            ' Against the catalogue code, the override slot becomes H and the design code slot 21.
            Assert.Equal("98 2 3 2 1 - 213 CS 0 H 210S0", c.LabModelCode.Text)
            ' shown is read inside choose, before the box is ticked, so it records whether the
            ' reopened dialog already had 2H ticked from the last choice.
            Dim shown As Boolean
            InOrientations(Function(f)
                               shown = f.cb2H.Checked
                               Return f.cb2H
                           End Function, Sub() c.btOrientations.PerformClick())
            Assert.True(shown)
        Finally
            Done(c)
        End Try
    End Sub

    <Fact>
    Public Sub KitTickedLetsRepairBeChosenAndTheSheetListsItsParts()
        Dim c = S98Part()
        Try
            c.cmbDesignCode.SelectedItem = "Standard"
            ' With the Standard design code and no kit ticked, the repair kit option is expected
            ' to be locked.
            Assert.False(c.rb_RepairKit.Enabled)
            c.cb_Kit.Checked = True
            Assert.True(c.rb_SealKit.Enabled AndAlso c.rb_RepairKit.Enabled)
            c.rb_RepairKit.Checked = True
            ' The sheet must carry a Repair Kit heading at row 62, column 8, and the three kit
            ' part numbers in rows 63 to 65, column 10.
            Dim sheet = Export(c)
            Assert.Contains("62,8" & vbTab & "Repair Kit", sheet)
            Assert.Contains("63,10" & vbTab & "RK-12E2-TM", sheet)
            Assert.Contains("64,10" & vbTab & "RK-12E2-PM6", sheet)
            Assert.Contains("65,10" & vbTab & "RK-12E2-SM1", sheet)
        Finally
            Done(c)
        End Try
    End Sub

    <Fact>
    Public Sub DataSheetIsFilledAndTheSizingAndConfiguredPartAreRecorded()
        Dim c = S98Part()
        Try
            c.cmbDesignCode.SelectedItem = "Standard"
            ' The code is read after the design code is set, so the sheet and the user data are
            ' compared with the full part number.
            Dim code = c.LabModelCode.Text
            Dim sheet = Export(c)
            Assert.Contains("8,4" & vbTab & code, sheet)
            Assert.Contains("18,4" & vbTab & "V-98", sheet)
            Assert.Contains("26,4" & vbTab & "MK-12E2-V98", sheet)
            ' No orientation is chosen in this test, and the sheet is expected to name the 1H1
            ' picture.
            Assert.Contains("picture" & vbTab & "1H1", sheet)
            ' Opening User Data must list the row saved for this configuration; it is found by the
            ' configurator's user data id, and Single fails if none or more than one row has it.
            MainWindow().tsbUserData.PerformClick()
            Application.DoEvents()
            Dim row = frmUserData.Instance.dgvUserData.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells("ActSizeID").Value.ToString() = c.lblUserDataID.Text)
            ' Each column is read by name and compared in the order of the expected values.
            Assert.Equal({"S98", "Largo", "12E2-02-SR1", "12E2", "Spring Return, Fail Close (FCW)", "Standard", "MK-12E2-V98", code},
                         {"SeriesType", "ProdBrand", "ActuatorModel", "ActuatorSize", "Action", "DesignCode", "MountingKit", "Part"}.Select(Function(n) row.Cells(n).Value.ToString()))
        Finally
            Done(c)
        End Try
    End Sub

    <Fact>
    Public Sub DecoderReadsTheBuiltPartNumberBackAndOnlyTheSeriesOfAShortOne()
        Dim c = S98Part()
        Try
            ' The code before a design code is chosen is kept to check that a short part number
            ' decodes only to its series.
            Dim noDesignCode = c.LabModelCode.Text
            c.cmbDesignCode.SelectedItem = "Standard"
            ' The decoder window is opened from the toolbar and then reached through its Instance.
            MainWindow().tsbDecode.PerformClick()
            Dim d = frmDecodepartno.Instance
            d.txtPartNo.Text = c.LabModelCode.Text
            d.btnDisp.PerformClick()
            ' Each decoded label must read back the configurator's own option text, and the
            ' numeric parts in the decoder's wording with units.
            Assert.Equal({"98", "12E2", "1.181 Inch", "6 Inch", "S1", "213", c.cmbAction.Text, c.cmbYokeType.Text, c.cmbPort.Text, c.cmbOvrRd.Text, c.cmbDesignCode.Text, c.cmbMOC.Text, c.cmbTempTrim.Text, c.cmbCoating.Text},
                         {d.lblSeries.Text, d.lblActsize.Text, d.lblBoresize.Text, d.lblCylSize.Text, d.lblSpringSize.Text, d.lblBasecode.Text, d.lblAction.Text, d.lblMotyoke.Text, d.lblPorts.Text, d.lblStandard.Text, d.lblDesigncode.Text, d.lblMaterial.Text, d.lblTemptrim.Text, d.lblCostings.Text})
            d.txtPartNo.Text = noDesignCode
            d.btnDisp.PerformClick()
            Assert.Equal("98", d.lblSeries.Text)
            ' The three labels joined must be empty, so each of them is.
            Assert.Equal("", d.lblActsize.Text & d.lblAction.Text & d.lblCostings.Text)
        Finally
            Done(c)
        End Try
    End Sub

    <Fact>
    Public Sub ModelCodeJoinsTheOptionCodesInPartNumberOrder()
        ' This test works on the default configurator directly, without a sizing, so it only
        ' touches labels and puts their text back afterwards.
        Dim c = ActuatorSizing.My.MyProject.Forms.frmConfigurator
        Dim labels = {c.LabSizeCodeNew, c.LabBoreSize, c.LabPmod, c.LabSmod, c.LabAction, c.LabYokeType, c.LabPort, c.LabOvrRd, c.LabDesignCode, c.LabMOC, c.LabTempTrim, c.LabCoating}
        Dim kept = labels.Select(Function(l) l.Text).ToArray()
        ' Each label gets a distinct code so its place in the result shows which slot it fills;
        ' the design code gets two characters to show it fills two.
        Dim codes = {"a", "b", "c", "d", "e", "f", "g", "h", "ij", "k", "S", "m"}
        Try
            For i = 0 To labels.Length - 1
                labels(i).Text = codes(i)
            Next
            ' The expected code keeps 98 and 213 fixed, spaces out the first four slots, the port
            ' and the override, and runs action with yoke, and the last four codes, together.
            c.RefreshModelcode()
            Assert.Equal("98 a b c d - 213 ef g h ijkSm", c.LabModelCode.Text)
        Finally
            ' Restored whatever the assert did, because the default instance is shared with later
            ' tests.
            For i = 0 To labels.Length - 1
                labels(i).Text = kept(i)
            Next
        End Try
    End Sub

    <Theory>
    <InlineData("45E1", "AK-45E1")>
    <InlineData("45E2", "DK-45E2")>
    <InlineData("73E2", "SK-73E2")>
    <InlineData("24E3", "Required. Contact Factory")>
    Public Sub MountingKitIsTheFirstFoundOfAdaptorDirectStepStud(ByVal size As String, ByVal kit As String)
        ' Only the text boxes the kit lookup reads are set; their old text is kept and restored so
        ' the shared default instance is left as found.
        Dim c = ActuatorSizing.My.MyProject.Forms.frmConfigurator
        Dim boxes = {c.txtProductBrand, c.txtVSize, c.txtValveModel, c.txtFilter, c.txtActuatorSize}
        Dim kept = boxes.Select(Function(b) b.Text).ToArray()
        Try
            ' The valve size text, with its two spaces, is given as the lookup is expected to find
            ' it.
            c.txtProductBrand.Text = "Largo" : c.txtVSize.Text = "4  inch" : c.txtValveModel.Text = "L98" : c.txtFilter.Text = "WCB - Metal"
            c.txtActuatorSize.Text = size
            ' Each row expects the V-98 valve mounting code and the kit for the size; the last
            ' size has none, so the kit label asks to contact the factory.
            c.GetMountingKitNew()
            Assert.Equal({"V-98", kit}, {c.LabVMC.Text, c.LabMountingKit.Text})
        Finally
            For i = 0 To boxes.Length - 1
                boxes(i).Text = kept(i)
            Next
        End Try
    End Sub

    <Theory>
    <InlineData("982310213AC2H211L1", "12E2|1.181 Inch|4 Inch|None|213|Double Acting, Single Cylinder|ISO / Canted|Dual, Custom Thread|Hydraulic Override|Hydraulic Override 2H1|Stainless Steel|Low Temp|Epoxy")>
    <InlineData("98 9 1 2 1 - 999 XS 0 0 000S0", "||6 Inch|S1|999||ISO / Symmetric|Standard|None|Standard|Standard|Standard|Standard")>
    Public Sub DecoderReadsEachPositionOfThePartNumber(ByVal partNo As String, ByVal fields As String)
        ' The first row is a part number without spaces; the second has spaces and codes the
        ' decoder does not know, whose fields must come back empty while the base code 999 is
        ' shown as given.
        MainWindow().tsbDecode.PerformClick()
        Try
            Dim d = frmDecodepartno.Instance
            d.txtPartNo.Text = partNo
            d.btnDisp.PerformClick()
            ' The labels are joined with bars in a fixed order, so each row's expected string
            ' lists the fields in that order.
            Assert.Equal(fields, String.Join("|", d.lblActsize.Text, d.lblBoresize.Text, d.lblCylSize.Text, d.lblSpringSize.Text, d.lblBasecode.Text, d.lblAction.Text, d.lblMotyoke.Text, d.lblPorts.Text, d.lblStandard.Text, d.lblDesigncode.Text, d.lblMaterial.Text, d.lblTemptrim.Text, d.lblCostings.Text))
        Finally
            ' Going back to the sizing screen leaves the main window as the next test expects it.
            MainWindow().tsmiVASizing.PerformClick()
        End Try
    End Sub

    <Fact>
    Public Sub LeavingOrClosingTheScreenClearsItsToolbarHighlight()
        Dim mdi = MainWindow()
        mdi.tsmiConfigurator.PerformClick()
        Dim c = ActuatorSizing.My.MyProject.Forms.frmConfigurator
        ' While the configurator is open, its menu item is highlighted with the active caption
        ' colour.
        Assert.Equal(Drawing.SystemColors.ActiveCaption, mdi.tsmiConfigurator.BackColor)
        ' OnLeave is protected, so it is called through reflection to act as if focus left the
        ' screen.
        GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Assert.Equal(Drawing.SystemColors.Control, mdi.tsmiConfigurator.BackColor)
        mdi.tsmiConfigurator.PerformClick()
        ' Closing also leaves the item in the plain control colour, and disposes the form so
        ' My.Forms gives a new instance.
        c.Close()
        Assert.Equal(Drawing.SystemColors.Control, mdi.tsmiConfigurator.BackColor)
        Assert.NotSame(c, ActuatorSizing.My.MyProject.Forms.frmConfigurator)
        mdi.tsmiVASizing.PerformClick()
    End Sub
End Class
