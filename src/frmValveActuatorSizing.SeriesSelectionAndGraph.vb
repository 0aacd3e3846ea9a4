' Handles the actuator series choice and the torque chart on the sizing form. Two pairs of series
' radio buttons (rbS98/rbS981 and rbS92/rbS921) mirror each other through their CheckedChanged
' handlers. Each pair resets the size, unit and picture controls before calling shared fill and
' display routines. Changes to the air supply or to the S92 action type clear earlier torque and
' S92 results. The graph button plots six torque text boxes and the module torque arrays as three
' chart series, and the valve code lookup reads one database row by size, unit and series.
Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plots the three torque curves over 0 to 90 degrees of shaft angle. The break-in box is
    ''' checked for blank; the other five boxes are checked for numbers, because CDbl throws on
    ''' blank or non-numeric text.
    ''' </summary>
    Private Sub DisplayGraph()
        If txtBreakIn.Text = "" Then
            MsgBox("Actuator Torque can't be blank")
            Exit Sub
        End If
        If Not (IsNumeric(txtRun1.Text) AndAlso IsNumeric(txtEnd.Text) AndAlso IsNumeric(txtBreakOut.Text) AndAlso IsNumeric(txtRun2.Text) AndAlso IsNumeric(txtSeating.Text)) Then
            MsgBox("Actuator Torque values must be numeric")
            Exit Sub
        End If
        PictureBox.Visible = False
        Chart1.Visible = True

        Dim rowIndx, i As Integer

        Dim aBI, sS, eO, bO, rS, sCtr As Double

        aBI = CDbl(txtBreakIn.Text)
        sS = CDbl(txtRun1.Text)
        eO = CDbl(txtEnd.Text)
        bO = CDbl(txtBreakOut.Text)
        rS = CDbl(txtRun2.Text)
        sCtr = CDbl(txtSeating.Text)


        ' These 19 values reach the chart only when none of the three branches below runs, for
        ' example spring return with neither rotation button checked; otherwise every entry is
        ' overwritten from the module arrays.
        Dim aPT() As Double = {70, 60, 45, 52, 35, 20, 60, 45, 58, 32, 25, 60, 45, 55, 30, 20, 60, 45, 50} 'pneumatic torque for display 

        Dim aST() As Double = {50, 90, 70, 80, 60, 55, 95, 75, 80, 65, 50, 95, 70, 82, 68, 58, 99, 76, 80} 'spring torque for display 

        ' Pairs index by index with aActPos: break-in at 0°, run1 at 45°, end at 90°, then seating
        ' at 0°, run2 at 45°, break-out at 90°. The point series therefore shows two strokes over
        ' the same three angles.
        Dim aValveTorque() As Double = {aBI, sS, eO, sCtr, rS, bO}
        ' The string literals convert to Double. These 19 angles, 0 to 90 in steps of 5, are the X
        ' values for aPT and aST, so both arrays must keep exactly 19 entries.
        Dim aValvePos() As Double = {"0", "5", "10", "15", "20", "25", "30", "35", "40", "45", "50", "55", "60", "65", "70", "75", "80", "85", "90"}
        Dim aActPos() As Double = {"0", "45", "90", "0", "45", "90"}

        ' Clockwise spring return reads the module rows backwards. i = 0 (0°) takes row 18 and i =
        ' 18 (90°) takes row 0, so the curves are mirrored against counter-clockwise. The module
        ' arrays need at least 19 entries that CDbl can convert.
        If rbtnSR.Checked And rbtnClock.Checked Then
            rowIndx = 18
            i = 0
            While rowIndx >= 0
                aPT(i) = CDbl(GraphPneumaticTorqueArray(rowIndx)) 'Array PneumaticTorque is module array       
                aST(i) = CDbl(GraphSpringTorqueArray(rowIndx))  'Array SpringTorque is module array     
                rowIndx = rowIndx - 1
                i = i + 1
            End While

        ElseIf rbtnSR.Checked And rbtnCounterClock.Checked Then
            rowIndx = 0
            i = 0
            While rowIndx <= 18
                aPT(i) = CDbl(GraphPneumaticTorqueArray(rowIndx)) 'Array PneumaticTorque is module array       
                aST(i) = CDbl(GraphSpringTorqueArray(rowIndx))  'Array SpringTorque is module array     
                rowIndx = rowIndx + 1
                i = i + 1
            End While

        ElseIf rbtnDA.Checked Then
            rowIndx = 18
            i = 0
            While rowIndx >= 0
                aPT(i) = CDbl(GraphPneumaticTorqueArray(rowIndx)) 'Array PneumaticTorque is module array       
                aST(i) = CDbl(GraphSpringTorqueArray(rowIndx))  'Array SpringTorque is module array     
                rowIndx = rowIndx - 1
                i = i + 1
            End While
        End If


        ' DataBindXY replaces the series' existing points, so each click redraws the curves
        ' instead of appending to them.
        Chart1.Series("Series1").Points.DataBindXY(aValvePos, aPT) 'display pneumatic Torque
        Chart1.Series("Series2").Points.DataBindXY(aValvePos, aST)  'display spring Torque
        Chart1.Series("Series3").Points.DataBindXY(aActPos, aValveTorque) 'display Valve Torque


        ''''''''''''''  Formatting for picture ---------'''''''''''''
        Chart1.ChartAreas("ChartArea1").IsSameFontSizeForAllAxes = True
        Chart1.ChartAreas("ChartArea1").AxisY.MaximumAutoSize = 50

        Chart1.ChartAreas("ChartArea1").AxisY.LineWidth = 2
        Chart1.ChartAreas("ChartArea1").AxisY.LineColor = Color.DarkRed

        Chart1.ChartAreas("ChartArea1").AxisY.IsLabelAutoFit = False
        Chart1.ChartAreas("ChartArea1").AxisY.TitleAlignment = StringAlignment.Near

        Chart1.ChartAreas("ChartArea1").AxisY.TextOrientation = DataVisualization.Charting.TextOrientation.Rotated270

        Chart1.ChartAreas("ChartArea1").AxisX.MajorGrid.Interval = 5


        Chart1.Titles("Title1").Text = "Torque Output"
        Chart1.ChartAreas("ChartArea1").AxisX.Title = "Shaft Angle,degrees"
        ' The unit is read from TrqUnitV at draw time, so a unit change shows only after the next
        ' redraw.
        Chart1.ChartAreas("ChartArea1").AxisY.Title = "Torque, " & TrqUnitV.Text

        Chart1.ChartAreas("ChartArea1").Area3DStyle.Enable3D = False

        Chart1.Series("Series1").IsValueShownAsLabel = False
        Chart1.Series("Series2").IsValueShownAsLabel = False
        Chart1.Series("Series3").IsValueShownAsLabel = False

        Chart1.Series("Series1")("LabelStyle") = "Center"
        Chart1.Series("Series2")("LabelStyle") = "Center"
        Chart1.Series("Series3")("LabelStyle") = "Center"

        Chart1.ChartAreas("ChartArea1").AxisX.IsMarginVisible = False

        Chart1.Series("Series1").MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond
        Chart1.Series("Series2").MarkerStyle = DataVisualization.Charting.MarkerStyle.Circle
        Chart1.Series("Series3").MarkerStyle = DataVisualization.Charting.MarkerStyle.Diamond

        Chart1.Series("Series1").MarkerColor = Color.Magenta
        Chart1.Series("Series2").MarkerColor = Color.Red
        Chart1.Series("Series3").MarkerColor = Color.Blue

        Chart1.Series("Series1").MarkerSize = 3
        Chart1.Series("Series2").MarkerSize = 3
        Chart1.Series("Series3").MarkerSize = 5



        Chart1.Legends("Legend1").Alignment = StringAlignment.Center
        Chart1.Legends("Legend1").IsDockedInsideChartArea = False
        Chart1.Legends("Legend1").Docking = DataVisualization.Charting.Docking.Bottom
        ' Reset on every call and turned back on at the check below only for spring return, so
        ' after a switch to double acting the spring entry disappears on the next draw.
        Chart1.Series("Series2").IsVisibleInLegend = False

        Chart1.Series("Series1").LegendText = "Pneumatic Torque"
        Chart1.Series("Series1").ChartType = DataVisualization.Charting.SeriesChartType.Spline

        If rbtnSR.Checked = True Then  'disp only spring returns
            Chart1.Series("Series2").IsVisibleInLegend = True
            Chart1.Series("Series2").LegendText = "Spring Torque"
            Chart1.Series("Series2").ChartType = DataVisualization.Charting.SeriesChartType.Spline
        End If

        Chart1.Series("Series3").LegendText = "Valve Torque"
        ' Point type draws the six valve torque values as separate markers, so the two strokes
        ' sharing 0°, 45° and 90° are not joined by a line.
        Chart1.Series("Series3").ChartType = DataVisualization.Charting.SeriesChartType.Point

    End Sub
    Private Sub ShowGraph_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowGraph.Click

        Call DisplayGraph()

    End Sub
    Private Sub CmbStemMat_clicked(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub txtM_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtM.TextChanged
        btS92DataSheet.Visible = False 'if the user changes stem material, this button is invisible until it goes thru checks
    End Sub
    Private Sub txtA_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtA.TextChanged
        If txtA.Text = "" Then
        End If


    End Sub
    Private Sub rbS98_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbS98.CheckedChanged

        ' Setting rbS981 below raises rbS981_CheckedChanged, which runs its own S98 setup and
        ' FillValveSize before this handler goes on to the picture. There rbS98.Checked is already
        ' True, so no event fires back.
        If rbS98.Checked = True Then
            frmVolumeTank.Close()
            Call Promptmessage()
            S92Series = "98"
            lblActSeries.Text = "S98"
            ActSeries = "S98"
            ' S98 is sized over all sizes in metric only: the single-size buttons and Imperial are
            ' disabled and Metric is forced on.
            rbAllSizes.Checked = True
            rbAllSizes.Enabled = True
            rb63.Enabled = False
            rb83.Enabled = False
            rb93.Enabled = False
            rb119.Enabled = False
            rb128.Enabled = False
            rb160.Enabled = False
            rb210.Enabled = False
            rb255.Enabled = False
            rbImperial.Enabled = False
            rbImperial.Checked = False
            rbMetric.Enabled = True
            rbMetric.Checked = True

            DisplayActuatorControls()
            gbS98.BringToFront()
            gbS98.Visible = True
            rbS981.Checked = True

            If rbtnSR.Checked Then
                PictureBox.Image = My.Resources.Resources.CW
            ElseIf rbtnDA.Checked Then
                PictureBox.Image = My.Resources.Resources.DA
            End If

            Call FillValveSize()

        Else
            ' Unchecking the partner keeps the pair in step. The partner's Else branch then sets
            ' this button False, which is already False and raises nothing further.
            gbS98.Visible = False
            rbS981.Checked = False
        End If
    End Sub

    Private Sub rbS92_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbS92.CheckedChanged

        If rbS92.Checked = True Then
            Call ClearS92Content()
            Call ClearElsaTo()
            S92Series = "92"
            lblActSeries.Text = "S92/93"
            ActSeries = "S92/93"
            rbAllSizes.Checked = False
            rbAllSizes.Enabled = False
            rb63.Enabled = True
            rb83.Enabled = True
            rb93.Enabled = True
            rb119.Enabled = True
            rb128.Enabled = True
            rb160.Enabled = True
            rb210.Enabled = True
            rb255.Enabled = True
            rbImperial.Enabled = True
            rbMetric.Enabled = True
            ' Any value other than "Metric" selects Imperial. The chosen button turns red, and the
            ' other button's color is not reset here.
            If strPSelection = "Metric" Then
                rbMetric.Checked = True
                rbMetric.ForeColor = Color.Red
            Else
                rbImperial.Checked = True
                rbImperial.ForeColor = Color.Red
            End If


            Call S92DisplayActuatorControls()

            ' gbS92 is moved onto gbS98's spot, so the two series panels share one position and
            ' only the checked series' panel is visible.
            gbS92.Location = New Point(gbS98.Location.X, gbS98.Location.Y)

            gbS92.Visible = True
            ' Raises rbS921_CheckedChanged, which clears, fills valve sizes and refreshes controls
            ' before this handler sets the picture and calls S92DisplayActuatorControls again.
            rbS921.Checked = True
            PictureBox.Image = My.Resources.Resources.S922

            Call S92DisplayActuatorControls()
            frmVolumeTank.Close()


        Else
            gbS92.Visible = False
            rbS921.Checked = False
        End If

    End Sub
    Private Sub rbS981_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbS981.CheckedChanged

        If rbS981.Checked = True Then
            frmVolumeTank.Close()
            S92Series = "98"
            lblActSeries.Text = "S98"
            ActSeries = "S98"

            rbAllSizes.Checked = True
            rbAllSizes.Enabled = True
            rb63.Enabled = False
            rb83.Enabled = False
            rb93.Enabled = False
            rb119.Enabled = False
            rb128.Enabled = False
            rb160.Enabled = False
            rb210.Enabled = False
            rb255.Enabled = False
            rbImperial.Enabled = False
            rbImperial.Checked = False
            rbMetric.Enabled = True
            rbMetric.Checked = True

            Call Promptmessage()
            DisplayActuatorControls()


            gbS98.Visible = True
            ' Reached from rbS98 this is already True and nothing refires. When the user clicks
            ' rbS981 directly, it raises rbS98_CheckedChanged, which repeats the S98 setup and
            ' sets rbS981 True again without another event.
            rbS98.Checked = True

            If rbtnSR.Checked Then
                PictureBox.Image = My.Resources.Resources.CW
            ElseIf rbtnDA.Checked Then
                PictureBox.Image = My.Resources.Resources.DA
            End If
            Call FillValveSize()

        Else
            gbS98.Visible = False
            rbS98.Checked = False
        End If

    End Sub
    Private Sub rbS921_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbS921.CheckedChanged

        If rbS921.Checked = True Then
            frmVolumeTank.Close()
            S92Series = "92"
            lblActSeries.Text = "S92/93"
            ActSeries = "S92/93"

            rbAllSizes.Checked = False
            rbAllSizes.Enabled = False
            rb63.Enabled = True
            rb83.Enabled = True
            rb93.Enabled = True
            rb119.Enabled = True
            rb128.Enabled = True
            rb160.Enabled = True
            rb210.Enabled = True
            rb255.Enabled = True
            rbImperial.Enabled = True
            rbMetric.Enabled = True

            If strPSelection = "Metric" Then
                rbMetric.Checked = True
                rbMetric.ForeColor = Color.Red
            Else
                rbImperial.Checked = True
                rbImperial.ForeColor = Color.Red
            End If
            Call Promptmessage()

            Call ClearS92Content()
            Call ClearElsaTo()

            Call S92DisplayActuatorControls()

            gbS92.Location = New Point(gbS98.Location.X, gbS98.Location.Y)

            gbS92.Visible = True
            ' Mirrors the S98 pair. A direct click on rbS921 raises rbS92_CheckedChanged, which
            ' clears and redisplays the S92 content again before control returns here.
            rbS92.Checked = True

            PictureBox.Image = My.Resources.Resources.S922
            Call FillValveSize()
            Call S92DisplayActuatorControls()


        Else
            gbS92.Visible = False
            rbS92.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' A new air supply invalidates any shown result. So the actuator torque group is cleared, the
    ''' S92 and ElsaTo content is cleared, and the data sheet button is hidden.
    ''' </summary>
    Private Sub cmbS92AirSupply_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbS92AirSupply.SelectedIndexChanged
        Call ClearValues(grbActuatorTorque, "A")
        Call ClearS92Content()
        Call ClearElsaTo()
        btS92DataSheet.Visible = False

    End Sub
    Private Sub btS92ActSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btS92ActSelect.Click

        sLoad = "S92"
        Call GetS92_92_SelectedActuator()
        txtS92ActModel.ForeColor = Color.Red
        ' Read after the selection call, so ASize holds whatever that call left in txtS92ActSize.
        ASize = txtS92ActSize.Text
        Call S54andS5xClose()

    End Sub
    ''' <summary>
    ''' Clears the four module strings, then creates a fresh frmS54Size and frmS5XSensor. Each is
    ''' shown, so its Load handler runs with the cleared values, and closed at once. Because both
    ''' are new instances, no copy already open is touched.
    ''' </summary>
    Private Sub S54andS5xClose()
        S54BPN = String.Empty
        S54Kit = String.Empty
        VSMNO = String.Empty
        VSMMNO = String.Empty

        Dim S54Size As New frmS54Size
        S54Size.WindowState = FormWindowState.Normal
        S54Size.Show()
        S54Size.Close()


        Dim S5XSensor As New frmS5XSensor
        S5XSensor.WindowState = FormWindowState.Normal
        S5XSensor.Show()
        S5XSensor.Close()

    End Sub
    Private Sub cbDisplayTorque_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call HideDisplayRows()

    End Sub


    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so switching between spring return and
    ''' double acting runs this handler and rbS92Double's, and both clear the results. The fail-safe
    ''' choices are visible only while spring return is checked.
    ''' </summary>
    Private Sub rbS92SpringRetrun_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbS92SpringRetrun.CheckedChanged
        Call ClearValues(grbActuatorTorque, "A")
        Call Promptmessage()

        Call ClearS92Content()
        Call ClearElsaTo()
        Call S92DisplayActuatorControls()

        If rbS92SpringRetrun.Checked = True Then
            rbS92FC.Visible = True
            rbS92FO.Visible = True
            gbS92FailSafe.Visible = True
        Else
            rbS92FC.Visible = False
            rbS92FO.Visible = False
            gbS92FailSafe.Visible = False
        End If

    End Sub

    Private Sub rbS92Double_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbS92Double.CheckedChanged
        Call ClearValues(grbActuatorTorque, "A")
        Call Promptmessage()

        Call ClearS92Content()
        Call ClearElsaTo()
        Call S92DisplayActuatorControls()

        ' This handler only hides the fail-safe group. Showing it again is left to
        ' rbS92SpringRetrun's handler when spring return is rechecked.
        If rbS92Double.Checked = True Then
            rbS92FC.Visible = False
            rbS92FO.Visible = False
            gbS92FailSafe.Visible = False
        End If
    End Sub


    Private Sub GetS92ValveCode()

        Dim dsstemD As DataSet
        Dim sStemD As String


        ' An ElsaTo or blank brand returns without a query and leaves txtVMC unchanged.
        If cmbProductBrand.Text = "ElsaTo" Or cmbProductBrand.Text = "" Then
            Exit Sub
        Else

            sStemD = "Select VMC,Val_Size_inch,Val_Size_mm,Val_Series,Top_Plate_ISO,Stem_Across,Stem_Diameter,Height_Above_PL,Key_Size,Description1 "
            sStemD = sStemD & " from VMCAssignData where   "
            ' The unit label picks the size column, and any label other than "mm" queries the inch
            ' column. Single quotes in the inputs are doubled so the text stays inside its SQL
            ' literal.
            If lbSizeUnit.Text.Trim = "inch" Then
                sStemD = sStemD & " Val_Size_inch= '" & cmbVSize.Text.Replace("'", "''") & "'"
            ElseIf lbSizeUnit.Text.Trim = "mm" Then
                sStemD = sStemD & "  Val_Size_mm= '" & cmbVSize.Text.Replace("'", "''") & "'"
            Else
                sStemD = sStemD & " Val_Size_inch= '" & cmbVSize.Text.Replace("'", "''") & "'"
            End If
            sStemD = sStemD & "  and Val_Series = '" & cmbValveModel.Text.Replace("'", "''") & "'  "
            dsstemD = FillData(sStemD, conValve)
            ' Only the first matching row is used when several rows share the same size and
            ' series.
            Dim RowCounts As Integer = dsstemD.Tables(0).Rows.Count
            If RowCounts > 0 Then
                ' Underscores become hyphens, e.g. "10_20" shows as "10-20". A metric stem then
                ' overrides a found code with "N/A", while no match at all gives "NA", a different
                ' string.
                txtVMC.Text = dsstemD.Tables(0).Rows.Item(0).Item("VMC").ToString.Replace("_", "-")
                If rbStemMetric.Checked = True Then
                    txtVMC.Text = "N/A"
                End If
            Else
                txtVMC.Text = "NA"
            End If
        End If
    End Sub
End Class
