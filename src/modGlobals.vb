' Holds application-wide constants and shared state: model numbers and display strings, short code
' strings for connections, lengths, meter types and outputs, the help file path, the FlowRateTypes
' enum, and the global objects, collections and datasets that other modules read and write. The
' datasets are created when the module initializes, while the objects and collections stay Nothing
' until assigned elsewhere.
Option Strict On
Option Explicit On
Imports System.Data
Imports System.IO


Module modGlobals

    Public Const AppDataPath As String = "\Databases\"
    Public Const InlineModel As String = "240"
    Public Const InsertionModel As String = "241"
    Public Const InlineModelStr As String = "Lansato Model 240"
    Public Const InsertionModelStr As String = "Lansato Model 241"
    Public Const ProductLineStr As String = "Lansato"
    Public Const HelpMenuStr As String = "Lansato Sizer Help..."

    ''Temporary fix for seeing what meter connection the meter file has specified.
    Public Const WAFER As String = "W"
    Public Const ANSI_150 As String = "F"
    Public Const ANSI_300 As String = "G"
    Public Const ANSI_600 As String = "H"
    Public Const DN_PN16 As String = "FD"
    Public Const DN_PN40 As String = "GD"
    Public Const DN_PN64 As String = "HD"
    Public Const RemoteStr As String = "E4()"
    Public Const LocalStr As String = "E2"


    ''' <summary>
    ''' The C and P codes reuse the F, G and H letters and the D suffix of the ANSI and DN_PN codes
    ''' above, plus M, and a trailing R marks a further P variant.
    ''' </summary>
    Public Const CNPT As String = "CM"
    Public Const C150 As String = "CF"
    Public Const C16 As String = "CFD"
    Public Const C300 As String = "CG"
    Public Const C40 As String = "CGD"
    Public Const C600 As String = "CH"
    Public Const C64 As String = "CHD"
    Public Const PNPT As String = "PM"
    Public Const P150 As String = "PF"
    Public Const P16 As String = "PFD"
    Public Const P300 As String = "PG"
    Public Const P40 As String = "PGD"
    Public Const PNPTR As String = "PMR"
    Public Const P150R As String = "PFR"
    Public Const P16R As String = "PFDR"
    Public Const P300R As String = "PGR"
    Public Const P40R As String = "PGDR"
    Public Const P600R As String = "PHR"
    Public Const P64R As String = "PHDR"
    Public Const P600 As String = "PH"
    Public Const P64 As String = "PHD"

    Public Const StandardLength As String = "LS"
    Public Const CompactLength As String = "LC"
    Public Const ExtendedLength As String = "LE"

    Public Const V_METER As String = "V"
    Public Const VT_METER As String = "VT"
    Public Const VTP_METER As String = "VTP"
    ''' <summary>
    ''' These two values contain a space, which exact string comparisons must match.
    ''' </summary>
    Public Const VTEM_METER As String = "VT EMS"
    Public Const VTPEM_METER As String = "VTP EMS"
    Public Const VTEP_METER As String = "VTEP"

    Public Const LOOP_OUTPUT As String = "V4LH"
    Public Const LOOP_POWERED As String = "PV1L"
    Public Const ONE_OUTPUT As String = "V4H"

    Public Const NO_ALARM_MODBUS_OUTPUT As String = "V4M"

    Public Const HART_ONLY As String = "One analog output (4-20 mA), one pulse, HART"
    Public Const MODBUS_ONLY As String = "One analog output (4-20 mA), one pulse, MODBUS"

    ''' <summary>
    ''' This is Nothing until assigned; CheckVelocity reads its ApplicationFluidType and
    ''' cProcessCondMin, so it must be set before any velocity check.
    ''' </summary>
    Public cApplication As clsApplicationInfo
    Public cDefaults As clsDefaults
    Public cCustomer As clsCustomer
    ''' <summary>
    ''' The path is built once at module initialization from the executable's folder, so it does not
    ''' depend on the current working directory.
    ''' </summary>
    Public helpfile As String = Application.StartupPath & "\LansatoSizer.hlp"
    ''' <summary>
    ''' The values are explicit, so stored integers keep their meaning if members are reordered.
    ''' </summary>
    Public Enum FlowRateTypes
        VOLUMETRIC = 0
        MASSFLOW = 1
        STANDARD = 2
        NORMAL = 3
    End Enum

    Public colSizedMeters As Collection
    Public colSpecifiedMeters As Collection
    ''' <summary>
    ''' modMain clears this after loading a file, so a freshly opened application reads as
    ''' unchanged.
    ''' </summary>
    Public bApplicationChangesMade As Boolean
    Public g_SelectedMeter As Integer

    Public dsgDataSetUnits As DataSet = New DataSet
    Public dsgDataSetMeters As DataSet = New DataSet
    Public dsDataSetM22Features As DataSet = New DataSet
    Public dsDataSetM23Features As DataSet = New DataSet

End Module
