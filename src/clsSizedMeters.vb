''' <summary>
''' One meter that fits the application: an in-line ("MODEL_M22") or insertion ("MODEL_M23")
''' meter body and the sizing results that modMeterSizing works out for it.
''' </summary>
Public Class clsSizedMeters

    ''' <summary>
    ''' The size and bore of a meter body.
    ''' </summary>
    Public Class clsMeterBody

        ''' <summary>
        ''' The size name is a text label. The diameter and the area each pair with their own unit
        ''' string.
        ''' </summary>
        Private sMeterSizeName As String = ""
        Private dMeterInsideDiameter As Double
        Private sMeterInsideDiameterUnit As String = ""
        Private dMeterWallThickness As Double
        Private sMeterSchedule As String = ""
        Private dMeterInsideArea As Double
        Private sMeterInsideAreaUnit As String = ""

        Public Property MeterSizeName() As String
            Get
                Return sMeterSizeName
            End Get
            Set(ByVal Value As String)
                sMeterSizeName = Value
            End Set
        End Property

        Public Property MeterInsideDiameter() As Double
            Get
                Return dMeterInsideDiameter
            End Get
            Set(ByVal Value As Double)
                dMeterInsideDiameter = Value
            End Set
        End Property

        Public Property MeterInsideDiameterUnit() As String
            Get
                Return sMeterInsideDiameterUnit
            End Get
            Set(ByVal Value As String)
                sMeterInsideDiameterUnit = Value
            End Set
        End Property

        Public Property MeterWallThickness() As Double
            Get
                Return dMeterWallThickness
            End Get
            Set(ByVal Value As Double)
                dMeterWallThickness = Value
            End Set
        End Property

        Public Property MeterSchedule() As String
            Get
                Return sMeterSchedule
            End Get
            Set(ByVal Value As String)
                sMeterSchedule = Value
            End Set
        End Property

        ''' <summary>
        ''' The area is stored, not derived from the diameter, so setting one never updates the
        ''' other. A consistent pair, such as a 2 in bore with 3.1416 in², must be set by the
        ''' caller.
        ''' </summary>
        Public Property MeterInsideArea() As Double
            Get
                Return dMeterInsideArea
            End Get
            Set(ByVal Value As Double)
                dMeterInsideArea = Value
            End Set
        End Property

        Public Property MeterInsideAreaUnit() As String
            Get
                Return sMeterInsideAreaUnit
            End Get
            Set(ByVal Value As String)
                sMeterInsideAreaUnit = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' These are public fields created with New, so every clsSizedMeters starts with its own two
    ''' separate body objects rather than Nothing. A caller can still replace either one.
    ''' </summary>
    Public cMeterM22 As New clsMeterBody
    Public cMeterM23 As New clsMeterBody
    ' Only the sizing steps clear this; a meter is suitable until one of them finds otherwise.
    Private bApplicationSuitability As Boolean = True
    ''' <summary>
    ''' The meter type is set only by the one-argument constructor or the property. The
    ''' parameterless constructor leaves it as "".
    ''' </summary>
    Private sMeterType As String = ""
    ''' <summary>
    ''' The warning text and the AppWarning flag are independent. Setting one does not set the
    ''' other, so code that reads them must keep them consistent itself.
    ''' </summary>
    Private sApplicationWarning As String = ""
    Private bAppWarning As Boolean
    ''' <summary>
    ''' The warning strings start as "". An empty string is the only state this class gives for "no
    ''' warning".
    ''' </summary>
    Private sMinFlowWarning As String = ""
    Private sMaxFlowWarning As String = ""
    ''' <summary>
    ''' The meter's minimum and maximum flows each carry their own unit string, so the two can be in
    ''' different units. Nothing here converts between them.
    ''' </summary>
    Private dMeterMinimumFlow As Double
    Private sMeterMinimumFlowUnit As String = ""
    Private dMeterMaximumFlow As Double
    Private sMeterMaximumFlowUnit As String = ""
    Private dPressureDrop As Double
    Private sPressureDropUnits As String = ""
    ''' <summary>
    ''' The rating is a plain Integer that starts at 0. No range is enforced here, and it is stored
    ''' apart from the minimum Reynolds warning text.
    ''' </summary>
    Private iMinReyRating As Integer
    Private sMinReyWarning As String = ""
    ''' <summary>
    ''' Reynolds numbers are dimensionless Doubles with no unit fields, unlike the velocities and
    ''' flows.
    ''' </summary>
    Private dMinimumReynolds As Double
    Private dMaximumReynolds As Double
    Private sMinVelocityWarning As String = ""
    Private sNomVelocityWarning As String = ""
    Private sMaxVelocityWarning As String = ""
    ''' <summary>
    ''' The minimum, nominal and maximum velocities each have their own unit string. A range worked
    ''' from them only makes sense after any unit differences are resolved, which this class does
    ''' not do.
    ''' </summary>
    Private dMinimumVelocity As Double
    Private sMinimumVelocityUnit As String = ""
    Private dNominalVelocity As Double
    Private sNominalVelocityUnit As String = ""
    Private dMaximumVelocity As Double
    Private sMaximumVelocityUnit As String = ""
    Private sVelRangeWarning As String = ""
    ''' <summary>
    ''' The velocity range is stored as its own value with its own units. It is not calculated from
    ''' the three velocities here.
    ''' </summary>
    Private dVelocityRange As Double
    Private sVelocityRangeUnits As String = ""

    ''' <summary>
    ''' All properties of this class are plain pass-throughs. They have no checks, conversions or
    ''' side effects.
    ''' </summary>
    Public Property MeterType() As String
        Get
            Return sMeterType
        End Get
        Set(ByVal Value As String)
            sMeterType = Value
        End Set
    End Property

    Public Property ApplicationWarning() As String
        Get
            Return sApplicationWarning
        End Get
        Set(ByVal Value As String)
            sApplicationWarning = Value
        End Set
    End Property

    Public Property AppWarning() As Boolean
        Get
            Return bAppWarning
        End Get
        Set(ByVal Value As Boolean)
            bAppWarning = Value
        End Set
    End Property

    Public Property MinFlowWarning() As String
        Get
            Return sMinFlowWarning
        End Get
        Set(ByVal Value As String)
            sMinFlowWarning = Value
        End Set
    End Property

    Public Property MaxFlowWarning() As String
        Get
            Return sMaxFlowWarning
        End Get
        Set(ByVal Value As String)
            sMaxFlowWarning = Value
        End Set
    End Property

    Public Property MeterMinimumFlow() As Double
        Get
            Return dMeterMinimumFlow
        End Get
        Set(ByVal Value As Double)
            dMeterMinimumFlow = Value
        End Set
    End Property

    Public Property MeterMinimumFlowUnit() As String
        Get
            Return sMeterMinimumFlowUnit
        End Get
        Set(ByVal Value As String)
            sMeterMinimumFlowUnit = Value
        End Set
    End Property

    Public Property MeterMaximumFlow() As Double
        Get
            Return dMeterMaximumFlow
        End Get
        Set(ByVal Value As Double)
            dMeterMaximumFlow = Value
        End Set
    End Property

    Public Property MeterMaximumFlowUnit() As String
        Get
            Return sMeterMaximumFlowUnit
        End Get
        Set(ByVal Value As String)
            sMeterMaximumFlowUnit = Value
        End Set
    End Property

    Public Property PressureDrop() As Double
        Get
            Return dPressureDrop
        End Get
        Set(ByVal Value As Double)
            dPressureDrop = Value
        End Set
    End Property

    Public Property PressureDropUnits() As String
        Get
            Return sPressureDropUnits
        End Get
        Set(ByVal Value As String)
            sPressureDropUnits = Value
        End Set
    End Property

    Public Property MinReyRating() As Integer
        Get
            Return iMinReyRating
        End Get
        Set(ByVal Value As Integer)
            iMinReyRating = Value
        End Set
    End Property

    Public Property MinReyWarning() As String
        Get
            Return sMinReyWarning
        End Get
        Set(ByVal Value As String)
            sMinReyWarning = Value
        End Set
    End Property

    Public Property MinimumReynolds() As Double
        Get
            Return dMinimumReynolds
        End Get
        Set(ByVal Value As Double)
            dMinimumReynolds = Value
        End Set
    End Property

    Public Property MaximumReynolds() As Double
        Get
            Return dMaximumReynolds
        End Get
        Set(ByVal Value As Double)
            dMaximumReynolds = Value
        End Set
    End Property

    Public Property MinVelocityWarning() As String
        Get
            Return sMinVelocityWarning
        End Get
        Set(ByVal Value As String)
            sMinVelocityWarning = Value
        End Set
    End Property

    Public Property NomVelocityWarning() As String
        Get
            Return sNomVelocityWarning
        End Get
        Set(ByVal Value As String)
            sNomVelocityWarning = Value
        End Set
    End Property

    Public Property MaxVelocityWarning() As String
        Get
            Return sMaxVelocityWarning
        End Get
        Set(ByVal Value As String)
            sMaxVelocityWarning = Value
        End Set
    End Property

    Public Property MinimumVelocity() As Double
        Get
            Return dMinimumVelocity
        End Get
        Set(ByVal Value As Double)
            dMinimumVelocity = Value
        End Set
    End Property

    Public Property MinimumVelocityUnit() As String
        Get
            Return sMinimumVelocityUnit
        End Get
        Set(ByVal Value As String)
            sMinimumVelocityUnit = Value
        End Set
    End Property

    Public Property NominalVelocity() As Double
        Get
            Return dNominalVelocity
        End Get
        Set(ByVal Value As Double)
            dNominalVelocity = Value
        End Set
    End Property

    Public Property NominalVelocityUnit() As String
        Get
            Return sNominalVelocityUnit
        End Get
        Set(ByVal Value As String)
            sNominalVelocityUnit = Value
        End Set
    End Property

    Public Property MaximumVelocity() As Double
        Get
            Return dMaximumVelocity
        End Get
        Set(ByVal Value As Double)
            dMaximumVelocity = Value
        End Set
    End Property

    Public Property MaximumVelocityUnit() As String
        Get
            Return sMaximumVelocityUnit
        End Get
        Set(ByVal Value As String)
            sMaximumVelocityUnit = Value
        End Set
    End Property

    Public Property VelRangeWarning() As String
        Get
            Return sVelRangeWarning
        End Get
        Set(ByVal Value As String)
            sVelRangeWarning = Value
        End Set
    End Property

    Public Property VelocityRange() As Double
        Get
            Return dVelocityRange
        End Get
        Set(ByVal Value As Double)
            dVelocityRange = Value
        End Set
    End Property

    Public Property VelocityRangeUnits() As String
        Get
            Return sVelocityRangeUnits
        End Get
        Set(ByVal Value As String)
            sVelocityRangeUnits = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter accepts True as well, so a caller can mark a meter suitable again after a check
    ''' has failed.
    ''' </summary>
    Public Property ApplicationSuitability() As Boolean
        Get
            Return bApplicationSuitability
        End Get
        Set(ByVal Value As Boolean)
            bApplicationSuitability = Value
        End Set
    End Property

    ''' <summary>
    ''' A meter built this way has an empty type, zeroed numbers and "" strings. It starts out
    ''' suitable.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' The parameter has the same name as the field, so Me is needed to reach the field. Without
    ''' it, the assignment would only change the parameter and the field would stay "". Passing
    ''' Nothing stores Nothing.
    ''' </summary>
    Public Sub New(ByVal sMeterType As String)
        Me.sMeterType = sMeterType
    End Sub
End Class
