Module modPublicConstants

    ' This module is to hold all global variables

    ' Common colors - light yellow is for current entrybox
    Public Const YELLOW As Long = &HFFFF&
    ''' <summary>
    ''' Values are in the &amp;HBBGGRR order Windows uses, which is why DARK_BLUE has its value in
    ''' the high byte. ColorTranslator.FromOle turns one into a Color.
    ''' </summary>
    Public Const WHITE As Integer = &HFFFFFF
    Public Const DARK_BLUE As Integer = &H800000

    Public Const APPLICATION_TITLE As String = "Acme ActSelect 1.0"

    Public pLastActivatedActuatorForm As String
    Public pLastActivatedValveForm As String

    Public MinPTorque As Double
    Public MinSTorque As Double
    Public MinPIntegersIndex As Integer
    Public MinSIntegersIndex As Integer
    Public UnitFlag As String
    Public TableNameFromSelect As String

    Public pLastDurcoValveSelected As String
    Public pLastAtomacValveSelected As String

    Public DuringRunTime As Boolean
    Public TqFromDB As String

    ''' <summary>
    ''' Bounds are inclusive, so this holds 20 rows by 6 columns of Object.
    ''' </summary>
    Public GraphData(19, 5)
    ''' <summary>
    ''' Nineteen elements, indices 0 to 18, the same count as the graph torque arrays.
    ''' </summary>
    Public GVData(18) As AngleVsTorque

    Public pFormStartingLeftPos As Long
    Public pFormStartingTopPos As Long

    Public pCancelPrint As Boolean
    'Added on November 2, 2010
    Public PED As Integer
    'Added End

    Public Const VALVEACTUATORSIZING_FORM As Integer = 1
    Public Const FAIL_SAFE_FORM As Integer = 2
    Public Const SPEEDS_FORM As Integer = 3
    Public Const HOTLINE_FORM As Integer = 4
    Public Const CONVERSION_FORM As Integer = 5

    ' Global variable to hold the entered volume selection
    Public pSelectedVolume

    Public Const Horizontal = System.Windows.Forms.ScrollBars.Horizontal

    ' Constant for spring efficiency
    Public Const SPRING_EFFICIENCY As Single = 0.9


    ' Global variable - please avoid using any global variables
    Public pPressureEntered As String   ' Hold the pressure entered in the first page

    Public pValveType As String

    Public series As String         ' hold the actuator  series
    Public ComSF As Double
    Public SeatName As String

    Public Const GRID_ROW_HEIGHT As Integer = 265

    Public Const ColumnRightAlign As Integer = 2


    Public strPSelection As String = ""
    Public strPrUnit As String = ""
    Public strVolumeUnit As String = ""
    Public strTrqUnit As String = ""
    Public strTempUnit As String = ""
    Public strDstUnit As String = ""
    Public strWUnit As String = ""
    Public strSizeUnit As String = ""
    Public UnitState As Integer
    ''' <summary>
    ''' Each pair is reciprocal. For example, 100 psi times PSItoBAR gives 6.894757 bar, and that
    ''' times BARtoPSI gives back about 100.
    ''' </summary>
    Public Const PSItoBAR As Double = 0.06894757
    Public Const BARtoPSI As Double = 14.50377
    Public Const NMtoINLB As Double = 8.85075
    Public Const INLBtoNM As Double = 0.1129848
    ''' <summary>
    ''' The value is cubic inches per cc: 1000 cc times it gives about 61.02 cubic inches.
    ''' </summary>
    Public Const INCUBETOCC As Double = 0.06102374
    Public Const INCUBETOLITRE As Double = 0.01638706
    Public Const LITRETOINCUBE As Double = 61.02374
    Public Const GALTOCC As Double = 3785.4118
    Public Const CCTOGAL As Double = 0.0002641721
    ''' <summary>
    ''' Scales by 1.15, so 100 Nm becomes 115 Nm.
    ''' </summary>
    Public Const SFTriad As Double = 1.15

    Public Measure As String
    Public ConversionState As Boolean
    Public ConversionState4FailSafe As Boolean

    'INI file section and keys to read data
    Public strSection As String
    Public strKey As String
    Public strAppName As String
    Public strSetting As String

    Public WorAct As Boolean
    Public WorActSpring As String
    Public VTableName As String
    Public Cv As String

    Public ConnState As Boolean
    Public ctl As Control
    Public OutClear As Boolean
    Public BySort As String
    Public sql1 As String

End Module
