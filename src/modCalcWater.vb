Option Strict Off
Option Explicit On

Module modCalcWater
	
	
	'*********************************************************************************
	'* NOTES ON WATER:
	'*********************************************************************************
	'Density from 60-120F - [J.A.Riggs]
	'Density               - (Saturated)                           - Perry's Chemical Engineering Handbook (1997)
	'Viscosity              - VISWATER - Water Viscosity (cP) 32-120 (Deg F) -  [J.A.Riggs]
	'
	
	'------------------------------
	'WaterSaturated_Density
	'------------------------------
	
	'Valid for Deg C using this equation (Perry's Chemical Engineering Handbook v. 7 pg. 2-99 and 2-98)
	'Valid Range - 273.15 K to Critical Point Temperature
	'Approx. +/- 0.1%
	'Critical Temperature = 647 K
	
	Public Sub WaterCalculation_Density(ByRef ProcessConditions As clsProcessCondition) 'V(L)s
		Dim dblTau, dblTemperatureC As Double
		Dim dblTauCubeRoot As Double

		'Fluid Props
		Const dblCriticalTemp As Double = 374.11 'deg C
		Const dblCriticalVolume As Double = 0.003155 'm3/kg
		Const dblSaturationK1 As Double = 3.1975
		Const dblSaturationK2 As Double = -0.3151548
		Const dblSaturationK3 As Double = -0.001203375
		Const dblSaturationK4 As Double = 0.000000000000748908
		Dim dblSaturatedWaterDensity As Double
		
		'Get then Convert the inputs
		dblTemperatureC = modConversion.ConvertTemperatureTo("deg C", ProcessConditions)
		
		'Reduced Temperature
		dblTau = dblCriticalTemp - dblTemperatureC
		' tau is in deg C below 374.11. Above that temperature tau is negative and the fractional
		' power returns NaN.
		dblTauCubeRoot = dblTau ^ (1 / 3)

		'Calculate the resulting density in Kg/m3 divided by critical volume
		dblSaturatedWaterDensity = (dblSaturationK1 + dblSaturationK2 * dblTauCubeRoot + dblSaturationK3 * dblTau + dblSaturationK4 * dblTau ^ 4) / (1 + 0.1342489 * dblTauCubeRoot + -0.003946263 * dblTau)
		
		'Convert to Lb/Ft^3 from kg/m^3 and set as output
        ProcessConditions.DensityValue = (1 / dblSaturatedWaterDensity) * 62.4279514 'Lb/Ft^3
		ProcessConditions.DensityUnit = "lb/ft^3"
		
	End Sub
	
	'------------------------------
	'Water_Viscosity
	'------------------------------
	
	'Valid for Deg F using this equation [J.A. Riggs 2003]
	'Temperatures below freezing point are set to 1.
	
	Public Sub WaterCalculation_Viscosity(ByRef ProcessConditions As clsProcessCondition)
		
		Dim viscosity As Double
		Dim dblTemperatureF As Double
		
		'Convert the inputs
		dblTemperatureF = modConversion.ConvertTemperatureTo("deg F", ProcessConditions)
		
		' Cases are tested top down, so thresholds must stay in descending order. Exactly 212 F
		' uses the second fit. For example, 100 F gives about 0.670 cP.
		Select Case dblTemperatureF
			Case Is > 212 'Above 212 it is calculated with a power curve fit
				viscosity = 83.040272 * dblTemperatureF ^ -1.0737018
				'Above 68 calculated with another power curve fit
			Case Is > 68
				viscosity = 118.33509 * dblTemperatureF ^ -1.1234488
				'Down to 32 F calculated with another power curve fit
			Case Is > 32
				viscosity = 26.44787 * dblTemperatureF ^ -0.77173993
			Case Else
				'Below freezing, is not calculated by this coefficient so sets to 1
				viscosity = 1
				MsgBox("The temperature of the water is below freezing.", MsgBoxStyle.Critical, "Temperature Error")
		End Select
		
		'Set the result
		ProcessConditions.ViscosityValue = viscosity
		ProcessConditions.ViscosityUnit = "cP"
		
	End Sub
	
End Module
