' Calculates steam density and viscosity from the temperature and pressure in a
' clsProcessCondition and writes the results back into it. Density converts to kelvin and standard
' atmospheres, then CalculateSteamDensity builds a specific volume from an ideal term plus a
' correction. CalcSteamTempFromPressure and CalculateSteamPressureFromTemperature are opposite
' saturation correlations: each overwrites the temperature or the pressure field of the same
' object, so callers choose which value is derived from the other.
Option Strict Off
Option Explicit On

Module modCalcSteam
	
	'*********************************************************************************
	'* NOTES ON SATURATED STEAM FLUID HANDLER:
	'*********************************************************************************
	'The Steam to be calculated can be saturated or superheated.
	'*********************************************************************************
	'* VARIABLE LISTS

	'*********************************************************************************
	'Saturatated Properties (Wagner and Pss 2002)
	'** Inputs
    Private sSteamType As String
    Private dblSteamTemperatureValue As Double
    Private sSteamTemperatureUnit As String
	
	'*********************************************************************************
	'Superheated Properties (Venkata Rao and Saini 1990)
	
	'------------------------------
	'Steam_Density
	'------------------------------
	Public Sub SteamCalculation_Density(ByRef ProcessConditions As clsProcessCondition)
		Dim dblPressure, dblTemperature As Double
		
		dblTemperature = ConvertTemperatureTo("K", ProcessConditions)
		
		'First we want the pressure in atm
		dblPressure = ConvertPressureTo("atm(STD)-A", ProcessConditions)
		
		'Now calculate the density of the steam:
		CalculateSteamDensity(dblTemperature, dblPressure, ProcessConditions)
		
		
	End Sub
	
	Public Sub CalcSteamTempFromPressure(ByRef ProcessConditions As clsProcessCondition) 'Return a temperature
		
		Dim dblPressureBar As Double
		Dim dblLogPressure As Double
		Dim dblCoef0, dblCoef1, dblCoef2, dblCoef3, dblCoef4 As Double
		Dim dblCoef5, dblCoef6, dblCoef7, dblCoef8 As Double
		Dim NewTemperature As Double
		
		'Convert Pressure Value to a value that can be used with the equation (psi)
		dblPressureBar = ConvertPressureTo("psi-A", ProcessConditions)
		
		'Natural log of the pressure
		dblLogPressure = Math.Log(dblPressureBar)
		
		' Despite its name, dblPressureBar holds psi absolute. The 11.526 psi threshold selects
		' one of two coefficient sets for a polynomial in ln(p). Pressure must be positive for the
		' log.
		If dblPressureBar < 11.526 Then
			dblCoef0 = 4.6223895
			dblCoef1 = 0.328791079
			dblCoef2 = -0.0317464561
			dblCoef3 = 0.00626235201
			dblCoef4 = -0.00120301371
			dblCoef5 = 0.000168077986
			dblCoef6 = -0.0000354367791
			dblCoef7 = 0.0000277471538
			dblCoef8 = -0.00000645624479
		Else
			dblCoef0 = 4.4111081
			dblCoef1 = 0.7258719
			dblCoef2 = -0.350837193
			dblCoef3 = 0.149368514
			dblCoef4 = -0.0404274452
			dblCoef5 = 0.00694505606
			dblCoef6 = -0.000733922786
			dblCoef7 = 0.0000435973695
			dblCoef8 = -0.00000111578817
		End If

		' Horner evaluation of an eighth-degree polynomial in ln(psia), giving ln of the
		' temperature. Example: at 1 psia ln(p) is 0, so only dblCoef0 remains and exp(4.6223895)
		' is about 101.7 deg F.
		NewTemperature = (((((((dblCoef8 * dblLogPressure + dblCoef7) * dblLogPressure + dblCoef6) * dblLogPressure + dblCoef5) * dblLogPressure + dblCoef4) * dblLogPressure + dblCoef3) * dblLogPressure + dblCoef2) * dblLogPressure + dblCoef1) * dblLogPressure + dblCoef0
		NewTemperature = Math.Exp(NewTemperature) 'Convert from exponential to fahrenheit
		ProcessConditions.TemperatureValue = NewTemperature
		ProcessConditions.TemperatureUnit = "deg F"
		
	End Sub
	
	''' <summary>
	''' The result is written straight into ProcessConditions, and any earlier density and unit are
	''' replaced.
	''' </summary>
	Private Sub CalculateSteamDensity(ByVal dblTemperatureK As Double, ByVal dblPressure As Double, ByRef ProcessConditions As clsProcessCondition)
		'----------------------------
		'Requires temperature in Kelvin
		'Pressure in atm
		'----------------------------
		
		Dim dblAmixed, dblBmixed, dblCmixed, dblDmixed As Double
		Dim dblTau As Double
		Dim dblVspecificVolume As Double
		Dim dblDensityCgS As Double
		
		dblTau = 1 / dblTemperatureK
		
		dblCmixed = 82.546 * dblTau - 162460 * dblTau ^ 2
		dblDmixed = 0.21828 - 126970 * dblTau ^ 2
		dblBmixed = 1.89 - 2641.62 * dblTau * 10 ^ (80870 * dblTau * dblTau)
		dblAmixed = dblBmixed + dblBmixed ^ 2 * dblCmixed * dblTau * dblPressure + dblBmixed ^ 4 * dblDmixed * dblTau ^ 3 * dblPressure ^ 3
		' 4.55504*T/p is the ideal-gas volume in cm^3/g, and dblAmixed corrects it. At 373.15 K
		' and 1 atm the ideal term is about 1700 cm^3/g. Zero pressure divides by zero.
		dblVspecificVolume = 4.55504 * dblTemperatureK / dblPressure + dblAmixed
		
		' A density of 1 g/cm^3 equals 62.428 lb/ft^3, so 62.428 divided by the cm^3/g volume
		' gives lb/ft^3. About 1700 cm^3/g gives about 0.037 lb/ft^3.
		dblDensityCgS = 1 / (dblVspecificVolume / 62.428) 'lb/ft^3
		ProcessConditions.DensityValue = dblDensityCgS
		ProcessConditions.DensityUnit = "lb/ft^3"
		
	End Sub
	
	
	'------------------------------
	'Steam_Viscosity
	'------------------------------
	
	Public Sub SteamCalculation_Viscosity(ByRef ProcessConditions As clsProcessCondition)
		Dim dblTemperatureK As Double
		Dim dblViscosityResult As Double
		
		dblTemperatureK = ConvertTemperatureTo("K", ProcessConditions)
		
		' Example: at 373.15 K, 0.001501*19.317/(1+1.1974) is about 0.0132 cP.
		dblViscosityResult = 0.001501 * Math.Sqrt(dblTemperatureK) / (1 + 446.8 / dblTemperatureK) 'Calculated as per ASME 1993 (JCI)
		
		ProcessConditions.ViscosityValue = dblViscosityResult
		ProcessConditions.ViscosityUnit = "cP"
		
	End Sub
	
	Public Sub CalculateSteamPressureFromTemperature(ByRef ProcessConditions As clsProcessCondition)
		
		Dim dblTemperatureK As Double
		Dim dblCriticalTemp As Double
		Dim dblTau As Double
		Dim dblUpperExpression As Double
		Dim dblLowerExpression As Double
		Dim dblCriticalPressurePower As Double
		Dim dblNewPressure As Double
		
		'Convert Temperature
		dblTemperatureK = ConvertTemperatureTo("K", ProcessConditions)
		
		'IAPWS-IF97 P51
		'Local Variables
		dblCriticalTemp = 647.3
		' The temperature is reduced by 647.3 K, so dblTau is 0 at that point and grows as the
		' temperature falls.
		dblTemperatureK = dblTemperatureK / dblCriticalTemp 'Need temperature / tc for formula
		dblTau = 1 - dblTemperatureK
		
		dblUpperExpression = ((((((-118.9646225 * dblTau) + 64.23285504) * dblTau + -168.1706546) * dblTau + -26.0802369) * dblTau + -7.691234564) * dblTau)
		dblLowerExpression = (((20.9750676 * dblTau) + 4.16711732) * dblTau + 1)
		' The 1e9*tau^2 term makes tau divided by this power negligible except very near tau = 0.
		dblCriticalPressurePower = 6 + 1000000000 * dblTau * dblTau
		
		' At tau = 0 both exponent terms vanish, so the result is 3208.2347586 psi absolute. It is
		' stored as gauge/absolute flag "A".
		dblNewPressure = 3208.2347586 * Math.Exp(dblUpperExpression / (dblLowerExpression * dblTemperatureK) - (dblTau / dblCriticalPressurePower))
		ProcessConditions.PressureValue = dblNewPressure
		ProcessConditions.PressureUnit = "psi"
		ProcessConditions.PressureGuageAbsolute = "A"
		
	End Sub
	
	''' <summary>
	''' Only records the name; the shown calculations take their inputs from ProcessConditions
	''' instead.
	''' </summary>
	Public Sub SetupSteamParameters(ByVal sName As String)
		sSteamType = sName
	End Sub
End Module
