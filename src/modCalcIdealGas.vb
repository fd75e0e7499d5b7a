Option Strict Off
Option Explicit On

''' <summary>
''' Holds one gas's properties, filled by SetupOtherGasProperties. Both calculations read these
''' fields, so setup or the property setters must run first.
''' </summary>
Module modCalcIdealGas
	
	'------------------------------
	'ideal_density
	'------------------------------
    Private dblOtherGasViscosity As Double = 0
    Private sOtherGasViscosityUnit As String = ""

    Private dblOtherGasCompressibility As Double = 0
    Private dblOtherGasSpecificGravity As Double = 0

    Public Sub IdealGasCalculation_Density(ByRef ProcessConditions As clsProcessCondition)
        'This function calculates the density in lb/ft^3
        'of the ideal gas relative to air, at standard conditions, at
        '0 C and 101.325 kPa.
        Dim dblPressureATM As Double
        Dim dblTemperatureK As Double
        Dim DensityValue As Double

        ' Density is 0.0807223 lb/ft^3 at 1 atm and 273.15 K, scaled by SG/Z, by pressure and by
        ' 273.15/T. For example, SG 1, Z 1, 2 atm and 273.15 K give 0.1614446. Before setup, SG
        ' and Z are both 0, so the result is NaN.
        dblPressureATM = modConversion.ConvertPressureTo("atm(std)-A", ProcessConditions)
        dblTemperatureK = modConversion.ConvertTemperatureTo("K", ProcessConditions)

        'Calculate the resulting density in lb/ft^3
        DensityValue = (dblOtherGasSpecificGravity / (dblOtherGasCompressibility)) * (0.0807223 * dblPressureATM / (dblTemperatureK / 273.15))

        ProcessConditions.DensityValue = DensityValue
        ProcessConditions.DensityUnit = "lb/ft^3"
    End Sub

    '------------------------------
    'ideal_viscosity
    '------------------------------

    Public Sub IdealGasCalculation_Viscosity(ByRef ProcessConditions As clsProcessCondition)
        'This function calculates the viscosity of the ideal gas.

        'Set the result
        ProcessConditions.ViscosityValue = dblOtherGasViscosity
        ' The unit is always cP here, whatever sOtherGasViscosityUnit holds.
        ProcessConditions.ViscosityUnit = "cP"

    End Sub

    Public Sub SetupOtherGasProperties(ByRef oledbcnConnection As OleDb.OleDbConnection, ByRef oledbdaAdapter As OleDb.OleDbDataAdapter, ByVal sName As String)
        '-------------------------------------------------------------
        'This subroutine is set up for the *.MDB databases used in VortexSizer 2.0

        'Setup temporary objects
        Dim dataset As New DataSet
        Dim dataview As New DataView
        Dim intIterator As Integer

        'Get data
        oledbdaAdapter.SelectCommand.CommandText = "SELECT othergas.* " & "FROM othergas"
        ' An open connection is closed and reopened, so Fill always runs on a freshly opened
        ' connection. The connection is left closed on exit.
        If oledbcnConnection.State = ConnectionState.Closed Then
            oledbcnConnection.Open()
        Else
            oledbcnConnection.Close()
            oledbcnConnection.Open()
        End If
        oledbdaAdapter.Fill(dataset)

        'Place datatable into dataview, sort it
        dataview.Table = dataset.Tables(0)
        ' Find searches on the sort key, so this sort on name must come before Find. If sName is
        ' absent, Find returns -1 and the row reads below fail.
        dataview.Sort = "name ASC"

        'Locate and retrieve data
        intIterator = dataview.Find(sName)

        dblOtherGasViscosity = CDbl(dataview(intIterator)("viscosity"))
        sOtherGasViscosityUnit = "cP"

        dblOtherGasCompressibility = CDbl(dataview(intIterator)("z"))
        dblOtherGasSpecificGravity = CDbl(dataview(intIterator)("gs"))

        dataset.Dispose()
        dataview.Dispose()

        'Maintain a clean database
        oledbcnConnection.Close()

    End Sub

    ''' <summary>
    ''' The setters overwrite the values read from the table. The next calculation uses whatever was
    ''' set last.
    ''' </summary>
    Property GetOtherGasViscosity() As Double
        Get
            Return dblOtherGasViscosity
        End Get
        Set(ByVal Value As Double)
            dblOtherGasViscosity = Value
        End Set
    End Property

    Property GetOtherGasViscosityUnit() As String
        Get
            Return sOtherGasViscosityUnit
        End Get
        Set(ByVal Value As String)
            sOtherGasViscosityUnit = Value
        End Set
    End Property

    Property GetOtherGasCompressibility() As Double
        Get
            Return dblOtherGasCompressibility
        End Get
        Set(ByVal Value As Double)
            dblOtherGasCompressibility = Value
        End Set
    End Property

    Property GetOtherGasSpecificGravity() As Double
        Get
            Return dblOtherGasSpecificGravity
        End Get
        Set(ByVal Value As Double)
            dblOtherGasSpecificGravity = Value
        End Set
    End Property

End Module
