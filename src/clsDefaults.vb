''' <summary>
''' The user's defaults: output units, display formats, and the standard, normal and barometric
''' conditions. They are read from defaults.mdb at start and changed in frmOptions.
''' </summary>
Public Class clsDefaults

    ''' <summary>
    ''' Every String field starts as "" rather than Nothing, so a property read before the defaults
    ''' are loaded returns an empty string that string methods can be called on without a null
    ''' check. A setter can still store Nothing.
    ''' </summary>
    Private sOutputDensity As String = ""
    Private sOutputViscosity As String = ""
    ''' <summary>
    ''' The velocity output unit is held as two separate strings. The length part is here and the
    ''' time part is in the next field. Nothing in this class keeps the two parts consistent, so
    ''' changing one does not change the other.
    ''' </summary>
    Private sOutputVelocityLength As String = ""
    Private sOutputVelocityTime As String = ""
    Private sOutputPressureDrop As String = ""
    ''' <summary>
    ''' DisplayDigitsType is stored apart from the per-quantity format strings below. Nothing here
    ''' ties it to them or checks that a format string suits the type.
    ''' </summary>
    Private sDisplayDigitsType As String = ""
    ''' <summary>
    ''' Each kind of quantity has its own format string, so flow rate can be shown with different
    ''' digits from, say, length. The strings are kept exactly as given and are not checked as
    ''' format patterns.
    ''' </summary>
    Private sFlowRateDisplayDigitsFormat As String = ""
    Private sLengthDisplayDigitsFormat As String = ""
    Private sMassDisplayDigitsFormat As String = ""
    Private sPressureDisplayDigitsFormat As String = ""
    Private sTemperatureDisplayDigitsFormat As String = ""
    Private sVolumeDisplayDigitsFormat As String = ""
    Private sAreaDisplayDigitsFormat As String = ""
    Private sDensityDisplayDigitsFormat As String = ""
    Private sVelocityDisplayDigitsFormat As String = ""
    Private sViscosityDisplayDigitsFormat As String = ""
    Private sUnitlessDisplayDigitsFormat As String = ""
    Private sPercentageDisplayDigitsFormat As String = ""
    ''' <summary>
    ''' Each condition is a Double value paired with a String unit held in a separate field. The
    ''' Doubles start at 0 until set. Setting a unit does not convert the value, so a value of 20
    ''' stays 20 when its unit text changes, and the two must be updated together.
    ''' </summary>
    Private dStandardCondTemperatureValue As Double
    Private sStandardCondTemperatureUnit As String = ""
    Private dStandardCondPressureValue As Double
    Private sStandardCondPressureUnit As String = ""
    ''' <summary>
    ''' The normal conditions are held apart from the standard ones, so both sets can exist at once,
    ''' each with its own units.
    ''' </summary>
    Private dNormalCondTemperatureValue As Double
    Private sNormalCondTemperatureUnit As String = ""
    Private dNormalCondPressureValue As Double
    Private sNormalCondPressureUnit As String = ""
    ''' <summary>
    ''' The barometric pressure also pairs a value with its own unit string. It has no link to the
    ''' standard or normal pressure units.
    ''' </summary>
    Private dBarometricPressureValue As Double
    Private sBarometricPressureUnit As String = ""

    ''' <summary>
    ''' Every property in this class is a plain pass-through to its field. There is no validation,
    ''' conversion or change notification, so a value set here is simply what the next reader sees.
    ''' </summary>
    Public Property OutputDensity() As String
        Get
            Return sOutputDensity
        End Get
        Set(ByVal Value As String)
            sOutputDensity = Value
        End Set
    End Property

    Public Property OutputViscosity() As String
        Get
            Return sOutputViscosity
        End Get
        Set(ByVal Value As String)
            sOutputViscosity = Value
        End Set
    End Property

    Public Property OutputVelocityLength() As String
        Get
            Return sOutputVelocityLength
        End Get
        Set(ByVal Value As String)
            sOutputVelocityLength = Value
        End Set
    End Property

    Public Property OutputVelocityTime() As String
        Get
            Return sOutputVelocityTime
        End Get
        Set(ByVal Value As String)
            sOutputVelocityTime = Value
        End Set
    End Property

    Public Property OutputPressureDrop() As String
        Get
            Return sOutputPressureDrop
        End Get
        Set(ByVal Value As String)
            sOutputPressureDrop = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored text unchanged. An empty string here means the type was never
    ''' set or was set to "".
    ''' </summary>
    Public Property DisplayDigitsType() As String
        Get
            Return sDisplayDigitsType
        End Get
        Set(ByVal Value As String)
            sDisplayDigitsType = Value
        End Set
    End Property

    Public Property FlowRateDisplayDigitsFormat() As String
        Get
            Return sFlowRateDisplayDigitsFormat
        End Get
        Set(ByVal Value As String)
            sFlowRateDisplayDigitsFormat = Value
        End Set
    End Property

    Public Property LengthDisplayDigitsFormat() As String
        Get
            Return sLengthDisplayDigitsFormat
        End Get
        Set(ByVal Value As String)
            sLengthDisplayDigitsFormat = Value
        End Set
    End Property

    Public Property MassDisplayDigitsFormat() As String
        Get
            Return sMassDisplayDigitsFormat
        End Get
        Set(ByVal Value As String)
            sMassDisplayDigitsFormat = Value
        End Set
    End Property

    Public Property PressureDisplayDigitsFormat() As String
        Get
            Return sPressureDisplayDigitsFormat
        End Get
        Set(ByVal Value As String)
            sPressureDisplayDigitsFormat = Value
        End Set
    End Property

    Public Property TemperatureDisplayDigitsFormat() As String
        Get
            Return sTemperatureDisplayDigitsFormat
        End Get
        Set(ByVal Value As String)
            sTemperatureDisplayDigitsFormat = Value
        End Set
    End Property

    Public Property VolumeDisplayDigitsFormat() As String
        Get
            Return sVolumeDisplayDigitsFormat
        End Get
        Set(ByVal Value As String)
            sVolumeDisplayDigitsFormat = Value
        End Set
    End Property

    Public Property AreaDisplayDigitsFormat() As String
        Get
            Return sAreaDisplayDigitsFormat
        End Get
        Set(ByVal Value As String)
            sAreaDisplayDigitsFormat = Value
        End Set
    End Property

    Public Property DensityDisplayDigitsFormat() As String
        Get
            Return sDensityDisplayDigitsFormat
        End Get
        Set(ByVal Value As String)
            sDensityDisplayDigitsFormat = Value
        End Set
    End Property

    Public Property VelocityDisplayDigitsFormat() As String
        Get
            Return sVelocityDisplayDigitsFormat
        End Get
        Set(ByVal Value As String)
            sVelocityDisplayDigitsFormat = Value
        End Set
    End Property

    Public Property ViscosityDisplayDigitsFormat() As String
        Get
            Return sViscosityDisplayDigitsFormat
        End Get
        Set(ByVal Value As String)
            sViscosityDisplayDigitsFormat = Value
        End Set
    End Property

    Public Property UnitlessDisplayDigitsFormat() As String
        Get
            Return sUnitlessDisplayDigitsFormat
        End Get
        Set(ByVal Value As String)
            sUnitlessDisplayDigitsFormat = Value
        End Set
    End Property

    Public Property PercentageDisplayDigitsFormat() As String
        Get
            Return sPercentageDisplayDigitsFormat
        End Get
        Set(ByVal Value As String)
            sPercentageDisplayDigitsFormat = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands back the stored Double as is. A value of 0 cannot be told apart from one
    ''' that was never set.
    ''' </summary>
    Public Property StandardCondTemperatureValue() As Double
        Get
            Return dStandardCondTemperatureValue
        End Get
        Set(ByVal Value As Double)
            dStandardCondTemperatureValue = Value
        End Set
    End Property

    Public Property StandardCondTemperatureUnit() As String
        Get
            Return sStandardCondTemperatureUnit
        End Get
        Set(ByVal Value As String)
            sStandardCondTemperatureUnit = Value
        End Set
    End Property

    Public Property StandardCondPressureValue() As Double
        Get
            Return dStandardCondPressureValue
        End Get
        Set(ByVal Value As Double)
            dStandardCondPressureValue = Value
        End Set
    End Property

    Public Property StandardCondPressureUnit() As String
        Get
            Return sStandardCondPressureUnit
        End Get
        Set(ByVal Value As String)
            sStandardCondPressureUnit = Value
        End Set
    End Property

    Public Property NormalCondTemperatureValue() As Double
        Get
            Return dNormalCondTemperatureValue
        End Get
        Set(ByVal Value As Double)
            dNormalCondTemperatureValue = Value
        End Set
    End Property

    Public Property NormalCondTemperatureUnit() As String
        Get
            Return sNormalCondTemperatureUnit
        End Get
        Set(ByVal Value As String)
            sNormalCondTemperatureUnit = Value
        End Set
    End Property

    Public Property NormalCondPressureValue() As Double
        Get
            Return dNormalCondPressureValue
        End Get
        Set(ByVal Value As Double)
            dNormalCondPressureValue = Value
        End Set
    End Property

    Public Property NormalCondPressureUnit() As String
        Get
            Return sNormalCondPressureUnit
        End Get
        Set(ByVal Value As String)
            sNormalCondPressureUnit = Value
        End Set
    End Property

    Public Property BarometricPressureValue() As Double
        Get
            Return dBarometricPressureValue
        End Get
        Set(ByVal Value As Double)
            dBarometricPressureValue = Value
        End Set
    End Property

    ''' <summary>
    ''' This is the last of the value and unit pairs. Like the others, it stores whatever text it is
    ''' given.
    ''' </summary>
    Public Property BarometricPressureUnit() As String
        Get
            Return sBarometricPressureUnit
        End Get
        Set(ByVal Value As String)
            sBarometricPressureUnit = Value
        End Set
    End Property
End Class
