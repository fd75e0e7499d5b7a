''' <summary>
''' Holds shared constants: display names for the fluid and steam-state choices, gas and liquid
''' velocity ceilings, inline and insertion size bounds, a temperature ceiling, a line-break string,
''' and the product and company text for an application data sheet header. Every member is a Const,
''' so callers get the value inlined when they are compiled.
''' </summary>
Module modConstants
    Public Const CONST_PI As Single = 3.1415925 'Math.PI
    Public Const NAME_REAL_GAS As String = "Gas"
    Public Const NAME_STEAM As String = "Steam"
    Public Const NAME_IDEAL_GAS As String = "Other Gas"
    Public Const NAME_LIQUID As String = "Liquid"
    Public Const NAME_WATER As String = "Water"
    Public Const NAME_OTHER_LIQUID As String = "Other Liquid"
    Public Const NAME_SAT_PRESS As String = "Saturated Pressure"
    Public Const NAME_SAT_TEMP As String = "Saturated Temperature"
    Public Const NAME_STEAM_PT As String = "Superheated"
    Public Const NAME_LIQUEFIED_GAS As String = "Liquified Gas"
    ''' <summary>
    ''' Gas velocity ceilings. No unit is fixed here, so any change must match the unit of the code
    ''' that compares against them. Two of these share the value 250.
    ''' </summary>
    Public Const MAX_1_5_GAS_VEL As Double = 300.0
    Public Const MAX_1_GAS_VEL As Double = 250.0
    Public Const MAX_3_4_GAS_VEL As Double = 250.0
    Public Const MAX_1_2_GAS_VEL As Double = 175.0
    ''' <summary>
    ''' These diameters and size bounds are plain numbers with no unit attached. The unit comes from
    ''' the code that reads them.
    ''' </summary>
    Public Const INSERTION_ID As Double = 1.095
    Public Const LARGEST_INLINE As Double = 1.75
    Public Const SMALLEST_INLINE As Double = 0.5
    Public Const LARGEST_INSERTION As Double = 1.25
    Public Const SMALLEST_INSERTION As Double = 0.5
    Public Const METRIC_TWO_INCH As Double = 51.0
    Public Const MAX_LIQUID_VEL As Double = 30.0
    Public Const MAX_GAS_VEL As Double = 300.0
    Public Const MAXIMUM_TEMPERATURE As Double = 750.0
    ''' <summary>
    ''' vbCrLf is the carriage return plus line feed pair, so text joined with this constant gets
    ''' Windows line endings.
    ''' </summary>
    Public Const NEW_LINE As String = vbCrLf


    '*****************************************

    Public Const CODE_NAME As String = "Innova"
    Public Const CODE_DESCRIPTION As String = "Innova Vortex Flow Meter"
    Public Const DATA_SHEET As String = "APPLICATION DATA SHEET"
    Public Const ZENDETEC_NAME As String = "Contoso Flow Systems"
    Public Const ZENDETEC_ADDRESS0 As String = "100 Example Street"
    Public Const ZENDETEC_ADDRESS1 As String = "Suite 100"
    Public Const ZENDETEC_CITY As String = "Springfield"
    Public Const ZENDETEC_STATE As String = "Anystate"
    Public Const ZENDETEC_POSTAL_CODE As String = "00000"
    Public Const ZENDETEC_COUNTRY As String = "USA"
    Public Const ZENDETEC_TELEPHONE As String = "Telephone: 555-555-0100"
    Public Const ZENDETEC_FAX As String = "FAX: 555-555-0101"

    '******************************************

End Module
