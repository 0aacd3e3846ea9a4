' Sizes a rack-and-pinion actuator against valve torques held in the form's text boxes.
' GetS92Selection builds a query on S92_93ActTorque whose pressure columns depend on strPrUnit and
' barPosition, and whose row filter depends on the spring-return or double-acting radio buttons.
' For each returned row it interpolates start and end torque at the supply pressure and hands them
' to GetS92ActSelectedModel, stopping at the first row that call accepts; if none is accepted it
' hides the datasheet button, warns and clears the form. GetS92ActTorqueDetails writes pneumatic
' and spring torques into boxes A–G, and GetActSaftyFactor divides those by the valve torques to
' give safety factors.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Runtime.InteropServices
Imports ActuatorSizing.clsFlange
Imports ActuatorSizing.clsValve

Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each safety factor is actuator torque over valve torque, rounded to two decimals with
    ''' banker's rounding, so 150 over 100 shows 1.5. Val yields 0 for blank or non-numeric text,
    ''' and Double division by that zero gives an infinite or NaN result rather than an exception.
    ''' </summary>
    Private Sub GetActSaftyFactor()

        'OPEN POSITION
        txtASF.Text = Math.Round(Val(ComaToString(txtA.Text)) / Val(ComaToString(txtBreakIn.Text)), 2, MidpointRounding.ToEven).ToString()
        'RUN - ONE POSITION
        txtBSF.Text = Math.Round(Val(ComaToString(txtB.Text)) / Val(ComaToString(txtRun1.Text)), 2, MidpointRounding.ToEven).ToString()
        'CLOSE POSITION
        txtCSF.Text = Math.Round(Val(ComaToString(txtC.Text)) / Val(ComaToString(txtEnd.Text)), 2, MidpointRounding.ToEven).ToString()
        'OPEN POSITION
        txtDSF.Text = Math.Round(Val(ComaToString(txtD.Text)) / Val(ComaToString(txtBreakOut.Text)), 2, MidpointRounding.ToEven).ToString()

        'RUN - TWO POSITION
        txtESF.Text = Math.Round(Val(ComaToString(txtE.Text)) / Val(ComaToString(txtRun2.Text)), 2, MidpointRounding.ToEven).ToString()
        'Close POSTION
        txtFSF.Text = Math.Round(Val(ComaToString(txtF.Text)) / Val(ComaToString(txtSeating.Text)), 2, MidpointRounding.ToEven).ToString()

        ' In "3 Values" mode G takes the smaller run torque together with its unit and safety
        ' factor: B=120 and E=100 gives G=E, while a tie keeps B.
        If cmbValveDisplay.Text = "3 Values" Then
            If Val(ComaToString(txtB.Text.Trim())) > Val(ComaToString(txtE.Text.Trim())) Then
                txtG.Text = txtE.Text
                TUnitG.Text = TUnitE.Text
                txtGSF.Text = txtESF.Text
            Else
                txtG.Text = txtB.Text
                TUnitG.Text = TUnitB.Text
                txtGSF.Text = txtBSF.Text
            End If
        Else
            ' In any other display mode the second run value is not compared, so G always mirrors
            ' B.
            txtG.Text = txtB.Text
            TUnitG.Text = TUnitB.Text
            txtGSF.Text = txtBSF.Text
        End If

        GetS92Common()
    End Sub

    Private Sub GetS92Common()

    End Sub

    ''' <summary>
    ''' Fills boxes A–F from the six catalogue torques, with A–C as the first stroke and D–F as the
    ''' return stroke. G always ends up equal to B. The "#" format writes whole numbers with no
    ''' group separators, and the value is then passed through ComaToString and Convert.ToDecimal
    ''' before it is stored.
    ''' </summary>
    Private Sub GetS92ActTorqueDetails(PneuStart1 As Long, PneuMin1 As Long, PneuEnd1 As Long, SpringStart1 As Long, SpringMin1 As Long, SpringEnd1 As Long)
        If Me.rbS92SpringRetrun.Checked = True Then
            ' Fail-close puts the pneumatic stroke in A–C and the spring stroke in D–F.
            If Me.rbS92FC.Checked = True Then
                txtA.Text = Format(PneuStart1, "#") 'Psig bar format

                txtA.Text = (Convert.ToDecimal(ComaToString(txtA.Text))).ToString

                txtB.Text = Format(PneuMin1, "#")
                txtB.Text = (Convert.ToDecimal(ComaToString(txtB.Text))).ToString

                txtC.Text = Format(PneuEnd1, "#")
                txtC.Text = (Convert.ToDecimal(ComaToString(txtC.Text))).ToString

                txtG.Text = txtB.Text 'Psig bar format

                txtD.Text = Format(SpringStart1, "#") 'psig  bar format
                txtD.Text = (Convert.ToDecimal(ComaToString(txtD.Text))).ToString

                txtE.Text = Format(SpringMin1, "#")
                txtE.Text = (Convert.ToDecimal(ComaToString(txtE.Text))).ToString

                txtF.Text = Format(SpringEnd1, "#")
                txtF.Text = (Convert.ToDecimal(ComaToString(txtF.Text))).ToString

            ElseIf Me.rbS92FO.Checked = True Then

                ' Fail-open swaps the two strokes, so the spring values fill A–C and the pneumatic
                ' values fill D–F.
                Me.txtA.Text = Format(SpringStart1, "#")
                txtA.Text = (Convert.ToDecimal(ComaToString(txtA.Text))).ToString

                Me.txtB.Text = Format(SpringMin1, "#") 'psig  bar format
                txtB.Text = (Convert.ToDecimal(ComaToString(txtB.Text))).ToString

                Me.txtC.Text = Format(SpringEnd1, "#")
                txtC.Text = (Convert.ToDecimal(ComaToString(txtC.Text))).ToString

                Me.txtD.Text = Format(PneuStart1, "#")
                txtD.Text = (Convert.ToDecimal(ComaToString(txtD.Text))).ToString

                Me.txtE.Text = Format(PneuMin1, "#")
                txtE.Text = (Convert.ToDecimal(ComaToString(txtE.Text))).ToString

                Me.txtF.Text = Format(PneuEnd1, "#")
                txtF.Text = (Convert.ToDecimal(ComaToString(txtF.Text))).ToString

                Me.txtG.Text = Me.txtB.Text

            End If
        ElseIf Me.rbS92Double.Checked = True Then

            ' Double-acting has no spring, so only the pneumatic values are written.
            Me.txtA.Text = Format(PneuStart1, "#")
            txtA.Text = (Convert.ToDecimal(ComaToString(txtA.Text))).ToString

            Me.txtB.Text = Format(PneuMin1, "#")
            txtB.Text = (Convert.ToDecimal(ComaToString(txtB.Text))).ToString

            Me.txtC.Text = Format(PneuEnd1, "#")
            txtC.Text = (Convert.ToDecimal(ComaToString(txtC.Text))).ToString

            Me.txtG.Text = Me.txtB.Text

            ' The return stroke mirrors the pneumatic stroke: D=A, F=C, and E takes G, which was
            ' just copied from B.
            Me.txtD.Text = Me.txtA.Text
            Me.txtF.Text = Me.txtC.Text
            Me.txtE.Text = Me.txtG.Text

        End If
    End Sub
    ''' <summary>
    ''' Only the first row that GetS92ActSelectedModel accepts is kept. bConsReturn starts False, so
    ''' an empty result set, a result with no accepted row, and a case where neither radio-button
    ''' branch adds a filter all end in the not-available branch at the bottom.
    ''' </summary>
    Private Sub GetS92Selection(ByVal dMinAirSupply As Double, ByVal dMaxAirSupply As Double, ByVal dAirSupplyPressure As Double, ByVal barPosition As Integer, ByVal dValveTorquOpen As Double, dRun1 As Double, ByVal dvalveEndOpen As Double, ByVal dBreakOut As Double, dRun2 As Double, ByVal dSeating As Double)

        Dim dsActType As DataSet

        ' These two factors are reciprocals, since their product is about 1. In bar mode one
        ' scales the valve torque before it is compared with table columns, and the other scales
        ' table torques back for the selection call.
        Dim dPSIConv As Double = 8.85075
        Dim dBarConv As Double = 0.1129848

        Dim strSpringReturnAct As String = String.Empty
        Dim bConsReturn As Boolean
        ' These are column-name prefixes for the pressure-dependent torque columns. Both unit
        ' branches index them using barPosition plus or minus one, so the indexes stay inside the
        ' array only for barPosition 0 to 4.
        Dim arrayPressureColumns() As String = {"40", "60", "80", "100", "120"}
        Dim strComandtTorqueQuery As String = "Select ActSeries,ActType,ActSize_mm,Num_Springs,Pressure_Columns,Pressure_Columns_bar"

        If strPrUnit = "psig" Then

            ' In psig mode the lower column pair is named straight from dMinAirSupply, so 60
            ' selects [60_Start_Psig]. That value's text must therefore match a column prefix
            ' exactly.
            strComandtTorqueQuery += ",[" + dMinAirSupply.ToString + "_Start_Psig] as Start_Psig1,[" + dMinAirSupply.ToString + "_End_Psig] as End_Psig1"

            ' The upper pair comes from barPosition, except that 0 maps to index 1: barPosition 0
            ' gives "60" and barPosition 2 gives "80".
            If barPosition = 0 Then
                strComandtTorqueQuery += ",[" + arrayPressureColumns(barPosition + 1) + "_Start_Psig] as Start_Psig2,[" + arrayPressureColumns(barPosition + 1) + "_End_Psig] as End_Psig2"
            Else
                strComandtTorqueQuery += ",[" + arrayPressureColumns(barPosition) + "_Start_Psig] as Start_Psig2,[" + arrayPressureColumns(barPosition) + "_End_Psig] as End_Psig2"
            End If

            strComandtTorqueQuery += ",SPR_Start_Psig,SPR_End_Psig"

        ElseIf strPrUnit = "bar" Then

            ' In bar mode the lower pair sits one slot below barPosition, clamped at slot 0.
            ' barPosition 3 gives 80 and 100, while barPosition 0 gives 40 and 60.
            If (barPosition - 1) >= 0 Then
                strComandtTorqueQuery += ",[" + arrayPressureColumns(barPosition - 1) + "_Start_Psig] as Start_Psig1,[" + arrayPressureColumns(barPosition - 1) + "_End_Psig] as End_Psig1"
            Else
                strComandtTorqueQuery += ",[" + arrayPressureColumns(0) + "_Start_Psig] as Start_Psig1,[" + arrayPressureColumns(0) + "_End_Psig] as End_Psig1"
            End If

            If barPosition = 0 Then
                strComandtTorqueQuery += ",[" + arrayPressureColumns(barPosition + 1) + "_Start_Psig] as Start_Psig2,[" + arrayPressureColumns(barPosition + 1) + "_End_Psig] as End_Psig2"
            Else
                strComandtTorqueQuery += ",[" + arrayPressureColumns(barPosition) + "_Start_Psig] as Start_Psig2,[" + arrayPressureColumns(barPosition) + "_End_Psig] as End_Psig2"
            End If

            strComandtTorqueQuery += ",SPR_Start_Psig,SPR_End_Psig"

        End If

        strComandtTorqueQuery += " from S92_93ActTorque"

        ' The chosen series name is passed on to GetS92ActSelectedModel for each row.
        If Me.rbS92SpringRetrun.Checked = True Then
            strSpringReturnAct = "S93"

            If strPrUnit = "psig" Then
                If Me.rbS92SpringRetrun.Checked = True And Me.rbS92FO.Checked = True Then
                    ' Fail-open rows must have spring start torque at least equal to the valve
                    ' opening torque. The fail-close branch instead requires spring end torque at
                    ' least equal to the seating torque.
                    strComandtTorqueQuery += " Where ActSeries = 'S93' and SPR_Start_Psig >= " + ComaToString(dValveTorquOpen.ToString)
                ElseIf Me.rbS92SpringRetrun.Checked = True And Me.rbS92FC.Checked = True Then
                    strComandtTorqueQuery += " Where ActSeries = 'S93' and SPR_End_Psig >= " + ComaToString(dSeating.ToString)
                End If
            ElseIf strPrUnit = "bar" Then
                If Me.rbS92SpringRetrun.Checked = True And Me.rbS92FO.Checked = True Then
                    Dim dPressureinBar As Double
                    ' Bar-mode valve torque is scaled by dPSIConv so that it is in the same units
                    ' as the table's SPR columns.
                    dPressureinBar = Val(ComaToString(dValveTorquOpen.ToString)) * dPSIConv
                    strComandtTorqueQuery += " Where ActSeries = 'S93' and  SPR_Start_Psig >= " + ComaToString(dPressureinBar.ToString)
                ElseIf Me.rbS92SpringRetrun.Checked = True And Me.rbS92FC.Checked = True Then
                    Dim dPressureinBar As Double
                    dPressureinBar = Val(ComaToString(dSeating.ToString)) * dPSIConv
                    strComandtTorqueQuery += " Where ActSeries = 'S93' and SPR_End_Psig >= " + ComaToString(dPressureinBar.ToString)
                End If
            End If

        ElseIf rbS92Double.Checked = True Then
            strSpringReturnAct = "S92"
            ' Double-acting rows have no torque filter, so every S92 size reaches
            ' GetS92ActSelectedModel in turn.
            strComandtTorqueQuery += " Where ActSeries = 'S92'"
        End If

        ' The query has no ORDER BY, so whichever row is accepted first depends on the order the
        ' database returns.
        dsActType = FillData(strComandtTorqueQuery, conValve)

        If dsActType.Tables(0).Rows.Count <> 0 Then
            For i = 0 To dsActType.Tables(0).Rows.Count - 1
                'GetsS92 Spring Return Values

                Dim dActSize As String = dsActType.Tables(0).Rows(i)("ActSize_mm").ToString

                Dim strNoOfSprings As String = dsActType.Tables(0).Rows(i)("Num_Springs").ToString

                ' A null cell's ToString is empty, and the checks below turn every empty torque
                ' into 0.
                Dim strSprgStart As String = dsActType.Tables(0).Rows(i)("SPR_Start_Psig").ToString
                Dim strSprgEnd As String = dsActType.Tables(0).Rows(i)("SPR_End_Psig").ToString

                Dim Start_Psig1 As String = String.Empty
                Dim Start_Psig2 As String = String.Empty

                Dim End_Psig1 As String = String.Empty
                Dim End_Psig2 As String = String.Empty

                If strPrUnit = "psig" Then

                    Start_Psig2 = dsActType.Tables(0).Rows(i)("Start_Psig2").ToString
                    End_Psig2 = dsActType.Tables(0).Rows(i)("End_Psig2").ToString

                    Start_Psig1 = dsActType.Tables(0).Rows(i)("Start_Psig1").ToString
                    End_Psig1 = dsActType.Tables(0).Rows(i)("End_Psig1").ToString

                ElseIf strPrUnit = "bar" Then

                    Start_Psig2 = dsActType.Tables(0).Rows(i)("Start_Psig2").ToString
                    End_Psig2 = dsActType.Tables(0).Rows(i)("End_Psig2").ToString

                    Start_Psig1 = dsActType.Tables(0).Rows(i)("Start_Psig1").ToString
                    End_Psig1 = dsActType.Tables(0).Rows(i)("End_Psig1").ToString

                End If

                Dim dSPRStartP1 As Double
                Dim dSPREndP1 As Double

                If strSprgStart <> String.Empty Then
                    dSPRStartP1 = Convert.ToDouble(strSprgStart)
                Else
                    dSPRStartP1 = 0
                End If

                If strSprgEnd <> String.Empty Then
                    dSPREndP1 = Convert.ToDouble(strSprgEnd)
                Else
                    dSPREndP1 = 0
                End If

                Dim dTorqStart1 As Double
                Dim dTorqStart2 As Double

                If Start_Psig1 <> String.Empty Then
                    dTorqStart1 = Convert.ToDouble(Start_Psig1)
                Else
                    dTorqStart1 = 0
                End If

                If Start_Psig2 <> String.Empty Then
                    dTorqStart2 = Convert.ToDouble(Start_Psig2)
                Else
                    dTorqStart2 = 0
                End If

                Dim dTorqEnd1 As Double
                Dim dTorqEnd2 As Double


                If End_Psig1 <> String.Empty Then
                    dTorqEnd1 = Convert.ToDouble(End_Psig1)
                Else
                    dTorqEnd1 = 0
                End If

                If End_Psig2 <> String.Empty Then
                    dTorqEnd2 = Convert.ToDouble(End_Psig2)
                Else
                    dTorqEnd2 = 0
                End If

                Dim dSupplyPressInc As Double
                'Getting the This supply pressure
                'Interpolating Torque values here
                dSupplyPressInc = dAirSupplyPressure - dMinAirSupply

                Dim dTorqueDiffVal As Double
                Dim dTorqueDiffEnd As Double
                Dim dAirSupplyDiff As Double

                Dim dTorqIncVal As Double
                Dim dTorqIncEnd As Double

                dTorqueDiffVal = dTorqStart2 - dTorqStart1
                dTorqueDiffEnd = dTorqEnd2 - dTorqEnd1
                dAirSupplyDiff = dMaxAirSupply - dMinAirSupply

                ' This is linear interpolation between the two column pairs. For example,
                ' Start1=100 at 60, Start2=140 at 80 and supply 70 give 40/20*10+100=120.
                dTorqIncEnd = (((dTorqueDiffEnd / dAirSupplyDiff) * dSupplyPressInc) + dTorqEnd1)
                dTorqIncVal = (((dTorqueDiffVal / dAirSupplyDiff) * dSupplyPressInc) + dTorqStart1)

                Dim dTorqStart As Double
                Dim dTorqEnd As Double

                If strPrUnit = "psig" Then

                    ' At or below the minimum supply pressure the lower-column values are used as
                    ' they are, with no interpolation.
                    If dSupplyPressInc > 0 Then
                        dTorqStart = dTorqIncVal
                        dTorqEnd = dTorqIncEnd
                    Else
                        dTorqStart = dTorqStart1
                        dTorqEnd = dTorqEnd1
                    End If

                    dSPREndP1 = dSPREndP1
                    dSPRStartP1 = dSPRStartP1

                    ' The average of the interpolated start and end torques is passed on as the
                    ' mean air-stroke torque.
                    Dim dAverageSPRTorq = (dTorqStart + dTorqEnd) / 2

                    'Call Function Here
                    bConsReturn = GetS92ActSelectedModel(dMinAirSupply, dMaxAirSupply, dAirSupplyPressure, _
                                    barPosition, dValveTorquOpen, dvalveEndOpen, dSeating, dSupplyPressInc, _
                                    dTorqStart, dTorqStart1, dTorqStart2, dTorqEnd, dTorqEnd2, dTorqEnd1, _
                                    dSPRStartP1, dSPREndP1, dAverageSPRTorq, strSpringReturnAct, dActSize, _
                                   strNoOfSprings, dRun1, dRun2, dBreakOut)

                    ' The first accepted row ends the search, so later, usually different, sizes
                    ' are never offered.
                    If bConsReturn = True Then
                        'if only need first avaliable model
                        Exit For
                    End If

                ElseIf strPrUnit = "bar" Then

                    If dSupplyPressInc > 0 Then
                        ' In bar mode both the air-stroke torques and the spring torques are
                        ' scaled by dBarConv before the selection call. The unscaled Torq1 and
                        ' Torq2 column values are still passed alongside them.
                        dTorqStart = dTorqIncVal * dBarConv
                        dTorqEnd = dTorqIncEnd * dBarConv
                    Else
                        dTorqStart = dTorqStart1 * dBarConv
                        dTorqEnd = dTorqEnd1 * dBarConv
                    End If

                    dSPREndP1 = dSPREndP1 * dBarConv
                    dSPRStartP1 = dSPRStartP1 * dBarConv

                    Dim dAverageSPRTorq = (dTorqStart + dTorqEnd) / 2

                    'Call Function Here
                    bConsReturn = GetS92ActSelectedModel(dMinAirSupply, dMaxAirSupply, dAirSupplyPressure, _
                                     barPosition, dValveTorquOpen, dvalveEndOpen, dSeating, dSupplyPressInc, _
                                     dTorqStart, dTorqStart1, dTorqStart2, dTorqEnd, dTorqEnd2, dTorqEnd1, _
                                     dSPRStartP1, dSPREndP1, dAverageSPRTorq, strSpringReturnAct, dActSize, _
                                    strNoOfSprings, dRun1, dRun2, dBreakOut)

                    If bConsReturn = True Then
                        'if only need first avaliable model
                        Exit For
                    End If

                End If
            Next
        End If

        ' This point is reached when no row was accepted. The form is reset so that stale torque
        ' figures from a previous selection are not left on screen.
        If bConsReturn = False Then
            bConsReturn = False
            btS92DataSheet.Visible = False

            MsgBox("Rack and Pinion actuator is not avaliable for this range. " & vbCrLf & _
              " if higher supply pressure avaliable, try increase the supply pressure " & vbCrLf & _
              " -  Consult Factory")
            btS92DataSheet.Visible = False
            ' The actuator torque group, the S92 fields and the ElsaTo fields are cleared here.
            ClearValues(grbActuatorTorque, "A")
            ClearS92Content()
            ClearElsaTo()
            Exit Sub
        End If

    End Sub

End Class
