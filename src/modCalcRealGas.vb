Option Strict Off
Option Explicit On

''' <summary>
''' Gas constants filled by SetupRealGasProperties. Until then they are 0.
''' </summary>
Module modCalcRealGas
	
	'*********************************************************************************
	'* NOTES ON REAL GAS:
	'*********************************************************************************
	'Tarque 2nd Edition, Appendix F
	
	
	'*********************************************************************************
	'* ASSUMPTIONS ON REAL GAS:
	
	'When assuming 80 MMScf/D on 10 OD meter; API Table 22
	'*********************************************************************************
	'Viscosity
	'** Inputs
	Dim dblGasConstC3 As Double = 0
	Dim dblGasConstC4 As Double = 0
	'*********************************************************************************
	'** Other
	Dim dblGasSpecificGravity As Double = 0
    Dim dblGasCriticalPressure As Double = 0
    Dim dblGasCriticalTemperature As Double = 0

    '------------------------------
    'RealGas_density
    '------------------------------
	Public Sub RealGasCalculation_Density(ByRef ProcessConditions As clsProcessCondition)
		Try
			'IDEAL_REALGAS
			Dim DensityValue As Double
			Dim dblZ As Double
			Dim dblPressurePSI As Double
			Dim dblTemperatureK As Double
			
			'Local Work
			dblZ = GasZ(ProcessConditions)
			
			'Convert the inputs
			dblPressurePSI = modConversion.ConvertPressureTo("atm(std)-A", ProcessConditions)
			dblTemperatureK = modConversion.ConvertTemperatureTo("K", ProcessConditions)
			
			'Calculate the resulting density in lb/ft^3
            DensityValue = dblGasSpecificGravity / dblZ * (0.0807223 * dblPressurePSI / (dblTemperatureK / 273.15))

            ' This is the ideal-gas form with Z from GasZ. dblPressurePSI holds atm here. For
            ' example, SG 0.6, Z 0.9, 10 atm and 273.15 K give about 0.538 lb/ft^3.
            ProcessConditions.DensityValue = DensityValue
			ProcessConditions.DensityUnit = "lb/ft^3"
			
		Catch
			MsgBox("FLUID_REALGAS - " & Err.Description, MsgBoxStyle.OkOnly, "Error")
			
		End Try
		
	End Sub
	
	''' <summary>
	''' Reduced pressure uses psi absolute and reduced temperature uses Rankine, so pc must be in
	''' psia and tc in Rankine. pc or tc equal to 0 gives Infinity.
	''' </summary>
	Private Function GasZ(ByRef ProcessConditions As clsProcessCondition) As Double
		'Calculates gas compressibility factor  using Standing-Katz correlations
		
		Dim dblTempRk As Double
		Dim dblPressurePSI As Double
		Dim dblReducedTemp As Double
		Dim dblReducedPressure As Double
		Dim intIterator As Integer
		Dim blnConverged As Boolean
		Dim dblTempZold As Double
		Dim dblTempZnew As Double
		Dim dblTempVar As Double
		
		dblTempRk = modConversion.ConvertTemperatureTo("Rk", ProcessConditions)
		dblPressurePSI = modConversion.ConvertPressureTo("psi-A", ProcessConditions)
		
		'First compute reduced pressure and temperature
		dblReducedPressure = dblPressurePSI / dblGasCriticalPressure
		dblReducedTemp = dblTempRk / dblGasCriticalTemperature
		
		'Iterate to solve for compressibility (Z)
		intIterator = 0
		blnConverged = False
		' This is a fixed-point iteration starting from Z = 1. It runs at most 25 passes and stops
		' when successive values differ by less than 0.001.
		dblTempZold = 1
		Do While Not blnConverged And intIterator < 25
			intIterator = intIterator + 1
			' When this term approaches 1, the 1/(1-h) part grows without bound. For a first pass
			' with Pr=1 and Tr=2, h=0.04335 and the new Z is about 0.973.
			dblTempVar = 0.0867 * dblReducedPressure / (dblTempZold * dblReducedTemp)
			dblTempZnew = 1 / (1 - dblTempVar) - 4.934 / dblReducedTemp ^ 1.5 * (dblTempVar / (1 + dblTempVar))
			If System.Math.Abs(dblTempZnew - dblTempZold) < 0.001 Then
				blnConverged = True
			Else
				dblTempZold = dblTempZnew
			End If
		Loop 
		' Without convergence, Z falls back to 1, which is the ideal gas value.
		If Not blnConverged Then dblTempZnew = 1 'further correction
		
		GasZ = dblTempZnew
		
	End Function
	
	
	'------------------------------
	'RealGas_Viscosity
	'------------------------------
	
	Public Sub RealGasCalculation_Viscosity(ByRef ProcessConditions As clsProcessCondition)
		'Tarque Equation 2-606
		Dim dblTemperatureK As Double
		Dim ViscosityResult As Double
		
		dblTemperatureK = modConversion.ConvertTemperatureTo("K", ProcessConditions)
		
		' C3 and C4 must be fitted for kelvin. The product is multiplied by 1000 and reported as
		' cP.
		ViscosityResult = dblGasConstC3 * dblTemperatureK ^ (dblGasConstC4) * 1000
		
		
		'Set the result
		ProcessConditions.ViscosityValue = ViscosityResult
		ProcessConditions.ViscosityUnit = "cP"
		
	End Sub
	
    Public Sub SetupRealGasProperties(ByRef oledbcnConnection As OleDb.OleDbConnection, ByRef oledbdaAdapter As OleDb.OleDbDataAdapter, ByVal sName As String)

        '-------------------------------------------------------------
        'This subroutine is set up for the *.MDB databases used in VortexSizer 2.0

        'Setup temporary objects
        Dim dataset As New DataSet
        Dim dataview As New DataView
        Dim intIterator As Integer

        'Get data
        oledbdaAdapter.SelectCommand.CommandText = "SELECT RealGas.* " & "FROM RealGas"
        If oledbcnConnection.State = ConnectionState.Closed Then
            oledbcnConnection.Open()
        Else
            oledbcnConnection.Close()
            oledbcnConnection.Open()
        End If
        oledbdaAdapter.Fill(dataset)

        'Place datatable into dataview, sort it
        dataview.Table = dataset.Tables(0)
        ' Sorting by name must precede Find. An unknown sName makes Find return -1.
        dataview.Sort = "name ASC"

        'Locate and retrieve data
        intIterator = dataview.Find(sName)

        'datavalues
        dblGasConstC3 = CDbl(dataview(intIterator)("constc3"))
        dblGasConstC4 = CDbl(dataview(intIterator)("constc4"))

        dblGasSpecificGravity = CDbl(dataview(intIterator)("gs"))
        dblGasCriticalPressure = CDbl(dataview(intIterator)("pc"))
        dblGasCriticalTemperature = CDbl(dataview(intIterator)("tc"))

        dataset.Dispose()
        dataview.Dispose()

        'Maintain a clean database
        oledbcnConnection.Close()

    End Sub

End Module
