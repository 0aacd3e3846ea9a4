''' <summary>
''' Holds the inputs and the chosen actuator for one sizing session. Every member except UserDefine
''' is a String kept exactly as assigned. Nothing here parses, trims or validates, so pressures,
''' torques and safety factors may be empty or non-numeric, and callers must convert them. String
''' properties that were never set return Nothing, not an empty string.
''' </summary>
Public Class clsProperty
    ''' <summary>
    ''' Defaults to False until assigned.
    ''' </summary>
    Private _userDefine As Boolean
    ''' <summary>
    ''' Stored separately from UserDefineType below, and setting either leaves the other as it was,
    ''' so a caller that switches UserDefine on must also set UserDefineType itself if it needs one.
    ''' </summary>
    Public Property UserDefine() As Boolean
        Get
            Return _userDefine
        End Get
        Set(ByVal value As Boolean)
            _userDefine = value
        End Set
    End Property

    Private _brand As String
    ''' <summary>
    ''' Kept with its original case and spacing, so "ABC " and "ABC" remain different values to any
    ''' code that compares them.
    ''' </summary>
    Public Property Brand() As String
        Get
            Return _brand
        End Get
        Set(ByVal value As String)
            _brand = value
        End Set
    End Property

    Private _valveSeries As String
    Public Property ValveSeries() As String
        Get
            Return _valveSeries
        End Get
        Set(ByVal value As String)
            _valveSeries = value
        End Set
    End Property

    Private _filter1 As String
    ''' <summary>
    ''' Filter1 and Filter2 are independent slots, and assigning one never clears or copies into the
    ''' other.
    ''' </summary>
    Public Property Filter1() As String
        Get
            Return _filter1
        End Get
        Set(ByVal value As String)
            _filter1 = value
        End Set
    End Property

    Private _filter2 As String
    Public Property Filter2() As String
        Get
            Return _filter2
        End Get
        Set(ByVal value As String)
            _filter2 = value
        End Set
    End Property

    Private _valveSize As String
    Public Property ValveSize() As String
        Get
            Return _valveSize
        End Get
        Set(ByVal value As String)
            _valveSize = value
        End Set
    End Property


    Private _diffPressure As String
    ''' <summary>
    ''' The number format the caller wrote is kept, so "10.5" and "10,5" are both stored unchanged
    ''' and the caller's conversion decides what they mean.
    ''' </summary>
    Public Property DiffPressure() As String
        Get
            Return _diffPressure
        End Get
        Set(ByVal value As String)
            _diffPressure = value
        End Set
    End Property

    Private _vmc As String
    Public Property VMC() As String
        Get
            Return _vmc
        End Get
        Set(ByVal value As String)
            _vmc = value
        End Set
    End Property

    Private _stemMaterial As String
    ''' <summary>
    ''' StemMaterial is kept apart from the stem diameter pair below, and nothing here checks that a
    ''' material and a diameter fit together.
    ''' </summary>
    Public Property StemMaterial() As String
        Get
            Return _stemMaterial
        End Get
        Set(ByVal value As String)
            _stemMaterial = value
        End Set
    End Property

    Private _unitType As String
    Public Property UnitType() As String
        Get
            Return _unitType
        End Get
        Set(ByVal value As String)
            _unitType = value
        End Set
    End Property

    Private _mast As String
    Public Property MAST() As String
        Get
            Return _mast
        End Get
        Set(ByVal value As String)
            _mast = value
        End Set
    End Property

    ''' <summary>
    ''' This field backs StemDiaType, not the property just below it; StemDia reads and writes
    ''' _stemDia, which is declared further down.
    ''' </summary>
    Private _stemDiaType As String
    ''' <summary>
    ''' The getter works even before _stemDia's declaration further down, because a class-level
    ''' field may be declared after the members that use it.
    ''' </summary>
    Public Property StemDia() As String
        Get
            Return _stemDia
        End Get
        Set(ByVal value As String)
            _stemDia = value
        End Set
    End Property

    ''' <summary>
    ''' Backs StemDia above. When reordering these declarations, keep each property paired with the
    ''' field of its own name.
    ''' </summary>
    Private _stemDia As String
    ''' <summary>
    ''' StemDiaType is set independently of StemDia, so changing one does not reset or reinterpret
    ''' the other.
    ''' </summary>
    Public Property StemDiaType() As String
        Get
            Return _stemDiaType
        End Get
        Set(ByVal value As String)
            _stemDiaType = value
        End Set
    End Property

    Private _safetyFactor As String
    ''' <summary>
    ''' This single safety factor has no link to ActSF1 to ActSF6, and updating it does not change
    ''' any of them.
    ''' </summary>
    Public Property SafetyFactor() As String
        Get
            Return _safetyFactor
        End Get
        Set(ByVal value As String)
            _safetyFactor = value
        End Set
    End Property

    Private _userDefineType As String
    Public Property UserDefineType() As String
        Get
            Return _userDefineType
        End Get
        Set(ByVal value As String)
            _userDefineType = value
        End Set
    End Property

    Private _valveDisplay As String
    ''' <summary>
    ''' ValveDisplay is not rebuilt when Brand, ValveSeries or ValveSize change, so it keeps its old
    ''' text until the caller assigns it again.
    ''' </summary>
    Public Property ValveDisplay() As String
        Get
            Return _valveDisplay
        End Get
        Set(ByVal value As String)
            _valveDisplay = value
        End Set
    End Property

    Private _breakOpen As String
    ''' <summary>
    ''' BreakOpen, Running and EndOpen form the opening group, and no order among them is enforced,
    ''' so a Running value larger than BreakOpen is stored as is.
    ''' </summary>
    Public Property BreakOpen() As String
        Get
            Return _breakOpen
        End Get
        Set(ByVal value As String)
            _breakOpen = value
        End Set
    End Property

    Private _running As String
    Public Property Running() As String
        Get
            Return _running
        End Get
        Set(ByVal value As String)
            _running = value
        End Set
    End Property

    Private _endOpen As String
    Public Property EndOpen() As String
        Get
            Return _endOpen
        End Get
        Set(ByVal value As String)
            _endOpen = value
        End Set
    End Property

    Private _breakClose As String
    ''' <summary>
    ''' The closing values are stored apart from the opening ones, so setting BreakOpen leaves
    ''' BreakClose untouched even if a caller expects the two to match.
    ''' </summary>
    Public Property BreakClose() As String
        Get
            Return _breakClose
        End Get
        Set(ByVal value As String)
            _breakClose = value
        End Set
    End Property

    Private _runClose As String
    Public Property RunClose() As String
        Get
            Return _runClose
        End Get
        Set(ByVal value As String)
            _runClose = value
        End Set
    End Property

    Private _endClose As String
    Public Property EndClose() As String
        Get
            Return _endClose
        End Get
        Set(ByVal value As String)
            _endClose = value
        End Set
    End Property

    Private _PneumaticStart As String
    ''' <summary>
    ''' PneumaticStart, PneumaticMin and PneumaticEnd are declared interleaved with ActSF1 to
    ''' ActSF3, but declaration order has no effect on behaviour, and each value is read and written
    ''' on its own.
    ''' </summary>
    Public Property PneumaticStart() As String
        Get
            Return _PneumaticStart
        End Get
        Set(ByVal value As String)
            _PneumaticStart = value
        End Set
    End Property

    ''' <summary>
    ''' ActSF1 to ActSF6 are independent text values; nothing here links any of them to the property
    ''' declared just before it.
    ''' </summary>
    Private _ActSF1 As String
    Public Property ActSF1() As String
        Get
            Return _ActSF1
        End Get
        Set(ByVal value As String)
            _ActSF1 = value
        End Set
    End Property

    Private _PneumaticMin As String
    Public Property PneumaticMin() As String
        Get
            Return _PneumaticMin
        End Get
        Set(ByVal value As String)
            _PneumaticMin = value
        End Set
    End Property

    Private _ActSF2 As String
    Public Property ActSF2() As String
        Get
            Return _ActSF2
        End Get
        Set(ByVal value As String)
            _ActSF2 = value
        End Set
    End Property

    Private _PneumaticEnd As String
    Public Property PneumaticEnd() As String
        Get
            Return _PneumaticEnd
        End Get
        Set(ByVal value As String)
            _PneumaticEnd = value
        End Set
    End Property

    Private _ActSF3 As String
    Public Property ActSF3() As String
        Get
            Return _ActSF3
        End Get
        Set(ByVal value As String)
            _ActSF3 = value
        End Set
    End Property

    Private _SpringStart As String
    ''' <summary>
    ''' The Spring group follows the same pattern with ActSF4 to ActSF6 between its members, and
    ''' nothing here requires the spring values to be set, so any of them may be Nothing when read.
    ''' </summary>
    Public Property SpringStart() As String
        Get
            Return _SpringStart
        End Get
        Set(ByVal value As String)
            _SpringStart = value
        End Set
    End Property

    Private _ActSF4 As String
    Public Property ActSF4() As String
        Get
            Return _ActSF4
        End Get
        Set(ByVal value As String)
            _ActSF4 = value
        End Set
    End Property

    Private _SpringMin As String
    Public Property SpringMin() As String
        Get
            Return _SpringMin
        End Get
        Set(ByVal value As String)
            _SpringMin = value
        End Set
    End Property

    Private _ActSF5 As String
    Public Property ActSF5() As String
        Get
            Return _ActSF5
        End Get
        Set(ByVal value As String)
            _ActSF5 = value
        End Set
    End Property

    Private _SpringEnd As String
    Public Property SpringEnd() As String
        Get
            Return _SpringEnd
        End Get
        Set(ByVal value As String)
            _SpringEnd = value
        End Set
    End Property

    Private _ActSF6 As String
    Public Property ActSF6() As String
        Get
            Return _ActSF6
        End Get
        Set(ByVal value As String)
            _ActSF6 = value
        End Set
    End Property

    Private _SupplyPressure As String
    ''' <summary>
    ''' SupplyPressure is not used to derive the Pneumatic values, so changing it after those are
    ''' set leaves them as they were until the caller assigns them again.
    ''' </summary>
    Public Property SupplyPressure() As String
        Get
            Return _SupplyPressure
        End Get
        Set(ByVal value As String)
            _SupplyPressure = value
        End Set
    End Property


    Private _ActuatorType As String
    ''' <summary>
    ''' Changing ActuatorType or FailSafeCondition does not clear the Spring values, so spring
    ''' results from an earlier choice remain readable until overwritten.
    ''' </summary>
    Public Property ActuatorType() As String
        Get
            Return _ActuatorType
        End Get
        Set(ByVal value As String)
            _ActuatorType = value
        End Set
    End Property

    Private _FailSafeCondition As String
    Public Property FailSafeCondition() As String
        Get
            Return _FailSafeCondition
        End Get
        Set(ByVal value As String)
            _FailSafeCondition = value
        End Set
    End Property

    Private _SymmetricYoke As String
    ''' <summary>
    ''' SymmetricYoke is plain text like the rest, so a yes or no choice arrives as whatever string
    ''' the caller wrote, not as a Boolean.
    ''' </summary>
    Public Property SymmetricYoke() As String
        Get
            Return _SymmetricYoke
        End Get
        Set(ByVal value As String)
            _SymmetricYoke = value
        End Set
    End Property

    Private _ActuatorModel As String
    ''' <summary>
    ''' ActuatorModel and ActSizeModel are two separate slots, so setting one leaves the other
    ''' unchanged, and nothing here checks that they agree.
    ''' </summary>
    Public Property ActuatorModel() As String
        Get
            Return _ActuatorModel
        End Get
        Set(ByVal value As String)
            _ActuatorModel = value
        End Set
    End Property

    Private _MOP As String
    ''' <summary>
    ''' MOP is held as text with no comparison against SupplyPressure or the Pneumatic values, so
    ''' any limit check has to happen in the caller after conversion.
    ''' </summary>
    Public Property MOP() As String
        Get
            Return _MOP
        End Get
        Set(ByVal value As String)
            _MOP = value
        End Set
    End Property

    Private _SelectedYoke As String
    Private _ActSizeModel As String

    Public Property ActSizeModel() As String
        Get
            Return _ActSizeModel
        End Get
        Set(ByVal value As String)
            _ActSizeModel = value
        End Set
    End Property

End Class
