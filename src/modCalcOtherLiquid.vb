' Holds a density and a viscosity, each with its unit, for one named liquid and copies them
' unchanged into a clsProcessCondition when asked. SetupOtherLiquidProperties loads the four
' module-level fields from the otherliquid table, or callers set them through the properties.
' Either must happen before the two calculation subs run, or those subs write 0 with an empty
' unit. Nothing is calculated; the units come from the database row rather than being fixed, so
' later conversion must honour whatever unit the row holds.
Option Strict Off
Option Explicit On

Module modCalcOtherLiquid
	
    ''' <summary>
    ''' These four fields are shared by every caller of the module and keep the last liquid loaded
    ''' until another load or setter replaces them.
    ''' </summary>
    Private dblOtherLiquidDensityValue As Double = 0
    Private sOtherLiquidDensityUnit As String = ""
    Private dblOtherLiquidViscosityValue As Double = 0
    Private sOtherLiquidViscosityUnit As String = ""

    '------------------------------
    'OtherLiquid_Viscosity
    '------------------------------

    Public Sub OtherLiquidCalculation_Viscosity(ByRef ProcessConditions As clsProcessCondition)

        'Set the result
        ProcessConditions.ViscosityValue = dblOtherLiquidViscosityValue
        ProcessConditions.ViscosityUnit = sOtherLiquidViscosityUnit


    End Sub

    '------------------------------
    'OtherLiquid_Density
    '------------------------------
    Public Sub OtherLiquidCalculation_Density(ByRef ProcessConditions As clsProcessCondition)

        'Set the result
        ProcessConditions.DensityValue = dblOtherLiquidDensityValue
        ProcessConditions.DensityUnit = sOtherLiquidDensityUnit

    End Sub

    Public Sub SetupOtherLiquidProperties(ByRef oledbcnConnection As OleDb.OleDbConnection, ByRef oledbdaAdapter As OleDb.OleDbDataAdapter, ByVal sName As String)

        '-------------------------------------------------------------
        'This subroutine is set up for the *.MDB databases used in VortexSizer 2.0

        'Setup temporary objects
        Dim dataset As New DataSet
        Dim dataview As New DataView
        Dim intIterator As Integer

        'Get data
        oledbdaAdapter.SelectCommand.CommandText = "SELECT otherliquid.* " & "FROM otherliquid"
        ' An already open connection is closed and reopened, so the fill always starts from a
        ' freshly opened connection, which is closed again at the end.
        If oledbcnConnection.State = ConnectionState.Closed Then
            oledbcnConnection.Open()
        Else
            oledbcnConnection.Close()
            oledbcnConnection.Open()
        End If
        oledbdaAdapter.Fill(dataset)

        'Place datatable into dataview, sort it
        dataview.Table = dataset.Tables(0)
        ' DataView.Find searches on the sort key, so sorting by name is what lets the lookup below
        ' match sName. An unknown name makes Find return -1, and the row access that follows then
        ' raises an exception.
        dataview.Sort = "name ASC"

        'Locate and retrieve data
        intIterator = dataview.Find(sName)

        dblOtherLiquidDensityValue = CDbl(dataview(intIterator)("density"))
        sOtherLiquidDensityUnit = CStr(dataview(intIterator)("densityunit"))

        dblOtherLiquidViscosityValue = CDbl(dataview(intIterator)("viscosity"))
        sOtherLiquidViscosityUnit = CStr(dataview(intIterator)("viscosityunit"))

        dataset.Dispose()
        dataview.Dispose()

        'Maintain a clean database
        oledbcnConnection.Close()

    End Sub

    ''' <summary>
    ''' Despite the Get prefix, each property also has a setter, letting callers override the values
    ''' loaded from the database.
    ''' </summary>
    Property GetOtherLiquidDensityValue() As Double
        Get
            Return dblOtherLiquidDensityValue
        End Get
        Set(ByVal Value As Double)
            dblOtherLiquidDensityValue = Value
        End Set
    End Property

    Property GetOtherLiquidDensityUnit() As String
        Get
            Return sOtherLiquidDensityUnit
        End Get
        Set(ByVal Value As String)
            sOtherLiquidDensityUnit = Value
        End Set
    End Property

    Property GetOtherLiquidViscosityValue() As Double
        Get
            Return dblOtherLiquidViscosityValue
        End Get
        Set(ByVal Value As Double)
            dblOtherLiquidViscosityValue = Value
        End Set
    End Property

    Property GetOtherLiquidViscosityUnit() As String
        Get
            Return sOtherLiquidViscosityUnit
        End Get
        Set(ByVal Value As String)
            sOtherLiquidViscosityUnit = Value
        End Set
    End Property

End Module
