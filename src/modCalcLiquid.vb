Option Strict Off
Option Explicit On

''' <summary>
''' Holds one liquid's constants, filled by SetupLiquidProperties. Until then they are 0, and the
''' divisions below give NaN or Infinity.
''' </summary>
Module modCalcLiquid
	
	'*********************************************************************************
	'* VARIABLE LISTS
	'*********************************************************************************
	'*********************************************************************************
	'Density
	'** Inputs
    Private dblCriticalTemperature As Double
    Private dblCriticalPressure As Double
    Private dblMolecularWeight As Double
    Private dblCriticalZ As Double
	'*********************************************************************************
	'Viscosity
	'** Inputs
    Private dblTemperature1 As Double
    Private dblViscosity1 As Double
    Private dblTemperature2 As Double
    Private dblViscosity2 As Double

    Private dblA As Double
    Private dblB As Double

    '------------------------------
    'Liquid_Density
    '------------------------------
    Public Sub LiquidCalculation_Density(ByRef ProcessConditions As clsProcessCondition)
        Try
            'LIQUID_REALGAS
            Dim DensityValue As Double
            Dim TempRk As Double

            'Convert the inputs
            TempRk = modConversion.ConvertTemperatureTo("Rk", ProcessConditions)

            'Calculate the resulting density in lb/ft^3
            DensityValue = Goyal_Density(TempRk)
            ProcessConditions.DensityUnit = "lb/ft^3"

            'Test to see if the solution is negative
            If DensityValue <= 0 Then
                ' A zero or negative result warns the user and is stored as calculated, so the
                ' density shown is the one the warning names.
                MsgBox("The calculated Density is negative; this is not physically possible." & ChrW(13) & "Please check the values entered and the units.", MsgBoxStyle.Critical, "Negative Density")
            End If

            'Set density
            ProcessConditions.DensityValue = DensityValue

        Catch
            ' On any exception, DensityValue is not written.
            MsgBox("FLUID_REALGAS - " & Err.Description, MsgBoxStyle.OkOnly, "Error")

        End Try

    End Sub

    ''' <summary>
    ''' Density falls linearly with reduced temperature and reaches zero at TempRk/tc =
    ''' 0.008/(0.01102*zc^0.773). Above that it is negative. tc must be in the same unit as TempRk
    ''' for the ratio to be a reduced temperature.
    ''' </summary>
    Private Function Goyal_Density(ByVal TempRk As Double) As Double
        Dim D As Double

        D = dblCriticalPressure * dblMolecularWeight / dblCriticalTemperature
        D *= (0.008 / dblCriticalZ ^ 0.773 - 0.01102 * (TempRk / dblCriticalTemperature))
        D *= 62.3663

        Goyal_Density = D

    End Function

    '------------------------------
    'Liquid_Viscosity
    '------------------------------

    Public Sub LiquidCalculation_Viscosity(ByRef ProcessConditions As clsProcessCondition)
        Dim viscosity As Double
        Dim TempRk As Double

        'Convert the inputs
        TempRk = modConversion.ConvertTemperatureTo("Rk", ProcessConditions)

        ' A*exp(B/T) reproduces v1 at t1 and v2 at t2 when T uses the same unit as t1 and t2.
        viscosity = dblA * Math.Exp(dblB / TempRk)

        'Set the result
        ProcessConditions.ViscosityValue = viscosity
        ProcessConditions.ViscosityUnit = "cP"

    End Sub

    Public Sub SetupLiquidProperties(ByRef oledbcnConnection As OleDb.OleDbConnection, ByRef oledbdaAdapter As OleDb.OleDbDataAdapter, ByVal sName As String)

        '-------------------------------------------------------------
        'This subroutine is set up for the *.MDB databases used in VortexSizer 2.0

        'Setup temporary objects
        Dim dataset As New DataSet
        Dim dataview As New DataView
        Dim intIterator As Integer

        'Get data
        oledbdaAdapter.SelectCommand.CommandText = "SELECT liquids.* " & "FROM liquids"
        If oledbcnConnection.State = ConnectionState.Closed Then
            oledbcnConnection.Open()
        Else
            oledbcnConnection.Close()
            oledbcnConnection.Open()
        End If
        oledbdaAdapter.Fill(dataset)

        'Place datatable into dataview, sort it
        dataview.Table = dataset.Tables(0)
        dataview.Sort = "name ASC"

        'Locate and retrieve data
        intIterator = dataview.Find(sName)

        dblCriticalTemperature = CDbl(dataview(intIterator)("tc"))
        dblCriticalPressure = CDbl(dataview(intIterator)("pc"))
        dblMolecularWeight = CDbl(dataview(intIterator)("mw"))
        dblCriticalZ = CDbl(dataview(intIterator)("zc"))
        dblTemperature1 = CDbl(dataview(intIterator)("t1"))
        dblViscosity1 = CDbl(dataview(intIterator)("v1"))
        dblTemperature2 = CDbl(dataview(intIterator)("t2"))
        dblViscosity2 = CDbl(dataview(intIterator)("v2"))

        ' This fits B and A through the two points. For example, t1=500, v1=2, t2=600, v2=1 give
        ' B=2079.4 and A=0.03125. Equal t1 and t2 divide by zero.
        dblB = dblTemperature1 * dblTemperature2 * Math.Log(dblViscosity1 / dblViscosity2) / (dblTemperature2 - dblTemperature1)
        dblA = dblViscosity1 / Math.Exp(dblB / dblTemperature1)

        dataset.Dispose()
        dataview.Dispose()

        'Maintain a clean database
        oledbcnConnection.Close()

    End Sub

End Module
