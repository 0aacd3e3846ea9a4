' Computes the supply pressure an actuator needs to deliver a given torque at a given stroke
' angle, and stores it in the form's ReqPressure field. The routine first looks up spring loads
' and piston, rod and moment-arm sizes from the valve database. It then picks an efficiency for
' the angle from per-model tables and turns torque into force through the yoke geometry. Finally
' it adds the spring force and divides by the piston area chosen by the form's radio buttons. It
' reads and writes shared form state (strPrUnit, Yokestyle, ACTSIZE, YokeAngle, ReqPressure), so
' strPrUnit and the configuration buttons must be set before the call.
Imports System.Math
Imports System.Data.SqlClient
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Public Class frmValveActuatorSizing
    Inherits Form


    ''' <summary>
    ''' AngleDegree is expected in 5-degree steps from 0 to 90, because it becomes an index into
    ''' 20-entry tables. Alpha sets the yoke style and also skews the geometry factor.
    ''' </summary>
    Public Sub CalculateReqPressure(ByVal ScotchYokeModel, ByVal PressureModule, ByVal SpringCan, ByVal Alpha, ByVal Torque, ByVal AngleDegree)

        On Error GoTo errHand

        Dim Ieff, ieff_Spr As Double
        Dim PM_Piston, PM_RodDia, PM_MomentArm
        Dim SR_MinSPR, SR_MaxSPR
        Dim SR_MinSS, SR_MaxSS
        Dim IReqPr As Double
        Dim strPrConstant As Double

        If Alpha = 0 Then
            Yokestyle = "S"
        Else
            Yokestyle = "C"
        End If

        ' The conversion to Integer rounds, so 45 gives 45/5 + 1 = 10, 0 gives 1 and 90 gives 19,
        ' the last entry. Entry 0 of each table is never reached by a non-negative angle.
        Dim nIndex As Integer = AngleDegree / 5 + 1

        If strPrUnit = "psig" Then
            strPrConstant = 1
        ElseIf strPrUnit = "bar" Then
            ' This factor scales Torque before the force is worked out. An unrecognized unit only
            ' shows a message, and the calculation carries on with the factor left at 0.
            strPrConstant = 8.85075
        Else
            MessageBox.Show("Error : Invalid (strPrUnit) in Sub : CalculateMOP")
        End If

        Dim DA_Torque, SR_Torque
        Dim nCount As Integer

        If SpringCan <> "SR0" Then
            ' Quotes in the model and spring-can codes are doubled before they go into the SQL
            ' text, and & "" turns a Nothing argument into an empty string.
            Dim DT = FillData("select ActSize,SpringCan,LoadFi,LoadFc from ActSpringdata where ActModel = '" & Replace(ScotchYokeModel & "", "'", "''") & "' And SpringCan = '" & Replace(SpringCan & "", "'", "''") & "'", conValve)
            nCount = DT.Tables(0).Rows.Count

            ' Any count other than exactly one shows a message and leaves the sub, with ReqPressure
            ' unchanged.
            If DT.Tables(0).Rows.Count = 1 Then
                ' The ACTSIZE set here is overwritten by the pressure-module query below.
                ' SpringCan takes the stored code, which the later SR0 tests compare against.
                ACTSIZE = DT.Tables(0).Rows(nCount - 1).Item(0).ToString
                SpringCan = DT.Tables(0).Rows(nCount - 1).Item(1).ToString
                SR_MaxSPR = Val(DT.Tables(0).Rows(nCount - 1).Item(2).ToString)
                SR_MinSPR = Val(DT.Tables(0).Rows(nCount - 1).Item(3).ToString)
            Else
                MessageBox.Show("Number of Spring Module Record (but to be 1) = " & nCount)
                Exit Sub
            End If

            ' LoadFi goes to ieff_Spr and LoadFc to Ieff. These are the two ends of the
            ' spring-force interpolation further down.
            ieff_Spr = SR_MaxSPR
            Ieff = SR_MinSPR

        End If

        ' This query runs on every call, with or without a spring, and likewise needs exactly one
        ' matching row.
        Dim DT_2 = FillData("select ActSize,Piston1Dia,RodDia,MomentArm from ActPrModData where ActModel= '" & Replace(ScotchYokeModel & "", "'", "''") & "' And PM = '" & Replace(PressureModule & "", "'", "''") & "'", conValve)
        nCount = DT_2.Tables(0).Rows.Count

        If DT_2.Tables(0).Rows.Count = 1 Then
            ACTSIZE = DT_2.Tables(0).Rows(nCount - 1).Item(0).ToString
            PM_Piston = Val(DT_2.Tables(0).Rows(nCount - 1).Item(1).ToString)
            PM_RodDia = Val(DT_2.Tables(0).Rows(nCount - 1).Item(2).ToString)
            PM_MomentArm = Val(DT_2.Tables(0).Rows(nCount - 1).Item(3).ToString)
        Else
            MessageBox.Show("Number of Pressure Module Record (but to be 1) = " & nCount)
            Exit Sub
        End If

        Dim Angle

        ' Each table holds 20 efficiencies indexed by nIndex. Without a spring only SR_MinSS is
        ' filled, which is enough because Eff_Spr is then fixed at 1 and SR_MaxSS is never read.
        If SpringCan <> "SR0" Then
            If ScotchYokeModel = "S981" Then
                SR_MinSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S982" Then
                SR_MinSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S983" Then
                SR_MinSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S984" Then
                SR_MinSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S985" Then
                SR_MinSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S986" Then
                SR_MinSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S987" Then
                SR_MinSS = {0, 0.8, 0.82, 0.84, 0.86, 0.87, 0.88, 0.91, 0.92, 0.93, 0.93, 0.93, 0.91, 0.89, 0.87, 0.86, 0.85, 0.84, 0.83, 0.83}
            ElseIf ScotchYokeModel = "S988" Then
                SR_MinSS = {0, 0.8, 0.82, 0.84, 0.86, 0.87, 0.88, 0.91, 0.92, 0.93, 0.93, 0.93, 0.91, 0.89, 0.87, 0.86, 0.85, 0.84, 0.83, 0.83}
            ElseIf ScotchYokeModel = "S989" Then
                SR_MinSS = {0, 0.8, 0.82, 0.84, 0.86, 0.87, 0.88, 0.91, 0.92, 0.93, 0.93, 0.93, 0.91, 0.89, 0.87, 0.86, 0.85, 0.84, 0.83, 0.83}
            End If

            If ScotchYokeModel = "S981" Then
                SR_MaxSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S982" Then
                SR_MaxSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S983" Then
                SR_MaxSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S984" Then
                SR_MaxSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S985" Then
                SR_MaxSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S986" Then
                SR_MaxSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S987" Then
                SR_MaxSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.88, 0.86, 0.85, 0.84, 0.83}
            ElseIf ScotchYokeModel = "S988" Then
                SR_MaxSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.88, 0.86, 0.85, 0.84, 0.83}
            ElseIf ScotchYokeModel = "S989" Then
                SR_MaxSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.88, 0.86, 0.85, 0.84, 0.83}
            End If
        Else
            If ScotchYokeModel = "S981" Then
                SR_MinSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S982" Then
                SR_MinSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S983" Then
                SR_MinSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S984" Then
                SR_MinSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S985" Then
                SR_MinSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S986" Then
                SR_MinSS = {0, 0.85, 0.85, 0.87, 0.89, 0.9, 0.91, 0.93, 0.94, 0.95, 0.95, 0.95, 0.94, 0.93, 0.91, 0.9, 0.89, 0.87, 0.85, 0.85}
            ElseIf ScotchYokeModel = "S987" Then
                SR_MinSS = {0, 0.83, 0.82, 0.84, 0.86, 0.87, 0.88, 0.91, 0.92, 0.93, 0.93, 0.93, 0.91, 0.89, 0.87, 0.86, 0.85, 0.84, 0.83, 0.83}
            ElseIf ScotchYokeModel = "S988" Then
                SR_MinSS = {0, 0.83, 0.82, 0.84, 0.86, 0.87, 0.88, 0.91, 0.92, 0.93, 0.93, 0.93, 0.91, 0.89, 0.87, 0.86, 0.85, 0.84, 0.83, 0.83}
            ElseIf ScotchYokeModel = "S989" Then
                SR_MinSS = {0, 0.83, 0.82, 0.84, 0.86, 0.87, 0.88, 0.91, 0.92, 0.93, 0.93, 0.93, 0.91, 0.89, 0.87, 0.86, 0.85, 0.84, 0.83, 0.83}
            End If
        End If

        Angle = New Double() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19}
        Dim AngleRad As Object = New Double() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19}
        Dim Ieff_Torque As Object = New Double() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19}

        ' These hold the piston and rod cross-section areas, pi times d squared over 4. For
        ' example, a piston diameter of 10 gives 78.54.
        DA_Torque = Pi * PM_Piston ^ 2 / 4
        SR_Torque = Pi * PM_RodDia ^ 2 / 4

        Dim Eff1 As Double
        Dim Eff As Double
        Dim Eff_Spr As Double
        ' A model other than those listed leaves the table unset, so this indexing raises an error
        ' and control goes to errHand.
        Eff = SR_MinSS(nIndex)
        If SpringCan = "SR0" Then
            Eff_Spr = 1
        Else
            Eff_Spr = SR_MaxSS(nIndex)
        End If

        ' An out-of-range efficiency only warns; the calculation goes on with that value.
        If Eff > 1 Or Eff < 0.8 Or (Eff_Spr > 1 Or Eff_Spr < 0.8) Then
            MessageBox.Show(" Efficiency = " & Eff & " , " & Eff_Spr & " , Please Check . . Array in Sub : CalculateHDAtorque ", "Jordan_Message")
        End If

        Dim sm As Double
        Dim MOD_Cosinus As Double
        ' Angles are measured from mid-stroke. At 45 degrees sm is 0 and, with Alpha 0, YokeAngle
        ' is 1/cos²(0) = 1. At 0 or 90 degrees sm is -1 or 1 and YokeAngle is 1/cos²(45°) = 2, so
        ' the force needed for the same torque is halved at the stroke ends.
        sm = Tan((AngleDegree - 45) * (Pi / 180))
        MOD_Cosinus = Cos((AngleDegree - 45) * (Pi / 180))
        YokeAngle = Cos(Alpha * (Pi / 180)) / Cos((AngleDegree - 45 - Alpha) * (Pi / 180)) / Cos((AngleDegree - 45) * (Pi / 180))

        Dim EffTorque_spr As Double
        Dim EffTorque As Double
        If SpringCan = "SR0" Then
            EffTorque = Torque * strPrConstant / (Val(PM_MomentArm) * YokeAngle * Eff)
        Else
            ' The spring force is linear in sm. At 0 degrees (sm = -1) it equals Ieff, at 90
            ' degrees (sm = 1) it equals ieff_Spr, and at 45 degrees it is their mean. This force
            ' is added on top of Eff1, the force needed to produce the torque.
            EffTorque_spr = ieff_Spr + (Ieff - ieff_Spr) / 2 * (1 - sm)
            Eff1 = Torque * strPrConstant / (Val(PM_MomentArm) * YokeAngle * Eff)
            EffTorque = Eff1 + EffTorque_spr
        End If

        ' A double-acting single cylinder uses the full piston area, a dual cylinder uses twice
        ' the piston area less one rod area, and spring-return uses piston minus rod area in
        ' either rotation. If no combination matches, IReqPr stays 0 and that 0 is still stored
        ' below.
        If rbtnSingleCyl.Checked = True And rbtnDA.Checked = True Then
            IReqPr = EffTorque / DA_Torque
        ElseIf rbtnDualCyl.Checked = True And rbtnDA.Checked = True Then
            IReqPr = EffTorque / ((2 * DA_Torque) - SR_Torque)
        ElseIf rbtnCounterClock.Checked = True And rbtnSR.Checked = True Then
            IReqPr = EffTorque / (DA_Torque - SR_Torque)
        ElseIf rbtnClock.Checked = True And rbtnSR.Checked = True Then
            IReqPr = EffTorque / (DA_Torque - SR_Torque)
        Else
            MessageBox.Show("ERROR : InValid Actuator Configuration ")
        End If

        If strPrUnit = "psig" Then
            ReqPressure = IReqPr
        ElseIf strPrUnit = "bar" Then
            ' The pressure is worked out in psig, and this converts it to bar with the psi-to-bar
            ' factor.
            IReqPr = IReqPr * 0.06894757
            ReqPressure = IReqPr
        Else
            MessageBox.Show("Error : Invalid (strPrUnit) in Sub : CalculateReqPressure")
        End If

    Exit Sub
' Any error raised above ends here with a generic message, and ReqPressure keeps whatever value it
' had before the call.
errHand: MessageBox.Show("Error : CalculateReqPressure", "Jordan_Message")

    End Sub


End Class
