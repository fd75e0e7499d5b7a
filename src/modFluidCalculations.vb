''' <summary>
''' Computes pipe flow quantities: velocity from volumetric flow and bore area, Reynolds number from
''' that velocity, velocity back from a Reynolds number, and a velocity range check.
''' FluidCalculation_Velocity stores the velocity on the clsPipeData object, and
''' CalculateReynoldsNumber and CheckVelocity read it back, so it must run first. Inputs are
''' converted to fixed units before use, and CheckVelocity also reads the global cApplication.
''' </summary>
Module modFluidCalculations

    Function FluidCalculation_Velocity(ByRef PipeData As clsPipeData, ByRef ProcessConditions As clsProcessCondition) As Double

        'Declare Variables
        Dim dblVolumetricFlowRate, dblPipeArea As Double

        'Get Volumetric Flow Rate
        dblVolumetricFlowRate = ConvertFlowRateTo("ft^3/sec", ProcessConditions, cApplication)

        'Calculate Pipe Cross Sectional Area
        dblPipeArea = CONST_PI * (ConvertPipeID_To("ft", PipeData) / 2) ^ 2
        ' Example: a 0.5 ft bore gives pi*0.25^2 ≈ 0.196 ft^2, so a flow of 1 ft^3/sec yields
        ' about 5.09 ft/sec. A zero bore makes the Double division return Infinity rather than
        ' throw.
        PipeData.PipeAreaValue = dblPipeArea
        PipeData.PipeAreaUnits = "ft^2"
        'Calculate Velocity
        PipeData.PipeVelocityValue = dblVolumetricFlowRate / dblPipeArea
        PipeData.PipeVelocityUnit = "ft/sec"

        FluidCalculation_Velocity = PipeData.PipeVelocityValue

    End Function

    Public Function CalcVelocityFromRe(ByVal dblCalcRe As Double, ByVal dblInsideDiameter As Double, ByRef ProcessConditions As clsProcessCondition) As Double

        Const FACTOR1 As Double = 0.0080636616
        Dim dblFLD1 As Double
        Dim dblDensity As Double
        Dim dblVelocity As Double

        dblFLD1 = ConvertViscosityTo("cP", ProcessConditions)
        dblDensity = ConvertDensityTo("lb/ft^3", ProcessConditions)

        ' This is the inverse of CalculateReynoldsNumber with the same FACTOR1, so
        ' dblInsideDiameter must be in inches for the result to be in ft/sec.
        dblVelocity = dblCalcRe * FACTOR1 * dblFLD1 / ((dblInsideDiameter * dblDensity))
        CalcVelocityFromRe = dblVelocity

    End Function
    Public Function CheckVelocity(ByRef SensorHead As clsPipeData, ByRef cMeters As clsSizedMeters) As String

        Dim dblValue As Double
        Dim dblVelValue As Double
        Dim strAnswer As String = ""
        Dim fVelocityHigh As Boolean

        'Convert Velocity
        dblVelValue = ConvertVelocityTo("ft/sec", SensorHead)


        If cApplication.ApplicationFluidType = "Liquid" Or cApplication.ApplicationFluidType = "Water" Or _
            cApplication.ApplicationFluidType = "Other Liquid" Then
            If dblVelValue > MAX_LIQUID_VEL Then
                strAnswer = "Velocity High"
                cMeters.ApplicationSuitability = False
            ElseIf dblVelValue < 1 Then
                strAnswer = "Velocity Low"
                cMeters.ApplicationSuitability = False
            End If

        Else
            ' And binds tighter than Or, so each bore threshold pairs only with its own limit, and
            ' a smaller bore falls under every larger threshold too; a 0.9 in bore must stay under
            ' MAX_GAS_VEL, MAX_1_5_GAS_VEL and MAX_1_GAS_VEL.
            fVelocityHigh = dblVelValue > MAX_GAS_VEL Or ConvertPipeID_To("in", SensorHead) <= 1.51 And dblVelValue > MAX_1_5_GAS_VEL Or _
                        ConvertPipeID_To("in", SensorHead) <= 0.958 And dblVelValue > MAX_1_GAS_VEL Or ConvertPipeID_To("in", SensorHead) <= 0.743 And _
                        dblVelValue > MAX_3_4_GAS_VEL Or ConvertPipeID_To("in", SensorHead) <= 0.547 And dblVelValue > MAX_1_2_GAS_VEL
            If fVelocityHigh Then
                strAnswer = "Velocity High"
                cMeters.ApplicationSuitability = False
            Else
                ' The gas low-velocity test uses velocity squared times density at the minimum
                ' process condition; for example, 10 ft/sec at 0.2 lb/ft^3 gives 20, which is
                ' below 25 and fails.
                dblValue = (dblVelValue ^ 2) * ConvertDensityTo("lb/ft^3", cApplication.cProcessCondMin)
                If dblValue < 25 Then
                    strAnswer = "Velocity Low"
                    cMeters.ApplicationSuitability = False

                End If
            End If

        End If

        ' An empty string means within limits, and ApplicationSuitability is only ever set False
        ' here.
        CheckVelocity = strAnswer

    End Function

    Function CalculateReynoldsNumber(ByRef PipeData As clsPipeData, ByRef ProcessConditions As clsProcessCondition) As Double

        Const FACTOR1 As Double = 0.0080636616
        Dim dblVelocity, dblFLD1, dblPipeID, dblDensity As Double

        dblVelocity = ConvertVelocityTo("ft/sec", PipeData)
        dblFLD1 = ConvertViscosityTo("cp", ProcessConditions)
        dblPipeID = ConvertPipeID_To("in", PipeData)
        dblDensity = ConvertDensityTo("lb/ft^3", ProcessConditions)

        CalculateReynoldsNumber = dblVelocity * dblPipeID * dblDensity / (FACTOR1 * dblFLD1)

    End Function

End Module
