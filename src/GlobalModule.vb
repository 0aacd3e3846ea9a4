''' <summary>
''' Holds application-wide state as public module fields, so any form or routine in the project
''' reads and writes the same single copy without creating an instance. The values last for the life
''' of the process, and nothing here resets them, so each field keeps whatever the last writer
''' assigned.
''' </summary>
Module GlobalModule
    Public Nedu_Message As Integer = 0
    Public MOP_ReSize As Boolean = False
    Public PrevScotchYokeModel As String
    Public MOP As Double ' Value is saved in Torque Nm
    Public ReqPressure As Double ' Pressure saved in BAR
    Public UserName As String = ""
    Public UserAge As Integer = 52
    Public SelectedActuator As String = ""
    Public SelectedValve As String = ""
    Public eTM As String = ""
    Public eSM As String = ""
    Public ePM As String = ""
    Public eActType As String = ""
    Public eFSdir As String = ""
    Public eYokeType As String = ""
    Public eActMtgFlg As String = ""
    Public eStemDia As String = ""
    Public eStemDiaMM As String = ""
    Public eStem_AF_KEY As String = ""
    Public eStem_Proj As String = ""
    Public eStemType As String = ""
    Public eValveMtgFlg As String = ""
    Public ApplicationFactor As Decimal = 0
    Public FrequencyFactor As Decimal = 0
    Public MCUFactor As Decimal = 0
    Public valveFactorCount As Integer = 0
    Public ltConvertion As Decimal = 0
    Public ltSupplyPressureTank As Decimal = 0
    Public ltActSupply As Decimal = 0
    ''' <summary>
    ''' Unlike the other flags here, this one starts True.
    ''' </summary>
    Public eMtgKitReqd As Boolean = True
    ''' <summary>
    ''' These three fields have no As clause, so each is typed Object, and callers reach its 19
    ''' Double elements (indices 0 to 18) through late binding; each element starts out equal to its
    ''' own index.
    ''' </summary>
    Public GraphSpringTorqueArray = New Double() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18}
    Public GraphPneumaticTorqueArray = New Double() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18}
    Public GraphPneumaticTorqueArray2 = New Double() {0, 1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18}
    Public S92Series As String = ""
    Public SPressUnit As String = ""
    Public SPBar As Double = 0.0
    Public OH As String = ""
    Public strPED As String = ""
    Public S54BPN As String = ""
    Public S54Kit As String = ""
    Public S54Size As String = ""
    Public ActType As String = String.Empty
    Public ActSeries As String = String.Empty
    Public ASize As String = String.Empty
    Public VSMNO As String = String.Empty
    Public VSMMNO As String = String.Empty
    Public USERDEF As String = ""
    Public TotalFactor As Double = 0.0

End Module
