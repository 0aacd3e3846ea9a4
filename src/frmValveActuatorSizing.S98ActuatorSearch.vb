' Picks a scotch-yoke actuator for the valve torques entered on the sizing form, then shows its
' model code, MOP, seating pressures and safety factors. Torque modules are tried in index order 1
' to 9, starting no lower than the digit of the starting model and the first index whose table
' torque beats the valve torque. For spring-return units it first searches spring cans at the
' largest pressure module, then fixes that spring can and walks the pressure modules upward. For
' double-acting units it walks the pressure modules directly. Each candidate goes through
' CalculateHDAtorque and then CheckSelected, and the search stops once the form-level Selected
' reads "YES"; TxtMessage builds up a trace along the way.
Imports System.Globalization

Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' YokePreference is compared with "Symmetric", "Symmetric Only", "Canted" and "Canted Only";
    ''' the "Only" forms never try the other yoke style. Only the last character of
    ''' StartingScotchYokeModel is read, as the lowest torque-module index to try.
    ''' </summary>
    Sub SelectAct_withYokePref(ByVal YokePreference As String, ByVal StartingScotchYokeModel As String)
        ' Any runtime error, such as ToInt64 on text with a decimal part or an empty query result
        ' indexed by row, jumps to Err_Renamed. That handler only shows a generic message, so the
        ' "Please wait" label is left as it was.
        On Error GoTo Err_Renamed
        Dim PressureArray As Object, TorqueArray As Object
        Dim MinModule As Object, MaxModule As Object, ActuatorModule As Object, NextModule As Object, TorqueModule As Object, PressureModule As Object
        Dim SupplyUnit As String, SpringCan As Object, BreakIn As Object, SeatingTorque As Object, BreakOut As Object, EndTorque As Object
        Dim StartModule As Object, MaxValveTorque As Double, MaxActTorque As Double
        Dim rs As DataSet, rs1 As DataSet, counter As Object, snewmod As String
        Dim link As Object, Count As Object, Count1 As Object, Count0 As Object
        Dim GetSupplyPressureMPa As Object, GetSupplyPressureBar0 As Object, GetSupplyPressurePsi0 As Object
        Dim MinModule0 As Object, TorqueModule0 As Object, JR As Object, NextSpringCan As Object, YokeCount As Object
        Dim MinSeatingTorque As Decimal, MinBreakOutTorque As Decimal, MinEndTorque As Decimal, MinBreakIn As Decimal, strMinSeatT As String, strMinBreakT As String, decMOP1 As Double
        Dim MinSeatingPressure As Double, MinBreakInPressure As Double, SeatingFineSafetyFactor As Double, SeatingCourseSafetyFactor As Decimal, str As String
        Dim CS As Integer, intCastValue As Double, CSStr As String, MinSeatingPressureSt As String, MinBreakInPressureSt As String, DoubleMOP As Double
        Dim SupplyPressureSt, actualLoop, oLastModule As String
        Dim dblSupplyPressureBar1 As Double, dblSupplyPressurePsi As Double, dblMinSeatingPressurePsi As Double, dblMinBreakInPressurePsi As Double
        Dim dblMinActuatorTorque As Double
        Dim MinS As Double, MinSF1 As Double, MinSF3 As Double, InTorque As Double
        Dim SeatingTorqueSt As String, TorqueModulePsi As Object, mountingSt As Object

        ' Both are form-level values that CheckSelected and the final labelling read, so a "YES"
        ' left over from an earlier run would end the first candidate check at once.
        Selected = "NO" : Yokestyle = ""   ' Added Modification on 4 march to initialse Seltct and Yokestyle
        LabSelectedModel.Text = " Please wait . . ." : LabSelectedModel.Refresh()
        Dim strVlnSpen As Integer

        ' Val of the final character gives the start index, for example "S983" gives 3. A
        ' non-digit last character gives 0, which still indexes both tables.
        strVlnSpen = CInt((Val(Microsoft.VisualBasic.Right((StartingScotchYokeModel), 1))))

        ' The two tables hold per-index torques in different units. Index 0 holds 0 and indexes 1
        ' to 9 line up with TorqueArray, so the capacity check below stays in the unit chosen
        ' here.
        If strPrUnit = "psig" Then                       ' Regional Changes
            GetSupplyPressurePsi0 = ConvertRegionalFormat(txtSupplyPressure.Text.ToString(CultureInfo.CurrentCulture))
            PressureArray = New Double() {0, 3983, 10621, 15932, 39830, 64612, 123914, 212424, 398295, 885100}
        ElseIf strPrUnit = "bar" Then
            dblSupplyPressureBar1 = Val(ConvertRegionalFormat(txtSupplyPressure.Text.ToString(CultureInfo.CurrentCulture)))
            ' 14.50377 psi per bar converts the bar entry, for example 10 bar gives 145.0377 psi.
            ' The torque routines always receive the psi value, GetSupplyPressurePsi0.
            dblSupplyPressurePsi = dblSupplyPressureBar1 * 14.50377
            GetSupplyPressureBar0 = Val(ConvertRegionalFormat(txtSupplyPressure.Text.ToString(CultureInfo.CurrentCulture)))
            GetSupplyPressurePsi0 = GetSupplyPressureBar0 * 14.50377
            PressureArray = New Double() {0, 250, 1200, 1800, 4500, 7300, 14000, 24000, 45000, 100000}
        Else
            MessageBox.Show("Invalid strPrUnit in SelectAct_withYokePref")
        End If

        SeatingTorqueSt = ""

        MinEndTorque = 0 : MinSeatingTorque = 0
        MinBreakOutTorque = 0 : MinBreakIn = 0

        ' The factor goes through two-decimal text in the current culture and back to Decimal, so
        ' 1.256 becomes 1.26 before it scales any torque.
        SeatingCourseSafetyFactor = CDec(CDbl(cmbSFactor.Text).ToString("0.00", CultureInfo.CurrentCulture))

        ' Break-in and seating are handled as a pair: if either box is blank, both minimums stay
        ' 0.
        If String.IsNullOrWhiteSpace(txtBreakIn.Text) Or String.IsNullOrWhiteSpace(txtSeating.Text) Then
            MinBreakIn = 0 : MinSeatingTorque = 0  ' Mod : Exceeding MOP
        ElseIf TUnit1.Text = "Lb-in" Then
            ' 0.113 converts lb-in to N·m before the safety factor is applied, for example 10000
            ' lb-in at factor 1.25 gives 10000 * 0.113 * 1.25 = 1412.5.
            MinBreakIn = Convert.ToInt64(txtBreakIn.Text) * 0.113 * Convert.ToDouble(SeatingCourseSafetyFactor)
            MinSeatingTorque = Convert.ToInt64(txtSeating.Text) * 0.113 * Convert.ToDouble(SeatingCourseSafetyFactor)
        Else
            MinBreakIn = Convert.ToInt64(txtBreakIn.Text) * SeatingCourseSafetyFactor
            MinSeatingTorque = Convert.ToInt64(txtSeating.Text) * SeatingCourseSafetyFactor
        End If
        ' End and break-out form a second pair with the same blank rule.
        If String.IsNullOrWhiteSpace(txtEnd.Text) Or String.IsNullOrWhiteSpace(txtBreakOut.Text) Then
            MinEndTorque = 0 : MinBreakOutTorque = 0
        ElseIf TUnit1.Text = "Lb-in" Then
            MinBreakOutTorque = Convert.ToInt64(txtBreakOut.Text) * 0.113 * Convert.ToDouble(SeatingCourseSafetyFactor)
            MinEndTorque = Convert.ToInt64(txtEnd.Text) * 0.113 * Convert.ToDouble(SeatingCourseSafetyFactor)
        Else
            MinBreakOutTorque = Convert.ToInt64(txtBreakOut.Text) * SeatingCourseSafetyFactor
            MinEndTorque = Convert.ToInt64(txtEnd.Text) * SeatingCourseSafetyFactor
        End If

        ' If S98 Module Selected , then compare Seating/Unseating Torques
        If rbS98.Checked Or rbS981.Checked Then
            ' "3 Values" checks only break-in and seating against 250, while "6 Values" also
            ' checks end and break-out. For example, 2000 lb-in at factor 1.0 scales to 226 and is
            ' rejected.
            If cmbValveDisplay.SelectedItem.ToString = "3 Values" Then
                If MinBreakIn < 250 Or MinSeatingTorque < 250 Then
                    MessageBox.Show(" Seating/Unseating Torques Value below S98 range. Please select S92/93")
                    LabSelectedModel.Text = "" : Label15.Visible = False ' Added on 3 May
                    Exit Sub
                End If
            ElseIf cmbValveDisplay.SelectedItem.ToString = "6 Values" Then
                If MinBreakIn < 250 Or MinEndTorque < 250 Or MinBreakOutTorque < 250 Or MinSeatingTorque < 250 Then
                    MessageBox.Show(" Seating/Unseating Torques Value below S98 range. Please select S92/93")
                    LabSelectedModel.Text = "" : Label15.Visible = False ' Added on 3 May
                    Exit Sub
                End If
            End If
        End If

        ' Index n maps to model "S98n", which matches PressureArray by position. Index 0 is never
        ' used because the search starts from a model digit.
        TorqueArray = New String() {0, "S981", "S982", "S983", "S984", "S985", "S986", "S987", "S988", "S989"}

        ' TxtMessage is cleared here and only appended to afterwards, so it ends up as a log of
        ' every candidate tried in this call.
        MinModule0 = 3 : TxtMessage = ""
        MaxValveTorque = GetMaxValveTorque()

        ' 2.9.2005 : UserModification : To check if the highest actuator available is enough to meet the torque requirement

        For NextModule = strVlnSpen To 9
            MaxActTorque = PressureArray(NextModule)
            If MaxActTorque > MaxValveTorque Then
                Exit For
            Else
                ' When even index 9 cannot beat the valve torque, the method skips the whole
                ' search and goes to the failure cleanup.
                If NextModule = 9 And (MaxActTorque < MaxValveTorque) Then
                    TxtMessage = " Maximum Valve Torque (" & MaxValveTorque & ")" & vbCrLf & vbCrLf & " is greater than " & vbCrLf & vbCrLf & " Maximum available Actuator Torque (" & MaxActTorque & ")" & vbCrLf
                    GoTo Err_Renamed0
                End If
            End If
        Next
        ' After Exit For, NextModule holds the first index that passed, so the search below never
        ' tries a smaller torque module.
        strVlnSpen = NextModule
        ' Only the spring-return path loops here. The label SR leads to the double-acting branch,
        ' which is entered only through the Else below.
        Do
            If rbtnSR.Checked Then

                ' Each pass of the outer Do restarts this For from strVlnSpen, which rises by one
                ' per pass after a spring can was found but no pressure module matched.
                For Count = strVlnSpen To 9
                    ActuatorModule = TorqueArray(Count)
                    ' The rows are sorted numerically by PM, so row 0 is the smallest pressure
                    ' module and the last row the largest. Spring cans are screened at the
                    ' largest, StartModule, which gives them the most pressure to work with.
                    rs = FillData("select PM from ActPrModData where ActModel= '" & ActuatorModule & "' Order by Val(PM)", conValve)
                    Count1 = rs.Tables(0).Rows.Count
                    If Count1 > 0 Then
                        MinModule0 = rs.Tables(0).Rows(0).Item(0).ToString  ' Get the very first Module from ActuatorModule
                        StartModule = rs.Tables(0).Rows(Count1 - 1).Item(0).ToString
                    Else
                        ' Only a message: StartModule keeps any value from an earlier module and
                        ' the spring-can search still runs.
                        MessageBox.Show(" NO Pressure Module Records found ")
                    End If

                    ' Only spring cans with a positive LoadFi are offered, in SpringCan order, so
                    ' the first can that passes is the lowest listed one.
                    rs1 = FillData("select SpringCan from ActSpringdata where ActModel = '" & ActuatorModule & "' and LoadFi > 0 order by SpringCan", conValve)
                    Count0 = rs1.Tables(0).Rows.Count
                    If rs1.Tables(0).Rows.Count > 0 Then
                        For counter = 0 To Count0 - 1
                            SpringCan = rs1.Tables(0).Rows(counter).Item(0).ToString
                            ' For clockwise spring return, the preferred yoke is tried first with
                            ' Alpha 0 for symmetric and -10 for canted, then the other style
                            ' unless the preference ends in "Only". Any other preference string
                            ' tries nothing for that can.
                            If rbtnClock.Checked And rbtnSR.Checked Then
                                If YokePreference = "Symmetric" Or YokePreference = "Symmetric Only" Then
                                    CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, StartModule, SpringCan, 0, SeatingTorqueSt)    ' Torque Symmetric
                                    CheckSelected("CheckSpringModule")
                                    If Selected = "YES" Then GoTo Exit_LineU
                                    If YokePreference <> "Symmetric Only" Then
                                        CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, StartModule, SpringCan, -10, SeatingTorqueSt)    ' Torque Canted
                                        CheckSelected("CheckSpringModule")
                                        If Selected = "YES" Then GoTo Exit_LineU
                                    End If
                                ElseIf YokePreference = "Canted" Or YokePreference = "Canted Only" Then
                                    CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, StartModule, SpringCan, -10, SeatingTorqueSt)    ' Torque Canted
                                    CheckSelected("CheckSpringModule")
                                    If Selected = "YES" Then GoTo Exit_LineU
                                    If YokePreference <> "Canted Only" Then
                                        CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, StartModule, SpringCan, 0, SeatingTorqueSt)    ' Torque Symmetric
                                        CheckSelected("CheckSpringModule")
                                        If Selected = "YES" Then GoTo Exit_LineU
                                    End If

                                End If
                            ElseIf rbtnCounterClock.Checked And rbtnSR.Checked Then
                                ' Counter-clockwise spring return is tried with Alpha 0 only,
                                ' whatever the preference.
                                CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, StartModule, SpringCan, 0, SeatingTorqueSt)
                                CheckSelected("CheckSpringModule")
                                If Selected = "YES" Then GoTo Exit_LineU
                            End If
                            PrevSpringCan = SpringCan 'Assignning the Prev Springcan for next comparison
                            ' Adds a blank line to the trace between spring cans.
                            TxtMessage = TxtMessage & vbCrLf
                        Next
                    End If
                Next

                ' Added this section of code on 3 May to inform the User that no suitable actuator for the MOP can cover the required torque
                TxtMessage = TxtMessage & " Spring Torque for the largest actuator is NOT sufficient " & vbCrLf
                ' Reached only when no torque module from the start index to 9 had any spring can
                ' accepted.
                MsgBox("Torque requirement out of range.  Consult factory . . . . . . ")
                LabSelectedModel.Refresh()
                GoTo Err_Renamed0

' From here the torque module and spring can stay fixed, and the pressure modules are tried from
' smallest to largest, so the lowest passing pressure module is kept.
Exit_LineU:
                ' This line was added on 29.9.2005 : so that when a pressure module is selected that module or any other in this 
                ' combination should not take a prescedence.
                TxtMessage = TxtMessage & " Now incrementing pressure module for " & ActuatorModule & "-XX-" & SpringCan & "-" & Yokestyle & vbCrLf
                rs = FillData("select PM from ActPrModData where ActModel= '" & ActuatorModule & "' order by val(PM)", conValve)
                Count = rs.Tables(0).Rows.Count
                If Count > 0 Then
                    For JR = 0 To Count - 1
                        PressureModule = rs.Tables(0).Rows(JR).Item(0).ToString
                        If rbtnClock.Checked And rbtnSR.Checked Then
                            ' Yokestyle was reset to empty at the start and is only read here, so
                            ' it must hold "S" or "C" after the spring-can match for this step to
                            ' run.
                            If Yokestyle = "S" Then
                                CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, PressureModule, SpringCan, 0, SeatingTorqueSt) ' Giving Symmetric Value as it is CW
                                CheckSelected("CheckPressureModule")
                                If Selected = "YES" Then GoTo Exit_Line
                            ElseIf Yokestyle = "C" Then
                                CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, PressureModule, SpringCan, -10, SeatingTorqueSt) ' Giving Canted   Value as it is CW
                                CheckSelected("CheckPressureModule")
                                If Selected = "YES" Then GoTo Exit_Line
                            Else
                                ' For an unexpected Yokestyle the message shows and the loop
                                ' carries on to the next pressure module without a check.
                                MessageBox.Show(" Program Error : Invalid Yokestyle. Contact RALVITEC, Head Office ")
                            End If
                        ElseIf rbtnCounterClock.Checked And rbtnSR.Checked Then
                            CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, PressureModule, SpringCan, 0, SeatingTorqueSt)  '  Anticloosewise hence giving symmetic Value
                            CheckSelected("CheckPressureModule")
                            If Selected = "YES" Then GoTo Exit_Line
                        Else
                            MessageBox.Show(" Program Error : Invalid radiobutton selected for SR Act. Contact RALVITEC, Head Office ")
                        End If
                        TxtMessage = TxtMessage & vbCrLf

                        ' Stored on the form for the next CheckSelected comparison, the same way
                        ' as PrevSpringCan.
                        PrevPressureModule = PressureModule  ' Store the Currently Checked Pressure Module
                    Next
                Else
                    MessageBox.Show(" NO Pressure Module Records found ")
                    GoTo Err_Renamed0
                End If
                ' When no pressure module passes, the next torque module is taken from the last
                ' digit of the current one. At 9 the Do ends with the "no suitable actuator"
                ' message.
                strVlnSpen = Val(Microsoft.VisualBasic.Right((ActuatorModule), 1))
                If strVlnSpen >= 9 Then Exit Do

                ' If the SR Torque , for the selected Pressure Module ( or any other possible Spring Mod ) is not enough
                ' then automatically jump to the next higher Torque Module
                TxtMessage = TxtMessage & " . . Loop for Next Torque Module and Select Spring module . . . " & vbCrLf & vbCrLf
                strVlnSpen = strVlnSpen + 1
                ' Cleared so that the next spring-can pass must set the yoke style again.
                Yokestyle = ""

            Else
                GoTo SR
            End If
        Loop

        ' Reached only through Exit Do after torque module 9. The GoTo then also shows the general
        ' failure messages.
        MessageBox.Show(" ** NO Suitable ScotchYoke actuator available for the required torque. Try increasing Supply Pressure . .  ")
        GoTo Err_Renamed0
SR:
        If rbtnDA.Checked Then
            ' "SR0" is passed as the spring can for every double-acting call and is kept in
            ' SpringCan for the model string built later.
            SpringCan = "SR0"    ' Null Value
            TxtMessage = TxtMessage & " Now incrementing pressure module for each torque module " & vbCrLf
            For Count = strVlnSpen To 9
                ActuatorModule = TorqueArray(Count)

                ' This first query only sets MinModule0 and StartModule; the rows walked below
                ' come from the second, identical query.
                rs = FillData("select PM from ActPrModData where ActModel= '" & ActuatorModule & "' Order by Val(PM)", conValve)
                Count1 = rs.Tables(0).Rows.Count
                If Count1 > 0 Then
                    MinModule0 = rs.Tables(0).Rows(0).Item(0).ToString  ' Get the very first Module from ActuatorModule
                    StartModule = rs.Tables(0).Rows(Count1 - 1).Item(0).ToString
                Else
                    MessageBox.Show(" NO Pressure Module Records found ")
                End If
                ActuatorModule = TorqueArray(Count)
                rs = FillData("select PM from ActPrModData where ActModel= '" & ActuatorModule & "' order by val(PM)", conValve)
                Count1 = rs.Tables(0).Rows.Count
                If Count1 > 0 Then
                    For YokeCount = 0 To Count1 - 1
                        PressureModule = rs.Tables(0).Rows(YokeCount).Item(0).ToString
                        ' The cylinder radio buttons must be set for this path; otherwise the
                        ' search stops at the first pressure module and goes to the failure
                        ' cleanup.
                        If (rbtnSingleCyl.Checked Or rbtnDualCyl.Checked) And rbtnDA.Checked Then
                            ' Each pressure module is tried in the preferred yoke style first,
                            ' then the other unless the preference ends in "Only", before the next
                            ' larger pressure module is tried.
                            If YokePreference = "Symmetric" Or YokePreference = "Symmetric Only" Then
                                CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, PressureModule, "SR0", 0, SeatingTorqueSt)
                                CheckSelected("DA_DD")
                                If Selected = "YES" Then GoTo Exit_Line1
                                If YokePreference <> "Symmetric Only" Then
                                    CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, PressureModule, "SR0", -10, SeatingTorqueSt)
                                    CheckSelected("DA_DD")
                                    If Selected = "YES" Then GoTo Exit_Line1
                                End If
                            ElseIf YokePreference = "Canted" Or YokePreference = "Canted Only" Then
                                CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, PressureModule, "SR0", -10, SeatingTorqueSt)
                                CheckSelected("DA_DD")
                                If Selected = "YES" Then GoTo Exit_Line1
                                If YokePreference <> "Canted Only" Then
                                    CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, PressureModule, "SR0", 0, SeatingTorqueSt)
                                    CheckSelected("DA_DD")
                                    If Selected = "YES" Then GoTo Exit_Line1
                                End If
                            Else
                                MessageBox.Show(" Program Error : Invalid Act radiobutton selection under DA & DD Act option")
                            End If
                        Else
                            MessageBox.Show(" Program Error : YokePreference NOT Set at begining of 'SelectAct' depending on valve type.")
                            GoTo Err_Renamed0
                        End If
                        TxtMessage = TxtMessage & vbCrLf
                        PrevPressureModule = PressureModule  ' Store the Currently Checked Pressure Module
                    Next
                Else
                    MessageBox.Show(" NO Pressure Module Records found for the specific ScotchYokeModel. This message is under DA & DD ")
                    ' A torque module with no pressure records ends the whole double-acting
                    ' search, so larger torque modules are not tried.
                    Exit For
                End If
            Next
        Else
            MessageBox.Show(" Program Error : Neither DA nor SR . . Invalid Act radiobutton selection")
        End If
' Shared failure exit, also reached by falling through when the double-acting loops end without a
' selection. It clears the chosen actuator and the actuator torque group.
Err_Renamed0:

        TxtMessage = TxtMessage & " No actuator is suitable for the selected valve Torque . . . " & vbCrLf & vbCrLf
        MsgBox("Torque requirement out of range.  Consult factory . . . . . . ")
        LabSelectedModel.Text = ""
        LabSelectedModel.Refresh()
        SelectedActuator = ""
        ClearValues(grbActuatorTorque, "A")

        Exit Sub

' Both search paths land here with ActuatorModule, PressureModule, SpringCan and Yokestyle left at
' the values that passed.
Exit_Line:
Exit_Line1:
        PrevScotchYokeModel = ActuatorModule

        strVlnSpen = Val(Microsoft.VisualBasic.Right((ActuatorModule), 1))

        ' These codes replace the "S98n" name in the displayed model string, one per torque index.
        TorqueModulePsi = New String() {0, "45E1", "12E2", "18E2", "45E2", "73E2", "14E3", "24E3", "45E3", "10E4"}

        ' Index 1 is moved to 2, so a selected S981 shows code and flange "12E2" and "F12" instead
        ' of the index-1 entries.
        If strVlnSpen = 1 Then
            strVlnSpen = strVlnSpen + 1
        End If
        TorqueModule = TorqueModulePsi(strVlnSpen)

        mountingSt = New String() {0, "F07", "F12", "F12", "F16", "F16", "F25", "F30", "F35", "F40"}
        eActMtgFlg = mountingSt(strVlnSpen)
        eTM = TorqueModule
        ' capturing data for choosen actuator for mftr report
        If rbtnSR.Checked Then
            ' Val plus "0#" pads the pressure module to at least two digits. For example, torque
            ' code "45E2", PM "5" and can "SR3" give "45E2-05-SR3".
            SelectedActuator = TorqueModule & "-" & Format(Val(PressureModule), "0#") & "-" & CStr(SpringCan)
            eSM = CStr(SpringCan)
            eActType = "SR"
            ePM = Format(Val(PressureModule), "0#")
        ElseIf rbtnDA.Checked And rbtnSingleCyl.Checked Then
            SelectedActuator = TorqueModule & "-" & Format(Val(PressureModule), "0#") & "-" & "DA "
            ePM = Format(Val(PressureModule), "0#")
            eActType = "DA"
        ElseIf rbtnDA.Checked And rbtnDualCyl.Checked Then
            SelectedActuator = TorqueModule & "-" & Format(Val(PressureModule), "0#") & "-" & "DD "
            ePM = Format(Val(PressureModule), "0#")
            eActType = "DD"
        End If

        ' A canted yoke appends "-C" to the model and sets Alpha to -10, matching the Alpha used
        ' during the search. Anything else is treated as symmetric with Alpha 0.
        If Yokestyle = "C" Then
            SelectedActuator = SelectedActuator & "-" & "C"
            Alpha = -10
            eYokeType = "Canted"

        Else
            Alpha = 0
            eYokeType = "Symmetric"

        End If

        If rbtnClock.Checked And rbtnSR.Checked Then
            eFSdir = "CW"
        ElseIf rbtnCounterClock.Checked And rbtnSR.Checked Then
            eFSdir = "CCW"
        End If

        ' CalculateMOP leaves its result in the form-level MOP, which every MOP check and label
        ' below reads.
        MaxActTorque = GetMaxActuatorTorque(ActuatorModule)
        CalculateMOP(ActuatorModule, PressureModule, SpringCan, Alpha, MaxActTorque)
        ' "#.#" drops a leading zero, so 0.4 shows as ".4", and 5.26 shows as "5.3".
        frmConfigurator.txtMOP.Text = Format(MOP, "#.#")
        frmConfigurator.lblMOPUnit.Text = strPrUnit
        LabMOP.Text = "MOP  " & Format(MOP, "#.#") & "    " & strPrUnit

        '--------------------------------------------------
        '   ABOVE ALL LOOP & ACTUATOR SELECTION
        '--------------------------------------------------

        str = ""

        ' Tri Lok spring return counter-clockwise works out a seating pressure from the valve
        ' torques and checks that pressure, rather than the supply pressure, against MOP.
        If Trim(cmbVtype.Text) = "Tri Lok" And (rbtnSR.Checked And rbtnCounterClock.Checked) Then

            ' Below Line added on 26 July 2010
            ' This line of code is added to calculate seating and unseating pressure only for Cournter clockwise condition. Becasuse the safety factor for breakin and seating are reversed. This changes the entire seating and unseating pressure
            ' calculation. Hence requires a different formula of calculation.

            MinSF1 = Val(ComaToString(txtA.Text)) / Val(ComaToString(txtBreakIn.Text))
            ' MinSF1 is the ratio of actuator torque A to the break-in entry, and MinS is the
            ' seating torque scaled by the chosen safety factor.
            MinS = Val(ComaToString(txtSeating.Text)) * Val(cmbSFactor.Text)

            ' CalculateReqPressure returns through the form-level ReqPressure, so each result must
            ' be copied before the next call overwrites it.
            CalculateReqPressure(ActuatorModule, PressureModule, SpringCan, Alpha, MinS, 0)
            MinSeatingPressure = ReqPressure
            InTorque = Val(ComaToString(txtSeating.Text)) * MinSF1
            CalculateReqPressure(ActuatorModule, PressureModule, SpringCan, Alpha, InTorque, 0)
            MinBreakInPressure = ReqPressure

            MinSF3 = Val(ComaToString(txtF.Text)) / Val(ComaToString(txtSeating.Text))
            MinSF1 = Val(ComaToString(txtA.Text)) / Val(ComaToString(txtBreakIn.Text))

            ' Multiplying by 1.05 and then comparing with 1.05 just tests whether the ratio
            ' exceeds 1. For example, a seating pressure of 6 against an MOP of 5.5 gives about
            ' 1.09 and opens the dialog.
            decMOP1 = Val(MinSeatingPressure) / MOP

            decMOP1 = decMOP1 * 1.05
            If decMOP1 > 1.05 Then
                gbActTorqueTable.Visible = False
                frmExceedingMOPx.lbSelectedModel.Text = SelectedActuator
                frmExceedingMOPx.RbtnReducePr.Text = "Reduce Supply Pressure to " & Format(MOP, "#.#") & " " & strPrUnit & " (Recommonded)"
                ' The dialog is modal. ReSizeAct runs after it closes, and the method exits
                ' without updating the configurator.
                frmExceedingMOPx.ShowDialog()
                gbActTorqueTable.Visible = True
                ReSizeAct()

                Exit Sub
            End If

            'Reseating Pressure
            If MinBreakInPressure > MOP Then MinBreakInPressure = MOP

            ' A regulated supply pressure is worked out only when A's margin over break-in is
            ' smaller than F's margin over seating.
            If MinSF1 < MinSF3 Then
                ' Turning the seatig pressure in 1 decimal place
                CS = 0
                ' Rounds the midpoint to more and more decimals until it falls strictly between
                ' the two pressures. For example, 4.2 and 4.8 give 4.5, which rounds away from
                ' zero to 5 and fails, then at CS 1 gives 4.5, which passes.
                intCastValue = Math.Round((MinSeatingPressure + MinBreakInPressure) / 2, CS, MidpointRounding.AwayFromZero)
                ' The bounds are strict, so the loop needs the seating pressure to be below the
                ' capped break-in pressure.
                While Not (intCastValue > MinSeatingPressure And intCastValue < MinBreakInPressure)
                    CS = CS + 1
                    intCastValue = Math.Round((MinSeatingPressure + MinBreakInPressure) / 2, CS, MidpointRounding.AwayFromZero)
                End While
                actualLoop = SelectedActuator
                LabSeatingPr.Text = "Regulate Supply Pr. to " & CStr(intCastValue) & " " & lblSupplyPressUnit.Text & " and Click on Select Actuator again"
                ' The supply box is overwritten with the regulated value so that the user's next
                ' Select Actuator click sizes at that pressure.
                txtSupplyPressure.Text = CStr(intCastValue)
                SelectedActuator = actualLoop
                LabSeatingPr.Visible = True : GroupBox6.Visible = True
                CSStr = ""
                If strPrUnit = "psig" Then                       ' Regional Changes
                    ' For psig the value is passed as whole-number text, while a bar value is
                    ' converted to psi first, because CalculateHDAtorque is given psi everywhere
                    ' else.
                    CSStr = Convert.ToDouble(intCastValue).ToString("#####", CultureInfo.CurrentCulture)
                ElseIf strPrUnit = "bar" Then
                    CSStr = Convert.ToDouble(Val(ComaToString(intCastValue)) * Val(ComaToString(14.50377)))
                Else
                    MessageBox.Show("Invalid strPrUnit in SelectAct_withYokePref")
                End If
                ' Recomputes the torques at the regulated pressure with the selected actuator,
                ' spring can and yoke.
                CalculateHDAtorque(CSStr, ActuatorModule, PressureModule, SpringCan, Alpha, "")          ' This line is added on 18.10.2005 for Tri Lok Unseating torque above
                ' calulation
                str = "OK"
            Else
                str = "OK"
            End If

        ElseIf (Trim(cmbVtype.Text) = "Tri Lok") And rbtnDA.Checked Then

            ' For double-acting Tri Lok the MOP check uses the entered supply pressure and runs
            ' before the seating pressures are worked out.
            decMOP1 = Val(ConvertRegionalFormat(txtSupplyPressure.Text)) / MOP
            decMOP1 = decMOP1 * 1.05
            If decMOP1 > 1.05 Then
                gbActTorqueTable.Visible = False
                frmExceedingMOPx.lbSelectedModel.Text = SelectedActuator
                frmExceedingMOPx.RbtnReducePr.Text = "Reduce Supply Pressure to " & Format(MOP, "#.#") & " " & strPrUnit & " (Recommonded)"
                frmExceedingMOPx.ShowDialog()
                gbActTorqueTable.Visible = True
                ReSizeAct()

                Exit Sub
            End If

            MinSF1 = Val(ComaToString(txtA.Text)) / Val(ComaToString(txtBreakIn.Text))
            InTorque = Val(ComaToString(txtSeating.Text)) * Val(cmbSFactor.Text)

            ' The last argument is 90 here, where the spring-return branch passes 0; the scaled
            ' seating torque is used again as the first target.
            CalculateReqPressure(ActuatorModule, PressureModule, SpringCan, Alpha, InTorque, 90)
            MinSeatingPressure = ReqPressure
            InTorque = Val(ComaToString(txtSeating.Text)) * MinSF1
            CalculateReqPressure(ActuatorModule, PressureModule, SpringCan, Alpha, InTorque, 90)
            MinBreakInPressure = ReqPressure

            MinSF3 = Val(ComaToString(txtF.Text)) / Val(ComaToString(txtSeating.Text))
            MinSF1 = Val(ComaToString(txtA.Text)) / Val(ComaToString(txtBreakIn.Text))

            If MinSF1 < MinSF3 Then
                ' Turning the seatig pressure in 1 decimal place
                CS = 0
                intCastValue = Math.Round((MinSeatingPressure + MinBreakInPressure) / 2, CS, MidpointRounding.AwayFromZero)
                While Not (intCastValue > MinSeatingPressure And intCastValue < MinBreakInPressure)
                    CS = CS + 1
                    intCastValue = Math.Round((MinSeatingPressure + MinBreakInPressure) / 2, CS, MidpointRounding.AwayFromZero)
                End While

                ' The seating label shows the computed pressure, while the unseating label shows
                ' the supply pressure as entered.
                LabSeatingPr.Text = "Seating    " & CStr(intCastValue) & "  " & lblSupplyPressUnit.Text
                LabUnSeatingPr.Text = "Unseating    " & CStr(txtSupplyPressure.Text) & "  " & lblSupplyPressUnit.Text

                ' Linking with configurator to show in MAK
                frmConfigurator.txtSeatingPr.Text = CStr(intCastValue)
                frmConfigurator.txtSupplyPressure.Text = CStr(txtSupplyPressure.Text)

                CSStr = ""
                If strPrUnit = "psig" Then                       ' Regional Changes
                    ' Here psig keeps two decimals and bar is converted to psi. The value goes in
                    ' as the last argument, while the supply pressure in psi stays first.
                    CSStr = Convert.ToDouble(intCastValue).ToString("#####.00", CultureInfo.CurrentCulture)
                ElseIf strPrUnit = "bar" Then
                    CSStr = Convert.ToDouble(Val(intCastValue) * Val(14.50377))
                End If
                CalculateHDAtorque(GetSupplyPressurePsi0, ActuatorModule, PressureModule, "SR0", Alpha, CSStr)
                str = "OK"
            Else
                str = "OK"
            End If

        Else
            ' All other valve types only check the entered supply pressure against MOP, with the
            ' same ratio test.
            decMOP1 = Val(ConvertRegionalFormat(txtSupplyPressure.Text)) / MOP
            decMOP1 = decMOP1 * 1.05
            If decMOP1 > 1.05 Then
                gbActTorqueTable.Visible = False
                frmExceedingMOPx.lbSelectedModel.Text = SelectedActuator
                frmExceedingMOPx.RbtnReducePr.Text = "Reduce Supply Pressure to " & Format(MOP, "#.#") & " " & strPrUnit & " (Recommonded)"
                frmExceedingMOPx.ShowDialog()
                gbActTorqueTable.Visible = True
                ' Only this branch writes the MOP back into the supply box when the user picks the
                ' reduce option, before re-sizing.
                If frmExceedingMOPx.RbtnReducePr.Checked Then txtSupplyPressure.Text = ConvertRegionalFormat(Format(MOP, "#.#"))
                ReSizeAct()

                Exit Sub
            End If
            str = "OK"
        End If

        ' Every branch that reaches this point has set str to "OK".
        If str = "OK" Then
            LabSelectedModel.Text = SelectedActuator
            If YokePreference = "Symmetric Only" Then LabSymYokeOnly.Visible = True
            ' A canted result shows the symmetric-yoke-only group with its option cleared, so the
            ' user can choose to size again symmetric only.
            If Yokestyle = "C" Then
                rbtnSymYokeOnly.Checked = False : GbSymYokeOnly.Visible = True
            Else
                rbtnSymYokeOnly.Checked = False : GbSymYokeOnly.Visible = False
            End If
            DisplayGraph()
            ' Double-acting Tri Lok shows both pressure labels; the spring-return branch has
            ' already shown its seating label itself.
            If Trim(cmbVtype.Text) = "Tri Lok" And rbtnDA.Checked Then
                GroupBox6.Visible = True : LabSeatingPr.Visible = True : LabUnSeatingPr.Visible = True
            End If
        Else
            LabSelectedModel.Text = "Exceeding MOP"
            GroupBox6.Visible = False
            LabSeatingPr.Visible = False : LabUnSeatingPr.Visible = False
            ClearValues(grbActuatorTorque, "A")
        End If

        ' Each safety factor is actuator torque divided by valve torque, rounded to two decimals
        ' with ties to even. For example, A 1500 over break-in 1000 gives 1.5. Only break-in is
        ' tested for blank, and a blank divisor elsewhere reads as 0, giving a Double infinity or
        ' NaN rather than an exception.
        If txtBreakIn.Text <> "" Then
            txtASF.Text = Math.Round((Val(ComaToString(txtA.Text)) / Val(ComaToString(txtBreakIn.Text))), 2, MidpointRounding.ToEven).ToString()
            txtBSF.Text = Math.Round((Val(ComaToString(txtB.Text)) / Val(ComaToString(txtRun1.Text))), 2, MidpointRounding.ToEven).ToString()
            txtCSF.Text = Math.Round((Val(ComaToString(txtC.Text)) / Val(ComaToString(txtEnd.Text))), 2, MidpointRounding.ToEven).ToString()
            txtDSF.Text = Math.Round((Val(ComaToString(txtD.Text)) / Val(ComaToString(txtBreakOut.Text))), 2, MidpointRounding.ToEven).ToString()
            txtESF.Text = Math.Round((Val(ComaToString(txtE.Text)) / Val(ComaToString(txtRun2.Text))), 2, MidpointRounding.ToEven).ToString()
            txtFSF.Text = Math.Round((Val(ComaToString(txtF.Text)) / Val(ComaToString(txtSeating.Text))), 2, MidpointRounding.ToEven).ToString()
        End If

        ' In "3 Values" mode G takes whichever of the two running torques B and E is smaller,
        ' along with its unit and factor. In "6 Values" mode it always takes B.
        If cmbValveDisplay.Text = "3 Values" Then
            If (Val(ComaToString(txtB.Text.Trim))) > Val(ComaToString(txtE.Text.Trim)) Then
                txtG.Text = txtE.Text
                TUnitG.Text = TUnitE.Text
                txtGSF.Text = txtESF.Text
            Else
                txtG.Text = txtB.Text
                TUnitG.Text = TUnitB.Text
                txtGSF.Text = txtBSF.Text
            End If
        Else
            txtG.Text = txtB.Text
            TUnitG.Text = TUnitB.Text
            txtGSF.Text = txtBSF.Text
        End If

        ' Takes the largest of the six actuator torques, starting from 0 so that blank boxes
        ' cannot push the maximum below zero.
        Dim temp As Double = 0
        temp = Math.Max(temp, Val(ComaToString(txtA.Text)))
        temp = Math.Max(temp, Val(ComaToString(txtB.Text)))
        temp = Math.Max(temp, Val(ComaToString(txtC.Text)))
        temp = Math.Max(temp, Val(ComaToString(txtD.Text)))
        temp = Math.Max(temp, Val(ComaToString(txtE.Text)))
        temp = Math.Max(temp, Val(ComaToString(txtF.Text)))
        ' A blank MAST reads as 0, so the check falls through to the message that says sizing was
        ' done without it.
        If Val(ComaToString(txtM.Text)) > temp Then
            ' result ok
        Else
            If txtM.Text = "" Then
                MsgBox("Actuator Sizing done without MAST Value.")
            Else
                MsgBox("WARNING : Actuator Torque is higher than MAST", vbExclamation)
            End If
        End If

        ' Runs only after a successful selection; every failure or MOP exit returns before this
        ' point.
        UpdateConfiguratorform()
        Exit Sub

' Reached only through On Error. It shows a fixed message, and none of the labels or values set so
' far are cleared.
Err_Renamed:
        MessageBox.Show("Error : SelectAct_withYokePrefErr", "Error_Message")

    End Sub

End Class
