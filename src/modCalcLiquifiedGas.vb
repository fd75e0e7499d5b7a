Option Explicit On
Imports System.Data.OleDb
''' <summary>
''' Holds one liquified gas at a time: values of the last SetupLiquifiedGasProperties call, or 0.0
''' and "" before any call.
''' </summary>
Module modCalcLiquifiedGas

    Private dblLiquifiedGasDensityValue As Double = 0.0
    Private sLiquifiedGasDensityUnit As String = ""

    Private dblLiquifiedGasViscosityValue As Double = 0.0
    Private sLiquifiedGasViscosityUnit As String = ""

    '*****************************************************************************************
    ' Module calculates required liquified gas properties required for sizing
    '  density
    '  viscosity
    ' from selected liquified gas properties and changes in process conditions.

    ' as viscosity change:
    '  - deltaP,T,... are changed
    '  - total flow is changing
    '  - previous test point (total flow for defining FR) is changing
    '  - fluid velocity changes, however since diameter is free choosable,
    '    dynamic (and static) pressure are changing too if diameter is changing
    ' also calculating dimensionless numbers (like Re or FF) do change.
    '*****************************************************************************************

    Public Sub LiquifiedGasCalculation_Viscosity(ByRef ProcessConditions As clsProcessCondition)

        ' Only copies the stored values, so SetupLiquifiedGasProperties must run first or zero and
        ' an empty unit are passed on.
        ProcessConditions.ViscosityValue = dblLiquifiedGasViscosityValue
        ProcessConditions.ViscosityUnit = sLiquifiedGasViscosityUnit

    End Sub

    ' As density changes:
    '  - fluid velocity changes, however since diameter is free choosable,
    '    dynamic (and static) pressure are changing too
    '   => input pressure is changing because upstream diameter was choosen new,
    '      hence delta p due to density change is calculated too

    Public Sub LiquifiedGasCalculation_Density(ByRef ProcessConditions As clsProcessCondition)

        ProcessConditions.DensityValue = dblLiquifiedGasDensityValue
        ProcessConditions.DensityUnit = sLiquifiedGasDensityUnit

    End Sub

    ' set up properties of actual liquified gas
    ' reads out values from database to variables

    Public Sub SetupLiquifiedGasProperties(ByRef oledbcnConnection As OleDbConnection, _
                                       ByRef oledbdaAdapter As OleDbDataAdapter, _
                                       ByVal sName As String)

        Dim oDataSet As New DataSet()
        Dim oDataView As New DataView()
        ' Index from DataView.Find, -1 when no row's name equals sName; reading row -1 throws
        ' before any stored value changes.
        Dim lngRowNo As Integer

        ' The whole table is loaded; the row is picked by name client side through the sorted
        ' view.
        oledbdaAdapter.SelectCommand.CommandText = "SELECT liquifiedgas.* " & _
                                               "FROM liquifiedgas"

        ' Any state other than Closed is closed first, so Fill always runs on a freshly opened
        ' connection.
        If oledbcnConnection.State = ConnectionState.Closed Then
            oledbcnConnection.Open()
        Else
            oledbcnConnection.Close()
            oledbcnConnection.Open()
        End If

        ' get data
        oledbdaAdapter.Fill(oDataSet)

        ' create dataview for sorted search
        oDataView.Table = oDataSet.Tables(0)
        ' sort in ascending order by name string
        oDataView.Sort = "name ASC"
        ' find dataset element and get index (ROW No)
        lngRowNo = oDataView.Find(sName)

        ' assign liquified gas properties

        dblLiquifiedGasDensityValue = oDataView(lngRowNo)("density")
        ' The values are read from the columns without a null check, so a DBNull in the found row
        ' throws on conversion.
        sLiquifiedGasDensityUnit = oDataView(lngRowNo)("densityunit")

        dblLiquifiedGasViscosityValue = oDataView(lngRowNo)("viscosity")
        sLiquifiedGasViscosityUnit = oDataView(lngRowNo)("viscosityunit")

        oDataSet.Dispose()
        oDataView.Dispose()

        ' The connection is left closed for the next caller.
        oledbcnConnection.Close()

    End Sub

    ' Access Methods

    Property GetLiquifiedGasDensityValue() As Double
        Get
            Return dblLiquifiedGasDensityValue
        End Get
        Set(ByVal value As Double)
            dblLiquifiedGasDensityValue = value
        End Set
    End Property

    Property GetLiquifiedGasDensityUnit() As String
        Get
            Return sLiquifiedGasDensityUnit
        End Get
        Set(ByVal value As String)
            sLiquifiedGasDensityUnit = value
        End Set
    End Property

    Property GetLiquifiedGasViscosityValue() As Double
        Get
            Return dblLiquifiedGasViscosityValue
        End Get
        Set(ByVal value As Double)
            dblLiquifiedGasViscosityValue = value
        End Set
    End Property

    Property GetLiquifiedGasViscosityUnit() As String
        Get
            Return sLiquifiedGasViscosityUnit
        End Get
        Set(ByVal value As String)
            sLiquifiedGasViscosityUnit = value
        End Set
    End Property

End Module
