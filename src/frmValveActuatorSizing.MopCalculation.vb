' Computes the maximum operating pressure of a scotch-yoke actuator and stores it in
' GlobalModule.MOP, in psig or bar according to strPrUnit. It reads spring loads from
' ActSpringdata, except for spring can SR0. It reads piston, rod and moment-arm data from
' ActPrModData and takes stroke and yoke efficiencies from fixed per-model tables. From these it
' derives the cylinder force needed for the rated torque, divides that force by the effective area
' chosen from the form's radio buttons, then rounds and caps the result. It also writes the shared
' Yokestyle, ACTSIZE and YokeAngle values, so anything reading them afterwards sees this run's
' values.
Option Explicit On

Imports System.IO.Ports
Imports System.IO
Imports ActuatorSizing.GlobalModule
Imports ActuatorSizing.DataModule
Imports ActuatorSizing.modPublicConstants

Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

#Region "Calculation Methods"

#Region "Intialization"


    ''' <summary>
    ''' The parameters are untyped, so comparisons and arithmetic on them are late-bound Object
    ''' operations. Alpha is used in degrees, and SpringCan "SR0" selects the path without spring
    ''' forces. Every early exit (a wrong row count or a runtime error) returns without assigning
    ''' GlobalModule.MOP, so callers keep seeing its previous value.
    ''' </summary>
    Sub CalculateMOP(ByVal ScotchYokeModel, ByVal PressureModule, ByVal SpringCan, ByVal Alpha, ByVal ActRatedTorque)
        '----------------------------------------------------------------------------------------------------------------------
        'PURPOSE  : To Calculate MOP of the actuator
        'Inputs   : 1) ScotchYokeModel
        '           2) PressureModule
        '           3) SpringCan
        '           4) Alpha
        '           5) ActRatedTorque
        '-----------------------------------------------------------------------------------------------------------------------
        Dim ActuatorSymbol As Integer
        Dim countActSize As Integer
        Dim FCL As Double
        Dim FCS As Double
        Dim FCS1 As Double
        Dim FCS2 As Double
        Dim P1DIA As Object
        Dim RODDIA As Object
        Dim FCLINNER As Object
        Dim FCSINNER As Object
        Dim MMOP As Double
        ' Holds the MomentArm column from ActPrModData, which divides the torque when the cylinder
        ' force is computed.
        Dim Rny As Object
        Dim etaStroke As Double
        Dim etaYoke As Double
        Dim FPM As DataSet
        Dim FPM1 As DataSet
        Dim Countrec1 As Integer
        Dim arrLOOKUP As Object
        Dim arrstroke As Object
        Dim RodArea As Object
        Dim PistonArea As Object

        Dim Ang_Gamma As Object
        Dim v_As As Double
        Dim prUnitFactor As Double
        ' Any runtime error below jumps to err_CalculateMOP and leaves GlobalModule.MOP unchanged.
        ' Examples are a database failure or indexing arrstroke for a model that has no table.
        On Error GoTo err_CalculateMOP

        ' Yokestyle depends on Alpha alone: zero gives "S", and any other angle gives "C".
        If Alpha = 0 Then
            Yokestyle = "S"
        Else
            Yokestyle = "C"
        End If
        ' With Gamma fixed at 90 degrees, every later Gamma-45 term is 45 degrees. So v_As is tan
        ' 45, which is about 1, and cos 45 is about 0.7071.
        Ang_Gamma = 90 'Default
        ' Only this index of the efficiency tables is read, so only entry 19 of each table affects
        ' the result. Entries 0 to 18 are never used here.
        ActuatorSymbol = 19  'According to Hardware Layout and Configuration  

        ' The factor scales ActRatedTorque in the force formulas. For any other unit a message is
        ' shown but execution continues with prUnitFactor still 0, so the torque term drops out.
        ' The unit check at the end then shows a second message and MOP is not assigned.
        If strPrUnit = "psig" Then
            prUnitFactor = 1.0
        ElseIf strPrUnit = "bar" Then
            ' In bar mode the torque is multiplied by this factor before the forces are computed.
            ' The final pressure is then converted from psig to bar further down.
            prUnitFactor = 8.85075
        Else
            MessageBox.Show("Error : Invalid (strPrUnit) in Sub : CalculateMOP")
        End If

        ' For spring-return models the spring loads are read first. For SR0, FCS and FCL start at
        ' 0, and FCL is later computed from torque alone.
        If SpringCan <> "SR0" Then
            'Get  FCS and FCL from Table actSpringData 
            FPM1 = FillData("select ActSize,SpringCan,LoadFi,LoadFc from ActSpringdata where ActModel = '" & Replace(CStr(ScotchYokeModel), "'", "''") & "' And SpringCan = '" & Replace(CStr(SpringCan), "'", "''") & "'", conValve)
            ' Exactly one row is required. On zero or several rows a message is shown and the
            ' sub exits without assigning GlobalModule.MOP.
            Countrec1 = FPM1.Tables(0).Rows.Count
            If FPM1.Tables(0).Rows.Count = 1 Then
                ' The pressure-module query below overwrites ACTSIZE, so the value left for other
                ' code comes from ActPrModData.
                ACTSIZE = FPM1.Tables(0).Rows(Countrec1 - 1).Item(0).ToString
                ' SpringCan is reassigned from the row, which matched it in the WHERE clause, so
                ' later "SR0" tests see the same code.
                SpringCan = FPM1.Tables(0).Rows(Countrec1 - 1).Item(1).ToString
                ' Val parses the leading numeric part of the text and returns 0 when there is
                ' none, so a blank load column yields a zero spring force rather than an error.
                FCSINNER = Val(FPM1.Tables(0).Rows(Countrec1 - 1).Item(2).ToString)
                FCLINNER = Val(FPM1.Tables(0).Rows(Countrec1 - 1).Item(3).ToString)
            Else
                MessageBox.Show("Number of Spring Module Record (but to be 1) = " & Countrec1)
                Exit Sub
            End If
            ' FCS comes from the LoadFi column and FCL from the LoadFc column. FCL is later
            ' replaced by the required cylinder force.
            FCS = FCSINNER
            FCL = FCLINNER
        End If

        'Get Piston Diameter and Rod Diameter from Table : ActprModData
        FPM = FillData("select ActSize,Piston1Dia,RodDia,MomentArm from ActPrModData where ActModel= '" & Replace(CStr(ScotchYokeModel), "'", "''") & "' And PM = '" & Replace(CStr(PressureModule), "'", "''") & "'", conValve)
        ' Quotes are doubled in the model and module codes so they stay inside the SQL string
        ' literals. Exactly one row is required; on any other count a message is shown and the sub
        ' exits without assigning GlobalModule.MOP.
        countActSize = FPM.Tables(0).Rows.Count
        If FPM.Tables(0).Rows.Count = 1 Then
            ' The Item indexes follow the SELECT column order: ActSize, Piston1Dia, RodDia,
            ' MomentArm.
            ACTSIZE = FPM.Tables(0).Rows(countActSize - 1).Item(0).ToString
            P1DIA = Val(FPM.Tables(0).Rows(countActSize - 1).Item(1).ToString)
            RODDIA = Val(FPM.Tables(0).Rows(countActSize - 1).Item(2).ToString)
            'momentArm
            Rny = Val(FPM.Tables(0).Rows(countActSize - 1).Item(3).ToString)
        Else
            MessageBox.Show("Number of Pressure Module Record (but to be 1) = " & countActSize)
            Exit Sub
        End If

        '## Please refer the details in Revised SizingMS 11 Feb 07, PART A  
        'Determine the stroke efficiency etaStroke and the yoke efficiency etaYoke 
        'Read values from the efficiency file of torque,Enter  the table value of efficiency,input values of stroke 


        If SpringCan <> "SR0" Then
            ' Each branch builds a Double array with slots 0 to 19 holding one model's stroke
            ' efficiencies. A model code not listed leaves arrstroke as Nothing, so the read at
            ' index ActuatorSymbol raises an error and control goes to err_CalculateMOP.
            If ScotchYokeModel = "S981" Then
                arrstroke = New Double(19) {}
                arrstroke(1) = 0.85
                arrstroke(2) = 0.85
                arrstroke(3) = 0.87
                arrstroke(4) = 0.89
                arrstroke(5) = 0.9
                arrstroke(6) = 0.91
                arrstroke(7) = 0.93
                arrstroke(8) = 0.94
                arrstroke(9) = 0.95
                arrstroke(10) = 0.95
                arrstroke(11) = 0.95
                arrstroke(12) = 0.94
                arrstroke(13) = 0.93
                arrstroke(14) = 0.91
                arrstroke(15) = 0.9
                arrstroke(16) = 0.89
                arrstroke(17) = 0.87
                arrstroke(18) = 0.85
                arrstroke(19) = 0.85
            ElseIf ScotchYokeModel = "S982" Then
                arrstroke = New Double(19) {}
                arrstroke(1) = 0.85
                arrstroke(2) = 0.85
                arrstroke(3) = 0.87
                arrstroke(4) = 0.89
                arrstroke(5) = 0.9
                arrstroke(6) = 0.91
                arrstroke(7) = 0.93
                arrstroke(8) = 0.94
                arrstroke(9) = 0.95
                arrstroke(10) = 0.95
                arrstroke(11) = 0.95
                arrstroke(12) = 0.94
                arrstroke(13) = 0.93
                arrstroke(14) = 0.91
                arrstroke(15) = 0.9
                arrstroke(16) = 0.89
                arrstroke(17) = 0.87
                arrstroke(18) = 0.85
                arrstroke(19) = 0.85
            ElseIf ScotchYokeModel = "S983" Then
                arrstroke = New Double(19) {}
                arrstroke(1) = 0.85
                arrstroke(2) = 0.85
                arrstroke(3) = 0.87
                arrstroke(4) = 0.89
                arrstroke(5) = 0.9
                arrstroke(6) = 0.91
                arrstroke(7) = 0.93
                arrstroke(8) = 0.94
                arrstroke(9) = 0.95
                arrstroke(10) = 0.95
                arrstroke(11) = 0.95
                arrstroke(12) = 0.94
                arrstroke(13) = 0.93
                arrstroke(14) = 0.91
                arrstroke(15) = 0.9
                arrstroke(16) = 0.89
                arrstroke(17) = 0.87
                arrstroke(18) = 0.85
                arrstroke(19) = 0.85
            ElseIf ScotchYokeModel = "S984" Then
                arrstroke = New Double(19) {}
                arrstroke(1) = 0.85
                arrstroke(2) = 0.85
                arrstroke(3) = 0.87
                arrstroke(4) = 0.89
                arrstroke(5) = 0.9
                arrstroke(6) = 0.91
                arrstroke(7) = 0.93
                arrstroke(8) = 0.94
                arrstroke(9) = 0.95
                arrstroke(10) = 0.95
                arrstroke(11) = 0.95
                arrstroke(12) = 0.94
                arrstroke(13) = 0.93
                arrstroke(14) = 0.91
                arrstroke(15) = 0.9
                arrstroke(16) = 0.89
                arrstroke(17) = 0.87
                arrstroke(18) = 0.85
                arrstroke(19) = 0.85
            ElseIf ScotchYokeModel = "S985" Then
                arrstroke = New Double(19) {}
                arrstroke(1) = 0.85
                arrstroke(2) = 0.85
                arrstroke(3) = 0.87
                arrstroke(4) = 0.89
                arrstroke(5) = 0.9
                arrstroke(6) = 0.91
                arrstroke(7) = 0.93
                arrstroke(8) = 0.94
                arrstroke(9) = 0.95
                arrstroke(10) = 0.95
                arrstroke(11) = 0.95
                arrstroke(12) = 0.94
                arrstroke(13) = 0.93
                arrstroke(14) = 0.91
                arrstroke(15) = 0.9
                arrstroke(16) = 0.89
                arrstroke(17) = 0.87
                arrstroke(18) = 0.85
                arrstroke(19) = 0.85
            ElseIf ScotchYokeModel = "S986" Then
                arrstroke = New Double(19) {}
                arrstroke(1) = 0.85
                arrstroke(2) = 0.85
                arrstroke(3) = 0.87
                arrstroke(4) = 0.89
                arrstroke(5) = 0.9
                arrstroke(6) = 0.91
                arrstroke(7) = 0.93
                arrstroke(8) = 0.94
                arrstroke(9) = 0.95
                arrstroke(10) = 0.95
                arrstroke(11) = 0.95
                arrstroke(12) = 0.94
                arrstroke(13) = 0.93
                arrstroke(14) = 0.91
                arrstroke(15) = 0.9
                arrstroke(16) = 0.89
                arrstroke(17) = 0.87
                arrstroke(18) = 0.85
                arrstroke(19) = 0.85
            ElseIf ScotchYokeModel = "S987" Then
                arrstroke = New Double(19) {}
                arrstroke(1) = 0.8
                arrstroke(2) = 0.82
                arrstroke(3) = 0.84
                arrstroke(4) = 0.86
                arrstroke(5) = 0.87
                arrstroke(6) = 0.88
                arrstroke(7) = 0.91
                arrstroke(8) = 0.92
                arrstroke(9) = 0.93
                arrstroke(10) = 0.93
                arrstroke(11) = 0.93
                arrstroke(12) = 0.91
                arrstroke(13) = 0.89
                arrstroke(14) = 0.87
                arrstroke(15) = 0.86
                arrstroke(16) = 0.85
                arrstroke(17) = 0.84
                arrstroke(18) = 0.83
                arrstroke(19) = 0.83
            ElseIf ScotchYokeModel = "S988" Then
                arrstroke = New Double(19) {}
                arrstroke(1) = 0.8
                arrstroke(2) = 0.82
                arrstroke(3) = 0.84
                arrstroke(4) = 0.86
                arrstroke(5) = 0.87
                arrstroke(6) = 0.88
                arrstroke(7) = 0.91
                arrstroke(8) = 0.92
                arrstroke(9) = 0.93
                arrstroke(10) = 0.93
                arrstroke(11) = 0.93
                arrstroke(12) = 0.91
                arrstroke(13) = 0.89
                arrstroke(14) = 0.87
                arrstroke(15) = 0.86
                arrstroke(16) = 0.85
                arrstroke(17) = 0.84
                arrstroke(18) = 0.83
                arrstroke(19) = 0.83
            ElseIf ScotchYokeModel = "S989" Then
                arrstroke = New Double(19) {}
                arrstroke(1) = 0.8
                arrstroke(2) = 0.82
                arrstroke(3) = 0.84
                arrstroke(4) = 0.86
                arrstroke(5) = 0.87
                arrstroke(6) = 0.88
                arrstroke(7) = 0.91
                arrstroke(8) = 0.92
                arrstroke(9) = 0.93
                arrstroke(10) = 0.93
                arrstroke(11) = 0.93
                arrstroke(12) = 0.91
                arrstroke(13) = 0.89
                arrstroke(14) = 0.87
                arrstroke(15) = 0.86
                arrstroke(16) = 0.85
                arrstroke(17) = 0.84
                arrstroke(18) = 0.83
                arrstroke(19) = 0.83
            End If

            ' The yoke-efficiency table is built only on this spring-return path, because the SR0
            ' path uses etaYoke = 1 instead. At index 19 the value is 0.85 for S981 to S986 and
            ' 0.83 for S987 to S989.
            If ScotchYokeModel = "S981" Then
                arrLOOKUP = New Double(19) {}
                arrLOOKUP(1) = 0.85
                arrLOOKUP(2) = 0.85
                arrLOOKUP(3) = 0.87
                arrLOOKUP(4) = 0.89
                arrLOOKUP(5) = 0.9
                arrLOOKUP(6) = 0.91
                arrLOOKUP(7) = 0.93
                arrLOOKUP(8) = 0.94
                arrLOOKUP(9) = 0.95
                arrLOOKUP(10) = 0.95
                arrLOOKUP(11) = 0.95
                arrLOOKUP(12) = 0.94
                arrLOOKUP(13) = 0.93
                arrLOOKUP(14) = 0.91
                arrLOOKUP(15) = 0.9
                arrLOOKUP(16) = 0.89
                arrLOOKUP(17) = 0.87
                arrLOOKUP(18) = 0.85
                arrLOOKUP(19) = 0.85
            ElseIf ScotchYokeModel = "S982" Then
                arrLOOKUP = New Double(19) {}
                arrLOOKUP(1) = 0.85
                arrLOOKUP(2) = 0.85
                arrLOOKUP(3) = 0.87
                arrLOOKUP(4) = 0.89
                arrLOOKUP(5) = 0.9
                arrLOOKUP(6) = 0.91
                arrLOOKUP(7) = 0.93
                arrLOOKUP(8) = 0.94
                arrLOOKUP(9) = 0.95
                arrLOOKUP(10) = 0.95
                arrLOOKUP(11) = 0.95
                arrLOOKUP(12) = 0.94
                arrLOOKUP(13) = 0.93
                arrLOOKUP(14) = 0.91
                arrLOOKUP(15) = 0.9
                arrLOOKUP(16) = 0.89
                arrLOOKUP(17) = 0.87
                arrLOOKUP(18) = 0.85
                arrLOOKUP(19) = 0.85
            ElseIf ScotchYokeModel = "S983" Then
                arrLOOKUP = New Double(19) {}
                arrLOOKUP(1) = 0.85
                arrLOOKUP(2) = 0.85
                arrLOOKUP(3) = 0.87
                arrLOOKUP(4) = 0.89
                arrLOOKUP(5) = 0.9
                arrLOOKUP(6) = 0.91
                arrLOOKUP(7) = 0.93
                arrLOOKUP(8) = 0.94
                arrLOOKUP(9) = 0.95
                arrLOOKUP(10) = 0.95
                arrLOOKUP(11) = 0.95
                arrLOOKUP(12) = 0.94
                arrLOOKUP(13) = 0.93
                arrLOOKUP(14) = 0.91
                arrLOOKUP(15) = 0.9
                arrLOOKUP(16) = 0.89
                arrLOOKUP(17) = 0.87
                arrLOOKUP(18) = 0.85
                arrLOOKUP(19) = 0.85
            ElseIf ScotchYokeModel = "S984" Then
                arrLOOKUP = New Double(19) {}
                arrLOOKUP(1) = 0.85
                arrLOOKUP(2) = 0.85
                arrLOOKUP(3) = 0.87
                arrLOOKUP(4) = 0.89
                arrLOOKUP(5) = 0.9
                arrLOOKUP(6) = 0.91
                arrLOOKUP(7) = 0.93
                arrLOOKUP(8) = 0.94
                arrLOOKUP(9) = 0.95
                arrLOOKUP(10) = 0.95
                arrLOOKUP(11) = 0.95
                arrLOOKUP(12) = 0.94
                arrLOOKUP(13) = 0.93
                arrLOOKUP(14) = 0.91
                arrLOOKUP(15) = 0.9
                arrLOOKUP(16) = 0.89
                arrLOOKUP(17) = 0.87
                arrLOOKUP(18) = 0.85
                arrLOOKUP(19) = 0.85
            ElseIf ScotchYokeModel = "S985" Then
                arrLOOKUP = New Double(19) {}
                arrLOOKUP(1) = 0.85
                arrLOOKUP(2) = 0.85
                arrLOOKUP(3) = 0.87
                arrLOOKUP(4) = 0.89
                arrLOOKUP(5) = 0.9
                arrLOOKUP(6) = 0.91
                arrLOOKUP(7) = 0.93
                arrLOOKUP(8) = 0.94
                arrLOOKUP(9) = 0.95
                arrLOOKUP(10) = 0.95
                arrLOOKUP(11) = 0.95
                arrLOOKUP(12) = 0.94
                arrLOOKUP(13) = 0.93
                arrLOOKUP(14) = 0.91
                arrLOOKUP(15) = 0.9
                arrLOOKUP(16) = 0.89
                arrLOOKUP(17) = 0.87
                arrLOOKUP(18) = 0.85
                arrLOOKUP(19) = 0.85
            ElseIf ScotchYokeModel = "S986" Then
                arrLOOKUP = New Double(19) {}
                arrLOOKUP(1) = 0.85
                arrLOOKUP(2) = 0.85
                arrLOOKUP(3) = 0.87
                arrLOOKUP(4) = 0.89
                arrLOOKUP(5) = 0.9
                arrLOOKUP(6) = 0.91
                arrLOOKUP(7) = 0.93
                arrLOOKUP(8) = 0.94
                arrLOOKUP(9) = 0.95
                arrLOOKUP(10) = 0.95
                arrLOOKUP(11) = 0.95
                arrLOOKUP(12) = 0.94
                arrLOOKUP(13) = 0.93
                arrLOOKUP(14) = 0.91
                arrLOOKUP(15) = 0.9
                arrLOOKUP(16) = 0.89
                arrLOOKUP(17) = 0.87
                arrLOOKUP(18) = 0.85
                arrLOOKUP(19) = 0.85
            ElseIf ScotchYokeModel = "S987" Then
                arrLOOKUP = New Double(19) {}
                arrLOOKUP(1) = 0.85
                arrLOOKUP(2) = 0.85
                arrLOOKUP(3) = 0.87
                arrLOOKUP(4) = 0.89
                arrLOOKUP(5) = 0.9
                arrLOOKUP(6) = 0.91
                arrLOOKUP(7) = 0.93
                arrLOOKUP(8) = 0.94
                arrLOOKUP(9) = 0.95
                arrLOOKUP(10) = 0.95
                arrLOOKUP(11) = 0.95
                arrLOOKUP(12) = 0.94
                arrLOOKUP(13) = 0.93
                arrLOOKUP(14) = 0.91
                arrLOOKUP(15) = 0.88
                arrLOOKUP(16) = 0.86
                arrLOOKUP(17) = 0.85
                arrLOOKUP(18) = 0.84
                arrLOOKUP(19) = 0.83
            ElseIf ScotchYokeModel = "S988" Then
                arrLOOKUP = New Double(19) {}
                arrLOOKUP(1) = 0.85
                arrLOOKUP(2) = 0.85
                arrLOOKUP(3) = 0.87
                arrLOOKUP(4) = 0.89
                arrLOOKUP(5) = 0.9
                arrLOOKUP(6) = 0.91
                arrLOOKUP(7) = 0.93
                arrLOOKUP(8) = 0.94
                arrLOOKUP(9) = 0.95
                arrLOOKUP(10) = 0.95
                arrLOOKUP(11) = 0.95
                arrLOOKUP(12) = 0.94
                arrLOOKUP(13) = 0.93
                arrLOOKUP(14) = 0.91
                arrLOOKUP(15) = 0.88
                arrLOOKUP(16) = 0.86
                arrLOOKUP(17) = 0.85
                arrLOOKUP(18) = 0.84
                arrLOOKUP(19) = 0.83
            ElseIf ScotchYokeModel = "S989" Then
                arrLOOKUP = New Double(19) {}
                arrLOOKUP(1) = 0.85
                arrLOOKUP(2) = 0.85
                arrLOOKUP(3) = 0.87
                arrLOOKUP(4) = 0.89
                arrLOOKUP(5) = 0.9
                arrLOOKUP(6) = 0.91
                arrLOOKUP(7) = 0.93
                arrLOOKUP(8) = 0.94
                arrLOOKUP(9) = 0.95
                arrLOOKUP(10) = 0.95
                arrLOOKUP(11) = 0.95
                arrLOOKUP(12) = 0.94
                arrLOOKUP(13) = 0.93
                arrLOOKUP(14) = 0.91
                arrLOOKUP(15) = 0.88
                arrLOOKUP(16) = 0.86
                arrLOOKUP(17) = 0.85
                arrLOOKUP(18) = 0.84
                arrLOOKUP(19) = 0.83
            End If
        ElseIf ScotchYokeModel = "S981" Then
            ' On the SR0 path only the stroke table is built. Its entry 19 matches the
            ' spring-return path: 0.85 for S981 to S986 and 0.83 for S987 to S989. The two paths
            ' differ only at entry 1 for S987 to S989.
            arrstroke = New Double(19) {}
            arrstroke(1) = 0.85
            arrstroke(2) = 0.85
            arrstroke(3) = 0.87
            arrstroke(4) = 0.89
            arrstroke(5) = 0.9
            arrstroke(6) = 0.91
            arrstroke(7) = 0.93
            arrstroke(8) = 0.94
            arrstroke(9) = 0.95
            arrstroke(10) = 0.95
            arrstroke(11) = 0.95
            arrstroke(12) = 0.94
            arrstroke(13) = 0.93
            arrstroke(14) = 0.91
            arrstroke(15) = 0.9
            arrstroke(16) = 0.89
            arrstroke(17) = 0.87
            arrstroke(18) = 0.85
            arrstroke(19) = 0.85
        ElseIf ScotchYokeModel = "S982" Then
            arrstroke = New Double(19) {}
            arrstroke(1) = 0.85
            arrstroke(2) = 0.85
            arrstroke(3) = 0.87
            arrstroke(4) = 0.89
            arrstroke(5) = 0.9
            arrstroke(6) = 0.91
            arrstroke(7) = 0.93
            arrstroke(8) = 0.94
            arrstroke(9) = 0.95
            arrstroke(10) = 0.95
            arrstroke(11) = 0.95
            arrstroke(12) = 0.94
            arrstroke(13) = 0.93
            arrstroke(14) = 0.91
            arrstroke(15) = 0.9
            arrstroke(16) = 0.89
            arrstroke(17) = 0.87
            arrstroke(18) = 0.85
            arrstroke(19) = 0.85
        ElseIf ScotchYokeModel = "S983" Then
            arrstroke = New Double(19) {}
            arrstroke(1) = 0.85
            arrstroke(2) = 0.85
            arrstroke(3) = 0.87
            arrstroke(4) = 0.89
            arrstroke(5) = 0.9
            arrstroke(6) = 0.91
            arrstroke(7) = 0.93
            arrstroke(8) = 0.94
            arrstroke(9) = 0.95
            arrstroke(10) = 0.95
            arrstroke(11) = 0.95
            arrstroke(12) = 0.94
            arrstroke(13) = 0.93
            arrstroke(14) = 0.91
            arrstroke(15) = 0.9
            arrstroke(16) = 0.89
            arrstroke(17) = 0.87
            arrstroke(18) = 0.85
            arrstroke(19) = 0.85
        ElseIf ScotchYokeModel = "S984" Then
            arrstroke = New Double(19) {}
            arrstroke(1) = 0.85
            arrstroke(2) = 0.85
            arrstroke(3) = 0.87
            arrstroke(4) = 0.89
            arrstroke(5) = 0.9
            arrstroke(6) = 0.91
            arrstroke(7) = 0.93
            arrstroke(8) = 0.94
            arrstroke(9) = 0.95
            arrstroke(10) = 0.95
            arrstroke(11) = 0.95
            arrstroke(12) = 0.94
            arrstroke(13) = 0.93
            arrstroke(14) = 0.91
            arrstroke(15) = 0.9
            arrstroke(16) = 0.89
            arrstroke(17) = 0.87
            arrstroke(18) = 0.85
            arrstroke(19) = 0.85
        ElseIf ScotchYokeModel = "S985" Then
            arrstroke = New Double(19) {}
            arrstroke(1) = 0.85
            arrstroke(2) = 0.85
            arrstroke(3) = 0.87
            arrstroke(4) = 0.89
            arrstroke(5) = 0.9
            arrstroke(6) = 0.91
            arrstroke(7) = 0.93
            arrstroke(8) = 0.94
            arrstroke(9) = 0.95
            arrstroke(10) = 0.95
            arrstroke(11) = 0.95
            arrstroke(12) = 0.94
            arrstroke(13) = 0.93
            arrstroke(14) = 0.91
            arrstroke(15) = 0.9
            arrstroke(16) = 0.89
            arrstroke(17) = 0.87
            arrstroke(18) = 0.85
            arrstroke(19) = 0.85
        ElseIf ScotchYokeModel = "S986" Then
            arrstroke = New Double(19) {}
            arrstroke(1) = 0.85
            arrstroke(2) = 0.85
            arrstroke(3) = 0.87
            arrstroke(4) = 0.89
            arrstroke(5) = 0.9
            arrstroke(6) = 0.91
            arrstroke(7) = 0.93
            arrstroke(8) = 0.94
            arrstroke(9) = 0.95
            arrstroke(10) = 0.95
            arrstroke(11) = 0.95
            arrstroke(12) = 0.94
            arrstroke(13) = 0.93
            arrstroke(14) = 0.91
            arrstroke(15) = 0.9
            arrstroke(16) = 0.89
            arrstroke(17) = 0.87
            arrstroke(18) = 0.85
            arrstroke(19) = 0.85
        ElseIf ScotchYokeModel = "S987" Then
            arrstroke = New Double(19) {}
            arrstroke(1) = 0.83
            arrstroke(2) = 0.82
            arrstroke(3) = 0.84
            arrstroke(4) = 0.86
            arrstroke(5) = 0.87
            arrstroke(6) = 0.88
            arrstroke(7) = 0.91
            arrstroke(8) = 0.92
            arrstroke(9) = 0.93
            arrstroke(10) = 0.93
            arrstroke(11) = 0.93
            arrstroke(12) = 0.91
            arrstroke(13) = 0.89
            arrstroke(14) = 0.87
            arrstroke(15) = 0.86
            arrstroke(16) = 0.85
            arrstroke(17) = 0.84
            arrstroke(18) = 0.83
            arrstroke(19) = 0.83
        ElseIf ScotchYokeModel = "S988" Then
            arrstroke = New Double(19) {}
            arrstroke(1) = 0.83
            arrstroke(2) = 0.82
            arrstroke(3) = 0.84
            arrstroke(4) = 0.86
            arrstroke(5) = 0.87
            arrstroke(6) = 0.88
            arrstroke(7) = 0.91
            arrstroke(8) = 0.92
            arrstroke(9) = 0.93
            arrstroke(10) = 0.93
            arrstroke(11) = 0.93
            arrstroke(12) = 0.91
            arrstroke(13) = 0.89
            arrstroke(14) = 0.87
            arrstroke(15) = 0.86
            arrstroke(16) = 0.85
            arrstroke(17) = 0.84
            arrstroke(18) = 0.83
            arrstroke(19) = 0.83
        ElseIf ScotchYokeModel = "S989" Then
            arrstroke = New Double(19) {}
            arrstroke(1) = 0.83
            arrstroke(2) = 0.82
            arrstroke(3) = 0.84
            arrstroke(4) = 0.86
            arrstroke(5) = 0.87
            arrstroke(6) = 0.88
            arrstroke(7) = 0.91
            arrstroke(8) = 0.92
            arrstroke(9) = 0.93
            arrstroke(10) = 0.93
            arrstroke(11) = 0.93
            arrstroke(12) = 0.91
            arrstroke(13) = 0.89
            arrstroke(14) = 0.87
            arrstroke(15) = 0.86
            arrstroke(16) = 0.85
            arrstroke(17) = 0.84
            arrstroke(18) = 0.83
            arrstroke(19) = 0.83
        End If

        'Calculate FCL and FCS ,Yoke Angle
        'calculate area piston and rod

        PistonArea = (3.141592653589793 * (P1DIA ^ 2)) / 4
        ' Both areas are pi*d^2/4 taken from the database diameters. For example, a 2-unit piston
        ' gives 3.1416 and a 1-unit rod gives 0.7854.
        RodArea = (3.141592653589793 * (RODDIA ^ 2)) / 4


        'extract stroke efficiency etaStroke from LOOKUP table 
        etaStroke = arrstroke(ActuatorSymbol)

        'extract yoke efficiency etaYoke from LOOKUP table 
        If SpringCan = "SR0" Then
            ' SR0 has no yoke-efficiency table, so etaYoke is fixed at 1, which always passes the
            ' range check below.
            etaYoke = 1
        Else
            etaYoke = arrLOOKUP(ActuatorSymbol)
        End If

        'Give warning message to enter proper value of the efficiency file 
        If etaStroke > 1 Or etaStroke < 0.8 Or etaYoke > 1 Or etaYoke < 0.8 Then
            ' The check only warns, and the calculation continues with whatever efficiency was
            ' read. The entry-19 values 0.83 and 0.85 lie inside 0.8 to 1, so no listed model
            ' triggers it.
            MessageBox.Show(" Efficiency = " & etaStroke & " , " & etaYoke & " , Please Check . . Array in Sub : CalculateHDAtorque ", "Robin_Message")
        End If

        ' With Gamma at 90 this is tan 45 degrees, which in floating point is about
        ' 0.9999999999999999 rather than exactly 1. That makes (1 - v_As) below essentially zero.
        v_As = Math.Tan((Ang_Gamma - 45) * (Math.PI / 180))

        ' YokeAngle = cos(Alpha) / cos(Gamma-45-Alpha) / cos(Gamma-45), all in degrees. With Gamma
        ' 90 and Alpha 0 this is 1 / 0.7071 / 0.7071 = 2. With Alpha 10 it is 0.9848 / 0.8192 /
        ' 0.7071, about 1.70.
        YokeAngle = Math.Cos(Alpha * (Math.PI / 180)) / Math.Cos((Ang_Gamma - 45 - Alpha) * (Math.PI / 180)) / Math.Cos((Ang_Gamma - 45) * (Math.PI / 180))

        If SpringCan = "SR0" Then
            ' Without springs, the cylinder force is the scaled torque divided by moment arm, yoke
            ' factor and stroke efficiency. Example in psig mode (factor 1): torque 1000, Rny 5,
            ' YokeAngle 2 and etaStroke 0.85 give 1000 / 8.5 = 117.6.
            FCL = (ActRatedTorque * prUnitFactor) / (Val(Rny) * YokeAngle * etaStroke)
        Else
            ' FCS1 is FCS plus half the spring-load difference weighted by (1 - v_As). With Gamma
            ' 90 that weight is near 0, so FCS1 is essentially FCS.
            FCS1 = FCS + (FCL - FCS) / 2 * (1 - v_As)
            ' FCS2 is the same torque-driven force as in the SR0 branch.
            FCS2 = (ActRatedTorque * prUnitFactor) / (Val(Rny) * YokeAngle * etaStroke)
            ' The required force is the torque force plus the spring force to overcome. Example:
            ' FCS 50, FCL 80 and FCS2 117.6 give FCS1 of about 50 and a new FCL of about 167.6.
            FCL = FCS2 + FCS1
        End If


        ' The effective area depends on the configuration. Single-cylinder double-acting uses the
        ' full piston, dual-cylinder double-acting uses two pistons minus one rod, and
        ' spring-return in either rotation uses piston minus rod. Example: FCL 117.6 over a piston
        ' area of 3.1416 gives about 37.4.
        If rbtnSingleCyl.Checked = True And rbtnDA.Checked = True Then       'Single Cylinder DA
            MMOP = FCL / PistonArea
        ElseIf rbtnDualCyl.Checked = True And rbtnDA.Checked = True Then     'Dual Cylinder DA
            ' Example: a piston area of 3.1416 and a rod area of 0.7854 give 2 * 3.1416 - 0.7854 =
            ' 5.4978, so 117.6 over it is about 21.4.
            MMOP = FCL / ((2 * PistonArea) - RodArea)
        ElseIf rbtnCounterClock.Checked = True And rbtnSR.Checked = True Then 'SR on side FCS is connected
            ' With the same areas, 3.1416 - 0.7854 = 2.3562, so 117.6 gives about 49.9. The
            ' clockwise branch below uses the identical formula.
            MMOP = FCL / (PistonArea - RodArea)
        ElseIf rbtnClock.Checked = True And rbtnSR.Checked = True Then
            'SR on side FCS is connected
            MMOP = FCL / (PistonArea - RodArea)
        Else
            ' When no combination matches, MMOP stays 0 and execution continues to the rounding
            ' step.
            MessageBox.Show("ERROR : InValid Actuator Configuration ")
        End If
        ' Format returns text rounded to one decimal, and the implicit conversion turns it back
        ' into a Double, so 37.448 becomes 37.4. This rounding happens before any bar conversion.
        MMOP = Format(MMOP, "#.#")
        If strPrUnit = "psig" Then
            ' psig results are capped at 150.
            If (MMOP > 150) Then
                MMOP = 150
            End If
            ' MOP is written only in this branch and the bar branch; every other path leaves it
            ' unchanged.
            GlobalModule.MOP = MMOP
        ElseIf strPrUnit = "bar" Then
            ' The conversion comes before the bar cap, and the bar result is not rounded again.
            ' For example, 150 psig times 0.06894757 is 10.342, which the 10.34 cap then lowers,
            ' so the two units end at about the same limit.
            MMOP = MMOP * 0.06894757 'convert from psig to bar
            If (MMOP > 10.34) Then
                MMOP = 10.34
            End If
            GlobalModule.MOP = MMOP
        Else
            MessageBox.Show("Error : Invalid (strPrUnit) in Sub : CalculateMOP")
        End If
        ' Exit Sub keeps the normal path from falling into the error handler below.
        Exit Sub
err_CalculateMOP:
        ' The handler shows only a generic message, without the error number or description, and
        ' MOP keeps its previous value.
        MessageBox.Show("Error : CalculateMOP", "Robin_Message")
    End Sub

#End Region

#End Region


End Class
