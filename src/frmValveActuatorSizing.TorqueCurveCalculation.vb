' Builds a torque-versus-angle curve for a yoke actuator at 19 angles, from 0 to 90 degrees in
' 5-degree steps, and shows it on the form. Spring loads and piston geometry come from two
' database lookups keyed by actuator model, spring can and pressure module. Per-angle efficiency
' tables, chosen by model, then scale each torque. Radio buttons select spring-return or
' double-acting, single or dual cylinder, and rotation direction; they decide both the force
' formula and which results go into which boxes. Results are also written into shared fields such
' as the graph arrays, the minima and TxtMessage, so after the call those fields hold the last
' calculation.
Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Parameters are untyped, so they arrive as Object and every arithmetic use is late bound.
    ''' Pressures are read with Val, so non-numeric text becomes 0. Alpha is the yoke offset angle
    ''' in degrees: 0 gives a symmetric yoke and any other value a canted one.
    ''' </summary>
    Sub CalculateHDAtorque( _
    ByVal txtSupplyPressurepsi, _
    ByVal ScotchYokeModel, _
    ByVal PressureModule, _
    ByVal SpringCan, _
    ByVal Alpha, _
    ByVal txtSupplyPressure2psi _
    )
        ' Any run-time error below, such as a failed query or a bad array index, jumps to Err_ and
        ' shows one generic message. Boxes already filled keep their new text and later boxes keep
        ' their old text.
        On Error GoTo Err_

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '   Define Variables               
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Dim Piston1Dia
        Dim RodDia
        Dim i
        Dim SpringFo
        Dim SpringFc
        Dim Mom
        Dim MomentArm
        Dim EActPM As System.Data.DataSet
        Dim ESpring As System.Data.DataSet
        Dim Efficiency2 As Double
        Dim SpringPre
        Dim SpringPreOpen As Double
        Dim dbSpringForceFc As Double
        Dim SpringTotalTorq
        Dim PneumaticTotalTorq
        Dim PneumaticTotalTorq2
        Dim thet
        Dim iMom
        Dim PrUnitRate As Double
        Dim SpringDataNum As Integer
        Dim SpringPMNo As Integer
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '    value for YOKE length changing
        Dim LengthA
        Dim LengthB
        Dim SpringSet  'Spring angle by compress
        Dim PneumaticTorq
        Dim SpringTorq
        Dim SpringTorq2
        Dim PneumaticTorqArray
        Dim SpringTorqArray
        Dim PneumaticTorq2Array
        Dim GearRatio As Double
        Dim GearEff
        Dim SpringEff

        ' Yokestyle is a shared field: an Alpha of exactly 0 selects "S" and anything else selects
        ' "C". The same field picks the suffix added to the message below.
        Yokestyle = IIf(Alpha = 0, "S", "C")

        ' Appends one model code to TxtMessage: model, then two-digit pressure module, then the
        ' spring can or DA/DD, with -C for a canted yoke. The "0#" format pads, so a module of "5"
        ' is written "05". If no radio combination matches, nothing is appended.
        If rbtnSR.Checked = True Then
            If Yokestyle = "C" Then
                TxtMessage = TxtMessage & " " & "C-Yoke = " & ScotchYokeModel & "-" & Format(Val(PressureModule), "0#") & "-" & SpringCan & "-" & "C" & "   "
            ElseIf Yokestyle = "S" Then
                TxtMessage = TxtMessage & " " & "S-Yoke = " & ScotchYokeModel & "-" & Format(Val(PressureModule), "0#") & "-" & SpringCan & "     "
            End If
        ElseIf rbtnDA.Checked = True And rbtnSingleCyl.Checked = True Then
            If Yokestyle = "C" Then
                TxtMessage = TxtMessage & " " & "C-Yoke = " & ScotchYokeModel & "-" & Format(Val(PressureModule), "0#") & "-" & "DA" & "-" & "C" & "    "
            ElseIf Yokestyle = "S" Then
                TxtMessage = TxtMessage & " " & "S-Yoke = " & ScotchYokeModel & "-" & Format(Val(PressureModule), "0#") & "-" & "DA" & "     "
            End If
        ElseIf rbtnDA.Checked = True And rbtnDualCyl.Checked = True Then
            If Yokestyle = "C" Then
                TxtMessage = TxtMessage & " " & "C-Yoke = " & ScotchYokeModel & "-" & Format(Val(PressureModule), "0#") & "-" & "DD" & "-" & "C" & "   "
            ElseIf Yokestyle = "S" Then
                TxtMessage = TxtMessage & " " & "S-Yoke = " & ScotchYokeModel & "-" & Format(Val(PressureModule), "0#") & "-" & "DD" & "     "
            End If
        End If
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '              Calculation of Acutal Force                       
        '   One Actuator Force at Closed position                
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        Dim intSupplyPressurepsi
        Dim MPRSpsi

        intSupplyPressurepsi = Val(txtSupplyPressurepsi)
        ' A blank second-pressure value makes the second curve use the same pressure as the first.
        If txtSupplyPressure2psi = "" Then
            MPRSpsi = intSupplyPressurepsi
        Else
            MPRSpsi = Val(txtSupplyPressure2psi)
        End If

        ' PrUnitRate multiplies every torque at the end; psig leaves values unchanged and bar
        ' applies the fixed factor. Any other unit only shows a message and leaves PrUnitRate at
        ' its Double default of 0, so every torque in the curve comes out 0.
        Select Case strPrUnit
            Case "psig"
                PrUnitRate = 1
            Case "bar"
                PrUnitRate = 0.1129848
            Case Else
                MessageBox.Show("Error : Invalid (strPrUnit) in Sub : CalculateHDAtorque")
        End Select


        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '             SpringSet data from database (If not data = 0)
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        If SpringCan <> "SR0" Then
            ESpring = FillData("select ActSize,SpringCan,LoadFi,LoadFc from ActSpringdata where ActModel = '" & Replace(ScotchYokeModel, "'", "''") & "' And SpringCan = '" & Replace(SpringCan, "'", "''") & "'", conValve)
            SpringDataNum = ESpring.Tables(0).Rows.Count
            ' Exactly one matching row is required; with zero or several rows only a message is
            ' shown and the spring loads are not read from the table.
            If ESpring.Tables(0).Rows.Count = 1 Then
                ' ACTSIZE is a shared field and is written again by the pressure module lookup
                ' below, so that lookup's value wins when both return a row. SpringCan is replaced
                ' by the value stored in the table.
                ACTSIZE = ESpring.Tables(0).Rows(SpringDataNum - 1).Item(0).ToString
                SpringCan = ESpring.Tables(0).Rows(SpringDataNum - 1).Item(1).ToString
                SpringPre = Val(ESpring.Tables(0).Rows(SpringDataNum - 1).Item(2).ToString)
                ' The first load is the spring force fully open (Fo) and the second the force
                ' fully closed (Fc); the loop interpolates between them.
                SpringFo = SpringPre
                SpringFc = Val(ESpring.Tables(0).Rows(SpringDataNum - 1).Item(3).ToString)
            Else
                MessageBox.Show("Number of Spring Module Record (but to be 1) = " & SpringDataNum)
            End If
            SpringPreOpen = CDbl(SpringFo)
            dbSpringForceFc = CDbl(SpringFc)
        End If
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '  Cylinder Inner DIA data from database 
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        EActPM = FillData("select ActSize,Piston1Dia,RodDia,MomentArm from ActPrModData where ActModel= '" & Replace(ScotchYokeModel, "'", "''") & "' And PM = '" & Replace(PressureModule, "'", "''") & "'", conValve)
        SpringPMNo = EActPM.Tables(0).Rows.Count
        If EActPM.Tables(0).Rows.Count = 1 Then
            ACTSIZE = EActPM.Tables(0).Rows(SpringPMNo - 1).Item(0).ToString
            Piston1Dia = Val(EActPM.Tables(0).Rows(SpringPMNo - 1).Item(1).ToString)
            RodDia = Val(EActPM.Tables(0).Rows(SpringPMNo - 1).Item(2).ToString)
            MomentArm = Val(EActPM.Tables(0).Rows(SpringPMNo - 1).Item(3).ToString)
        Else
            MessageBox.Show("Number of Pressure Module Record (but to be 1) = " & SpringPMNo)
        End If

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '    DATA selection from Array     
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        i = 1        '   Calculate 19 data list  represent  0 ,10,15,...... by 5 Degree
        ' *************************************************************************************************  
        ' ***************************  HDA  ***************************************************************
        ' *************************************************************************************************
        If SpringCan <> "SR0" Then ' Spring Return Type


            ' Efficiency tables have 20 entries to match the arrays: entry 0 is a placeholder and
            ' entry k belongs to angle 5*(k-1). So entry 1 (0.85 here) applies at 0 degrees and
            ' entry 10 at 45. A model not listed leaves GearEff without a table.
            If ScotchYokeModel = "S981" Then
                GearEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S982" Then
                GearEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S983" Then
                GearEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S984" Then
                GearEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S985" Then
                GearEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S986" Then
                GearEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S987" Then
                GearEff = {0, 0.8, 0.82, 0.84, 0.86, 0.87, 0.88, 0.91, 0.92, 0.93, 0.93, 0.93, 0.91, 0.89, 0.87, 0.86, 0.85, 0.84, 0.83, 0.83}
            ElseIf ScotchYokeModel = "S988" Then
                GearEff = {0, 0.8, 0.82, 0.84, 0.86, 0.87, 0.88, 0.91, 0.92, 0.93, 0.93, 0.93, 0.91, 0.89, 0.87, 0.86, 0.85, 0.84, 0.83, 0.83}
            ElseIf ScotchYokeModel = "S989" Then
                GearEff = {0, 0.8, 0.82, 0.84, 0.86, 0.87, 0.88, 0.91, 0.92, 0.93, 0.93, 0.93, 0.91, 0.89, 0.87, 0.86, 0.85, 0.84, 0.83, 0.83}
            End If

            ' SpringEff scales spring torque separately from gear efficiency. For the last three
            ' models the spring table drops to 0.88 at entry 15, where the others have 0.9.
            If ScotchYokeModel = "S981" Then
                SpringEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S982" Then
                SpringEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S983" Then
                SpringEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S984" Then
                SpringEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S985" Then
                SpringEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S986" Then
                SpringEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S987" Then
                SpringEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.88, 0.86, 0.85, 0.84, 0.83}
            ElseIf ScotchYokeModel = "S988" Then
                SpringEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.88, 0.86, 0.85, 0.84, 0.83}
            ElseIf ScotchYokeModel = "S989" Then
                SpringEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.88, 0.86, 0.85, 0.84, 0.83}
            End If
        Else
            ' Without a spring only GearEff is chosen; the loop uses an efficiency of 1 in place
            ' of SpringEff. Here the last three models start at 0.83 rather than the 0.8 used with
            ' a spring.
            If ScotchYokeModel = "S981" Then
                GearEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S982" Then
                GearEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S983" Then
                GearEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S984" Then
                GearEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S985" Then
                GearEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S986" Then
                GearEff = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S987" Then
                GearEff = {0, 0.83, 0.82, 0.84, 0.86, 0.87, 0.88, 0.91, 0.92, 0.93, 0.93, 0.93, 0.91, 0.89, 0.87, 0.86, 0.85, 0.84, 0.83, 0.83}
            ElseIf ScotchYokeModel = "S988" Then
                GearEff = {0, 0.83, 0.82, 0.84, 0.86, 0.87, 0.88, 0.91, 0.92, 0.93, 0.93, 0.93, 0.91, 0.89, 0.87, 0.86, 0.85, 0.84, 0.83, 0.83}
            ElseIf ScotchYokeModel = "S989" Then
                GearEff = {0, 0.83, 0.82, 0.84, 0.86, 0.87, 0.88, 0.91, 0.92, 0.93, 0.93, 0.93, 0.91, 0.89, 0.87, 0.86, 0.85, 0.84, 0.83, 0.83}
            End If
        End If

        ' The initial contents 0 to 19 are placeholders; the loop overwrites slots 1 to 19 and
        ' slot 0 keeps 0.
        SpringTorqArray = New Double() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19}
        PneumaticTorqArray = New Double() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19}
        PneumaticTorq2Array = New Double() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19}

        PneuMin = 90000000000   '  VAl( Minimum Pneumatic Torque for Full Array )
        SpringMin = 90000000000      '  Minimum Spring Torque considering Spring Efficiency Change 
        PneuMin2 = 90000000000  '  VAl( Minimum Pneumatic Torque for Full Array )

        ' Stepping from 0 to 90 by 5 runs 19 passes, matching i from 1 to 19. Changing the step or
        ' range must keep i inside the 20-slot arrays and the graph arrays, which are indexed 0 to
        ' 18.
        For thet = 0 To 90 Step 5   '  at angle 45 Minus 
            ' Mom is the rod cross-section area and iMom the piston area, each pi*d^2/4; a bore of
            ' 10 gives an iMom of about 78.54. Both are the same on every pass.
            Mom = (PI * RodDia ^ 2) / 4
            iMom = (PI * Piston1Dia ^ 2) / 4
            GearRatio = GearEff(i)

            If SpringCan = "SR0" Then
                Efficiency2 = 1
            Else
                Efficiency2 = SpringEff(i)
            End If
            ' Each efficiency should lie between 0.8 and 1; a value outside that range only shows
            ' a warning and the pass continues with it.
            If GearRatio > 1 Or GearRatio < 0.8 _
            Or Efficiency2 > 1 Or Efficiency2 < 0.8 Then
                MessageBox.Show(" Efficiency = " & GearRatio & " , " & Efficiency2 & " , Please Check . . Array in Sub : CalculateHDAtorque ", "Torderex_Message")
            End If

            ' LengthA runs from tan(-45) = -1 at 0 degrees, through 0 at 45, to 1 at 90, and
            ' drives the spring force below.
            LengthA = Math.Tan(((thet - 45) * (PI / 180)))    '  length
            LengthB = Math.Cos(((thet - 45) * (PI / 180)))    '  SpringFo angle with Horizontal  

            ' Pressure times effective area gives a force. Single-cylinder DA uses piston minus
            ' rod area on the driven stroke and the full piston area, at the second pressure, for
            ' the second curve. Dual-cylinder uses two pistons minus one rod for both curves. Both
            ' spring-return directions use piston minus rod and leave SpringTorq2 unset.
            If rbtnSingleCyl.Checked = True And rbtnDA.Checked = True Then
                PneumaticTorq = intSupplyPressurepsi * (iMom - Mom)
                SpringTorq2 = MPRSpsi * iMom
            ElseIf rbtnDualCyl.Checked = True And rbtnDA.Checked = True Then
                PneumaticTorq = intSupplyPressurepsi * (2 * iMom - Mom)
                SpringTorq2 = MPRSpsi * (2 * iMom - Mom)
            ElseIf rbtnCounterClock.Checked = True And rbtnSR.Checked = True Then
                PneumaticTorq = intSupplyPressurepsi * (iMom - Mom)
            ElseIf rbtnClock.Checked = True And rbtnSR.Checked = True Then
                PneumaticTorq = intSupplyPressurepsi * (iMom - Mom)
            Else
                MessageBox.Show("ERROR : InValid" & " " & "Actuator Configuration ")
            End If

            ' YokeAngle turns linear force into torque along the stroke. With Alpha 0 it is
            ' 1/cos²(thet-45), which is 2 at 0 and 90 degrees and 1 at 45. A nonzero Alpha makes
            ' the curve unsymmetrical about 45 degrees.
            YokeAngle = Math.Cos((Alpha * (PI / 180))) / Math.Cos(((thet - 45 - Alpha) * (PI / 180))) / Math.Cos(((thet - 45) * (PI / 180)))
            ' Without a spring both curves are pneumatic, the second at MPRSpsi. With a spring the
            ' second curve is not computed.
            If SpringCan = "SR0" Then
                SpringSet = 0
                PneumaticTotalTorq = PneumaticTorq * Val(MomentArm) * YokeAngle * GearRatio * PrUnitRate
                PneumaticTotalTorq2 = SpringTorq2 * Val(MomentArm) * YokeAngle * GearRatio * PrUnitRate
            Else
                ' Spring force changes linearly with LengthA: Fc at 0 degrees (factor 2 on the
                ' half-difference), the midpoint at 45 and Fo at 90. For example, Fo 1000 and Fc
                ' 1600 give 1600, 1300 and 1000. The pneumatic side is reported net of this force,
                ' and the spring side uses the spring efficiency in place of the gear efficiency.
                SpringSet = SpringPreOpen + ((dbSpringForceFc - SpringPreOpen) / 2 * (1 - LengthA))
                SpringTorq = PneumaticTorq - SpringSet
                SpringTotalTorq = SpringSet * Val(MomentArm) * YokeAngle * Efficiency2 * PrUnitRate
                PneumaticTotalTorq = SpringTorq * Val(MomentArm) * YokeAngle * GearRatio * PrUnitRate
            End If
            ' Each minimum is compared with this pass's value, so after the loop it holds the
            ' lowest torque over all 19 angles.
            If PneumaticTotalTorq < PneuMin Then
                PneuMin = PneumaticTotalTorq
            End If
            If SpringTotalTorq < SpringMin Then
                SpringMin = SpringTotalTorq
            End If
            If PneumaticTotalTorq2 < PneuMin2 Then
                PneuMin2 = PneumaticTotalTorq2
            End If

            PneumaticTorqArray(i) = Val(PneumaticTotalTorq)
            SpringTorqArray(i) = Val(SpringTotalTorq)
            PneumaticTorq2Array(i) = Val(PneumaticTotalTorq2)

            ' Graph arrays are zero-based, so angle 0 goes to slot 0 and 90 degrees to slot 18.
            GraphPneumaticTorqueArray(i - 1) = Val(PneumaticTotalTorq)
            GraphSpringTorqueArray(i - 1) = Val(SpringTotalTorq)
            GraphPneumaticTorqueArray2(i - 1) = Val(PneumaticTotalTorq2)


            ' Without a spring the spring column shows the second pneumatic curve, while the graph
            ' spring array above still received SpringTotalTorq.
            If SpringCan = "SR0" Then
                SpringTorqArray(i) = Val(PneumaticTotalTorq2)
            End If

            i = i + 1
        Next
        ' Start and end are read from opposite ends: the first pneumatic curve starts at 90
        ' degrees (slot 19) and ends at 0 (slot 1), while the spring curve and the second
        ' pneumatic curve start at 0 and end at 90.
        PneuStart = PneumaticTorqArray(19)
        PneuEnd = PneumaticTorqArray(1)
        SpringStart = SpringTorqArray(1)
        SpringEnd = SpringTorqArray(19)
        PneuStart2 = PneumaticTorq2Array(1)
        PneuEnd2 = PneumaticTorq2Array(19)

        ' Which curve goes into boxes A to C and which into D to F depends on the configuration.
        ' Clockwise spring-return puts pneumatic first and counterclockwise puts spring first.
        ' Both double-acting cases show the first pneumatic curve, then the second. Any other
        ' combination leaves the boxes unchanged.
        If rbtnClock.Checked = True And rbtnSR.Checked = True Then
            ' Format with "0" rounds to a whole number and writes a value that rounds to 0 as
            ' "0", which Convert.ToDecimal reads back.
            txtA.Text = Format(PneuStart, "0")
            txtA.Text = Convert.ToDecimal(txtA.Text).ToString
            txtB.Text = Format(PneuMin, "0")
            txtB.Text = Convert.ToDecimal(txtB.Text).ToString
            txtC.Text = Format(PneuEnd, "0")
            txtC.Text = Convert.ToDecimal(txtC.Text).ToString
            txtD.Text = Format(SpringStart, "0")
            txtD.Text = Convert.ToDecimal(txtD.Text).ToString
            txtE.Text = Format(SpringMin, "0")
            txtE.Text = Convert.ToDecimal(txtE.Text).ToString
            txtF.Text = Format(SpringEnd, "0")
            txtF.Text = Convert.ToDecimal(txtF.Text).ToString
        ElseIf rbtnCounterClock.Checked = True And rbtnSR.Checked = True Then
            txtA.Text = Format(SpringStart, "0")
            txtA.Text = Convert.ToDecimal(txtA.Text).ToString
            txtB.Text = Format(SpringMin, "0")
            txtB.Text = Convert.ToDecimal(txtB.Text).ToString
            txtC.Text = Format(SpringEnd, "0")
            txtC.Text = Convert.ToDecimal(txtC.Text).ToString
            txtD.Text = Format(PneuStart, "0")
            txtD.Text = Convert.ToDecimal(txtD.Text).ToString
            txtE.Text = Format(PneuMin, "0")
            txtE.Text = Convert.ToDecimal(txtE.Text).ToString
            txtF.Text = Format(PneuEnd, "0")
            txtF.Text = Convert.ToDecimal(txtF.Text).ToString
        ElseIf rbtnSingleCyl.Checked = True And rbtnDA.Checked = True Then
            txtA.Text = Format(PneuStart, "0")
            txtA.Text = Convert.ToDecimal(txtA.Text).ToString
            txtB.Text = Format(PneuMin, "0")
            txtB.Text = Convert.ToDecimal(txtB.Text).ToString
            txtC.Text = Format(PneuEnd, "0")
            txtC.Text = Convert.ToDecimal(txtC.Text).ToString
            txtD.Text = Format(PneuStart2, "0")
            txtD.Text = Convert.ToDecimal(txtD.Text).ToString
            txtE.Text = Format(PneuMin2, "0")
            txtE.Text = Convert.ToDecimal(txtE.Text).ToString
            txtF.Text = Format(PneuEnd2, "0")
            txtF.Text = Convert.ToDecimal(txtF.Text).ToString
        ElseIf rbtnDualCyl.Checked = True And rbtnDA.Checked = True Then
            txtA.Text = Format(PneuStart, "0")
            txtA.Text = Convert.ToDecimal(txtA.Text).ToString
            txtB.Text = Format(PneuMin, "0")
            txtB.Text = Convert.ToDecimal(txtB.Text).ToString
            txtC.Text = Format(PneuEnd, "0")
            txtC.Text = Convert.ToDecimal(txtC.Text).ToString
            txtD.Text = Format(PneuStart2, "0")
            txtD.Text = Convert.ToDecimal(txtD.Text).ToString
            txtE.Text = Format(PneuMin2, "0")
            txtE.Text = Convert.ToDecimal(txtE.Text).ToString
            txtF.Text = Format(PneuEnd2, "0")
            txtF.Text = Convert.ToDecimal(txtF.Text).ToString
        End If


        ' Per-angle labels run from 0 degrees in PT1/ST1 to 90 in PT19/ST19. The "#" format rounds
        ' to a whole number and, unlike the summary boxes, shows nothing for a value that rounds
        ' to 0.
        PT1.Text = Format(PneumaticTorqArray(1), "#")
        ST1.Text = Format(SpringTorqArray(1), "#")
        PT2.Text = Format(PneumaticTorqArray(2), "#")
        ST2.Text = Format(SpringTorqArray(2), "#")
        PT3.Text = Format(PneumaticTorqArray(3), "#")
        ST3.Text = Format(SpringTorqArray(3), "#")
        PT4.Text = Format(PneumaticTorqArray(4), "#")
        ST4.Text = Format(SpringTorqArray(4), "#")
        PT5.Text = Format(PneumaticTorqArray(5), "#")
        ST5.Text = Format(SpringTorqArray(5), "#")
        PT6.Text = Format(PneumaticTorqArray(6), "#")
        ST6.Text = Format(SpringTorqArray(6), "#")
        PT7.Text = Format(PneumaticTorqArray(7), "#")
        ST7.Text = Format(SpringTorqArray(7), "#")
        PT8.Text = Format(PneumaticTorqArray(8), "#")
        ST8.Text = Format(SpringTorqArray(8), "#")
        PT9.Text = Format(PneumaticTorqArray(9), "#")
        ST9.Text = Format(SpringTorqArray(9), "#")
        PT10.Text = Format(PneumaticTorqArray(10), "#")
        ST10.Text = Format(SpringTorqArray(10), "#")
        PT11.Text = Format(PneumaticTorqArray(11), "#")
        ST11.Text = Format(SpringTorqArray(11), "#")
        PT12.Text = Format(PneumaticTorqArray(12), "#")
        ST12.Text = Format(SpringTorqArray(12), "#")
        PT13.Text = Format(PneumaticTorqArray(13), "#")
        ST13.Text = Format(SpringTorqArray(13), "#")
        PT14.Text = Format(PneumaticTorqArray(14), "#")
        ST14.Text = Format(SpringTorqArray(14), "#")
        PT15.Text = Format(PneumaticTorqArray(15), "#")
        ST15.Text = Format(SpringTorqArray(15), "#")
        PT16.Text = Format(PneumaticTorqArray(16), "#")
        ST16.Text = Format(SpringTorqArray(16), "#")
        PT17.Text = Format(PneumaticTorqArray(17), "#")
        ST17.Text = Format(SpringTorqArray(17), "#")
        PT18.Text = Format(PneumaticTorqArray(18), "#")
        ST18.Text = Format(SpringTorqArray(18), "#")
        PT19.Text = Format(PneumaticTorqArray(19), "#")
        ST19.Text = Format(SpringTorqArray(19), "#")
' Normal completion falls through to Exit_, so the error handler below is not run.
Exit_:
        Exit Sub


Err_:
        ' The message names only this sub. Shared fields and boxes written before the error keep
        ' their new values.
        MessageBox.Show("Error : CalculateHDAtorque", "Torderex_Message")
    End Sub
End Class
