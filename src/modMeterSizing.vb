''' <summary>
''' Sizes each candidate flow meter against the application's minimum, nominal and maximum process
''' conditions, then lays the results out in a grid. DoSizing walks the shared colSizedMeters
''' collection and calls the per-meter steps in a fixed order. Each step builds a throwaway
''' clsPipeData from the meter's bore, or from INSERTION_ID for non-M22 meters. It works in feet and
''' seconds, then converts back to the units held in cApplication and cDefaults. Results, warnings
''' and the ApplicationSuitability flag are written onto the clsSizedMeters object itself, and
''' FillDataGrid later reads only those stored fields.
''' </summary>
Module modMeterSizing

    ''' <summary>
    ''' Runs every sizing step for each meter in colSizedMeters. VelocityRange is not called here,
    ''' so its fields stay unset unless it is called elsewhere.
    ''' </summary>
    Public Sub DoSizing()
        For Each cMeters As clsSizedMeters In colSizedMeters
            MinimumFlow(cMeters)
            MaximumFlow(cMeters)
            DeltaPressure(cMeters)
            ReynoldsMin(cMeters)
            ReynoldsMax(cMeters)

            ' Each velocity step gets the condition set that matches its name, and stores its
            ' result in the matching Min, Nom or Max field.
            VelocityMin(cMeters, cApplication.cProcessCondMin)
            VelocityNom(cMeters, cApplication.cProcessCondNom)
            VelocityMax(cMeters, cApplication.cProcessCondMax)

            ' Must stay last, because it only reads ApplicationSuitability, which ReynoldsMin may
            ' have set to False earlier in this loop.
            ApplicationGoodness(cMeters)
        Next
    End Sub

    ''' <summary>
    ''' Finds the lowest flow the meter can measure. It takes the minimum measurable velocity in
    ''' ft/sec, multiplies it by the bore area to get ft^3/sec, and converts that into the unit the
    ''' user entered for minimum flow. The result and its unit are written onto cMeters rather than
    ''' returned.
    ''' </summary>
    Public Function MinimumFlow(ByRef cMeters As clsSizedMeters) As Double
        Dim cLocalPipeData As New clsPipeData
        Dim cDataFromInput As New clsProcessCondition
        Dim MinFlow As Double


        ' Any meter type other than MODEL_M22 takes its bore from the M23 data.
        If cMeters.MeterType = "MODEL_M22" Then
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM22.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM22.MeterInsideDiameterUnit
        Else
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM23.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM23.MeterInsideDiameterUnit
        End If

        ' Must run before the flow product below, because it fills
        ' cLocalPipeData.PipeVelocityValue in ft/sec.
        MinMeasuredVelocity(cLocalPipeData, cMeters)

        ' Area is in the square of the bore's own unit. ConvertAreaTo rescales it to feet so that
        ' velocity times area is a volume per second.
        cLocalPipeData.PipeAreaValue = CONST_PI * ((cLocalPipeData.PipeInsideDiameter / 2) ^ 2)
        cLocalPipeData.PipeAreaUnits = cLocalPipeData.ApplicationPipeUnits

        cDataFromInput.DensityValue = cApplication.cProcessCondMin.DensityValue
        cDataFromInput.DensityUnit = cApplication.cProcessCondMin.DensityUnit
        cDataFromInput.ViscosityValue = cApplication.cProcessCondMin.ViscosityValue
        cDataFromInput.ViscosityUnit = cApplication.cProcessCondMin.ViscosityUnit
        ' Example: a 2 in bore gives pi in^2, about 0.0218 ft^2. At 1 ft/sec that is about 0.0218
        ' ft^3/sec.
        cDataFromInput.FlowRateValue = cLocalPipeData.PipeVelocityValue * ConvertAreaTo("ft", cLocalPipeData)
        cDataFromInput.FlowRateUnit = "ft^3"
        cDataFromInput.FlowRateTime = "sec"

        ' The density copied above travels with the flow into ConvertFlowRateTo, alongside the
        ' entered minimum's unit and time base.
        cDataFromInput.FlowRateValue = modConversion.ConvertFlowRateTo(cApplication.cProcessCondMin.FlowRateUnit & "/" & cApplication.cProcessCondMin.FlowRateTime, cDataFromInput, cApplication)
        cDataFromInput.FlowRateUnit = cApplication.cProcessCondMin.FlowRateUnit
        cDataFromInput.FlowRateTime = cApplication.cProcessCondMin.FlowRateTime

        ' A meter minimum above the entered minimum means the low end of the process cannot be
        ' measured.
        If cDataFromInput.FlowRateValue > cApplication.cProcessCondMin.FlowRateValue Then
            cMeters.MinFlowWarning = "Entered minimum less than meter minimum"
        End If

        cMeters.MeterMinimumFlow = cDataFromInput.FlowRateValue
        cMeters.MeterMinimumFlowUnit = cDataFromInput.FlowRateUnit & "/" & cDataFromInput.FlowRateTime

        cLocalPipeData = Nothing

    End Function
    ''' <summary>
    ''' Computes the slowest velocity the meter can read, in ft/sec, and writes it into cData. It
    ''' starts from a Reynolds limit, turns that into a velocity at minimum conditions, then applies
    ''' a floor that depends on the fluid type.
    ''' </summary>
    Public Sub MinMeasuredVelocity(ByRef cData As clsPipeData, ByRef cMeters As clsSizedMeters)
        Dim MinMeasuredVel As Double
        Dim velUnit As Double

        With cMeters
            If .MeterType = "MODEL_M22" Then
                ' Every branch yields the same Reynolds limit of 5000, so meter size does not
                ' change the result here.
                Select Case .cMeterM22.MeterSizeName.ToString
                    Case "8 Inch"
                        MinMeasuredVel = 5000
                    Case "6 Inch"
                        MinMeasuredVel = 5000
                    Case Else
                        MinMeasuredVel = 5000
                End Select
            Else
                MinMeasuredVel = 5000
            End If

            If cMeters.MeterType = "MODEL_M22" Then
                ' MODEL_M22 meters use their own bore in inches. Other meters use INSERTION_ID as
                ' the diameter.
                MinMeasuredVel = CalcVelocityFromRe(MinMeasuredVel, ConvertPipeID_To("in", cData), cApplication.cProcessCondMin)
            Else
                MinMeasuredVel = CalcVelocityFromRe(MinMeasuredVel, INSERTION_ID, cApplication.cProcessCondMin)
            End If

            ' Liquid velocities are floored at 1 ft/sec. Any other fluid type falls through to the
            ' gas rule.
            If cApplication.ApplicationFluidType = "Liquid" Or cApplication.ApplicationFluidType = "Water" Or cApplication.ApplicationFluidType = "Other Liquid" Then
                If MinMeasuredVel < 1 Then
                    MinMeasuredVel = 1
                End If

            Else
                ' The gas floor is sqrt(25 / density in lb/ft^3). Example: 0.25 lb/ft^3 gives
                ' sqrt(100) = 10 ft/sec, which replaces any smaller Reynolds-based velocity.
                velUnit = Math.Sqrt(25 / ConvertDensityTo("lb/ft^3", cApplication.cProcessCondMin))
                If velUnit > MinMeasuredVel Then
                    MinMeasuredVel = velUnit
                End If
            End If
        End With

        ' The unit is always ft/sec, whatever unit cData carried before.
        cData.PipeVelocityValue = MinMeasuredVel
        cData.PipeVelocityUnit = "ft/sec"
    End Sub

    ''' <summary>
    ''' Finds the highest flow the meter can measure. It chooses a velocity limit by fluid type and
    ''' bore, multiplies it by the bore area, and converts the result into the unit the user entered
    ''' for maximum flow.
    ''' </summary>
    Public Sub MaximumFlow(ByRef cMeters As clsSizedMeters)
        Dim cLocalPipeData As New clsPipeData
        Dim cDataFromInput As New clsProcessCondition
        Dim MaxFlow As Double
        Dim maxVelocity As Double
        Dim MeterID As Double

        ' MaxFlow holds a velocity in ft/sec until it is multiplied by the area. The large start
        ' value only makes the first cap below take effect.
        MaxFlow = 15000000

        If cMeters.MeterType = "MODEL_M22" Then
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM22.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM22.MeterInsideDiameterUnit
        Else
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM23.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM23.MeterInsideDiameterUnit
        End If

        If cMeters.MeterType = "MODEL_M22" Then
            MeterID = cLocalPipeData.PipeInsideDiameter
        Else
            MeterID = INSERTION_ID
        End If

        If cApplication.ApplicationFluidType = "Liquid" Or cApplication.ApplicationFluidType = "Water" Or cApplication.ApplicationFluidType = "Other Liquid" Then
            ' For MODEL_M23 the cap applies regardless of the start value.
            If (MaxFlow > MAX_LIQUID_VEL) Or cMeters.MeterType = "MODEL_M23" Then
                MaxFlow = MAX_LIQUID_VEL
            End If
        Else
            If (MaxFlow > MAX_GAS_VEL) Or cMeters.MeterType = "MODEL_M23" Then
                MaxFlow = MAX_GAS_VEL
            End If
            ' These tests run from the widest threshold to the narrowest, so the smallest one that
            ' matches wins. Example: a gas meter with ID 0.7 passes 0.958 and 0.743 but not 0.547,
            ' and so ends on MAX_3_4_GAS_VEL.
            If MeterID <= 0.958 Then
                MaxFlow = MAX_1_GAS_VEL
            End If
            If MeterID <= 0.743 Then
                MaxFlow = MAX_3_4_GAS_VEL
            End If
            If MeterID <= 0.547 Then
                MaxFlow = MAX_1_2_GAS_VEL
            End If
            
        End If

        cLocalPipeData.PipeAreaValue = CONST_PI * ((cLocalPipeData.PipeInsideDiameter / 2) ^ 2)
        cLocalPipeData.PipeAreaUnits = cLocalPipeData.ApplicationPipeUnits

        ' Only density is copied, for use by the flow conversion. Viscosity is not needed here.
        cDataFromInput.DensityValue = cApplication.cProcessCondMax.DensityValue
        cDataFromInput.DensityUnit = cApplication.cProcessCondMax.DensityUnit

        cDataFromInput.FlowRateValue = MaxFlow * ConvertAreaTo("ft", cLocalPipeData)
        cDataFromInput.FlowRateUnit = "ft^3"
        cDataFromInput.FlowRateTime = "sec"

        cDataFromInput.FlowRateValue = modConversion.ConvertFlowRateTo(cApplication.cProcessCondMax.FlowRateUnit & "/" & cApplication.cProcessCondMax.FlowRateTime, cDataFromInput, cApplication)
        cDataFromInput.FlowRateUnit = cApplication.cProcessCondMax.FlowRateUnit
        cDataFromInput.FlowRateTime = cApplication.cProcessCondMax.FlowRateTime

        cMeters.MeterMaximumFlow = cDataFromInput.FlowRateValue
        cMeters.MeterMaximumFlowUnit = cDataFromInput.FlowRateUnit & "/" & cDataFromInput.FlowRateTime

        ' A meter maximum below the entered maximum means the top of the process range exceeds the
        ' meter.
        If cDataFromInput.FlowRateValue < cApplication.cProcessCondMax.FlowRateValue Then
            cMeters.MaxFlowWarning = "Entered maximum greater than meter maximum"
        End If

        cLocalPipeData = Nothing
        cDataFromInput = Nothing
    End Sub
    ''' <summary>
    ''' Estimates the pressure drop across the meter at maximum conditions. It uses 0.00024 ×
    ''' density (lb/ft^3) × velocity² (ft/sec) in psi absolute, then converts to the output unit set
    ''' in cDefaults.
    ''' </summary>
    Public Sub DeltaPressure(ByRef cMeters As clsSizedMeters)
        Dim cLocalPipeData As New clsPipeData
        Dim cDataFromInput As New clsProcessCondition
        Dim cDataFromInput_ID_Check As New clsPipeData
        Dim d_P As Double

        If cMeters.MeterType = "MODEL_M22" Then
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM22.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM22.MeterInsideDiameterUnit
            ' For MODEL_M22 both variables point at one object. A velocity written through the
            ' check variable is therefore the velocity read from cLocalPipeData in the formula
            ' below.
            cDataFromInput_ID_Check = cLocalPipeData
        Else
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM23.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM23.MeterInsideDiameterUnit
            cDataFromInput_ID_Check.PipeInsideDiameter = INSERTION_ID
            cDataFromInput_ID_Check.ApplicationPipeUnits = "in"
        End If

        ' Area is in square inches, because the bore is converted to inches first.
        cLocalPipeData.PipeAreaValue = CONST_PI * ((ConvertPipeID_To("in", cLocalPipeData) / 2) ^ 2)
        cLocalPipeData.PipeAreaUnits = "in"

        ' For an M23 meter, an area above 25 in^2 (a bore above about 5.64 in) gives a drop of
        ' zero with no velocity check.
        If cMeters.MeterType = "MODEL_M23" And cLocalPipeData.PipeAreaValue > 25 Then
            d_P = 0
        Else
            ' The velocity check runs here, but its result is not stored by this method.
            cDataFromInput_ID_Check.PipeVelocityValue = FluidCalculation_Velocity(cLocalPipeData, cApplication.cProcessCondMax)
            cDataFromInput_ID_Check.PipeVelocityUnit = "ft/sec"
            CheckVelocity(cDataFromInput_ID_Check, cMeters)
            ' Example: water at 62.4 lb/ft^3 and 10 ft/sec gives 0.00024 × 62.4 × 100 ≈ 1.50 psi.
            d_P = 0.00024 * ConvertDensityTo("lb/ft^3", cApplication.cProcessCondMax) * cLocalPipeData.PipeVelocityValue ^ 2
        End If

        cDataFromInput.PressureValue = d_P
        cDataFromInput.PressureUnit = "psi"
        cDataFromInput.PressureGuageAbsolute = "A"

        ' The "-A" suffix keeps the target absolute, matching the "A" flag set on the source
        ' pressure.
        d_P = modConversion.ConvertPressureTo(cDefaults.OutputPressureDrop & "-A", cDataFromInput)
        cMeters.PressureDrop = d_P
        cMeters.PressureDropUnits = cDefaults.OutputPressureDrop & "-A"

        cLocalPipeData = Nothing
        cDataFromInput_ID_Check = Nothing
        cDataFromInput = Nothing
    End Sub
    ''' <summary>
    ''' Computes the Reynolds number at minimum conditions and grades it. Below 5000, the rating is
    ''' zeroed, a warning is set and the meter is marked unsuitable. From 5000 up to 20000, 25 is
    ''' taken off the rating. At 20000 or above, 10 is taken off.
    ''' </summary>
    Public Sub ReynoldsMin(ByRef cMeters As clsSizedMeters)
        Dim cLocalPipeData As New clsPipeData
        Dim cDataFromInput_ID_Check As New clsPipeData
        Dim ReynoldsNum As Double
        Dim rey As Double

        With cMeters
            If cMeters.MeterType = "MODEL_M22" Then
                cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM22.MeterInsideDiameter
                cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM22.MeterInsideDiameterUnit
                cDataFromInput_ID_Check = cLocalPipeData
            Else
                cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM23.MeterInsideDiameter
                cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM23.MeterInsideDiameterUnit
                cDataFromInput_ID_Check.PipeInsideDiameter = INSERTION_ID
                cDataFromInput_ID_Check.ApplicationPipeUnits = "in"
            End If

            ' Velocity comes from the meter bore, but the Reynolds number below uses the check
            ' object's diameter: the bore for M22, INSERTION_ID otherwise.
            cDataFromInput_ID_Check.PipeVelocityValue = FluidCalculation_Velocity(cLocalPipeData, cApplication.cProcessCondMin)
            cDataFromInput_ID_Check.PipeVelocityUnit = "ft/sec"

            ReynoldsNum = CalculateReynoldsNumber(cDataFromInput_ID_Check, cApplication.cProcessCondMin)

            ' And binds tighter than Or, so this reads (M22 with a bore under 3 in) or any M23.
            If cMeters.MeterType = "MODEL_M22" And ConvertPipeID_To("in", cDataFromInput_ID_Check) < 3 Or cMeters.MeterType = "MODEL_M23" Then

                ' Only this branch resets the rating to 0 first. Example: Re = 12000 leaves -25
                ' here, but in the other branch it subtracts 25 from whatever rating cMeters
                ' already held.
                .MinReyRating = 0
                rey = ReynoldsNum
                If rey < 5000 Then
                    .MinReyRating = 0
                    .MinReyWarning = "Below minimum Reynolds value"
                    .ApplicationSuitability = False
                ElseIf rey < 20000 Then
                    .MinReyRating = .MinReyRating - 25
                    .MinReyWarning = "Low Reynolds value"
                Else
                    .MinReyRating = .MinReyRating - 10
                End If
            Else
                ' The grading matches the branch above, except the rating is not reset before the
                ' deductions.
                rey = ReynoldsNum
                If rey < 5000 Then
                    .MinReyRating = 0
                    .MinReyWarning = "Below minimum Reynolds value"
                    .ApplicationSuitability = False
                ElseIf rey < 20000 Then
                    .MinReyRating = .MinReyRating - 25
                    .MinReyWarning = "Low Reynolds value"
                Else
                    .MinReyRating = .MinReyRating - 10
                End If
            End If

            ' The raw number is stored in every case, including when it is below 5000.
            .MinimumReynolds = ReynoldsNum

        End With

        cLocalPipeData = Nothing
        cDataFromInput_ID_Check = Nothing
    End Sub
    ''' <summary>
    ''' Stores the Reynolds number at maximum conditions without grading it or setting any warning.
    ''' </summary>
    Public Sub ReynoldsMax(ByRef cMeters As clsSizedMeters)
        Dim cLocalPipeData As New clsPipeData
        Dim cDataFromInput_ID_Check As New clsPipeData
        Dim ReynoldsNum As Double

        If cMeters.MeterType = "MODEL_M22" Then
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM22.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM22.MeterInsideDiameterUnit
            cDataFromInput_ID_Check = cLocalPipeData
        Else
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM23.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM23.MeterInsideDiameterUnit
            cDataFromInput_ID_Check.PipeInsideDiameter = INSERTION_ID
            cDataFromInput_ID_Check.ApplicationPipeUnits = "in"
        End If
        cDataFromInput_ID_Check.PipeVelocityValue = FluidCalculation_Velocity(cLocalPipeData, cApplication.cProcessCondMax)
        cDataFromInput_ID_Check.PipeVelocityUnit = "ft/sec"
        ReynoldsNum = CalculateReynoldsNumber(cDataFromInput_ID_Check, cApplication.cProcessCondMax)
        cMeters.MaximumReynolds = ReynoldsNum

        cLocalPipeData = Nothing
        cDataFromInput_ID_Check = Nothing
    End Sub
    ''' <summary>
    ''' Computes the velocity through the meter for the given conditions. It records the result of
    ''' CheckVelocity as the minimum velocity warning, then stores the velocity in the output
    ''' length/time unit from cDefaults.
    ''' </summary>
    Public Sub VelocityMin(ByRef cMeters As clsSizedMeters, ByRef ProcessConditions As clsProcessCondition)

        Dim cLocalPipeData As New clsPipeData
        Dim cDataFromInput_ID_Check As New clsPipeData

        If cMeters.MeterType = "MODEL_M22" Then
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM22.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM22.MeterInsideDiameterUnit
            ' Same sharing as in DeltaPressure: for MODEL_M22 the velocity set on the check object
            ' is also the one converted from cLocalPipeData.
            cDataFromInput_ID_Check = cLocalPipeData
        Else
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM23.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM23.MeterInsideDiameterUnit
            cDataFromInput_ID_Check.PipeInsideDiameter = INSERTION_ID
            cDataFromInput_ID_Check.ApplicationPipeUnits = "in"
        End If

        cDataFromInput_ID_Check.PipeVelocityValue = FluidCalculation_Velocity(cLocalPipeData, ProcessConditions)
        cDataFromInput_ID_Check.PipeVelocityUnit = "ft/sec"
        cMeters.MinVelocityWarning = CheckVelocity(cDataFromInput_ID_Check, cMeters)

        ' The unit string is built as "length/time" from cDefaults, and the same string is stored
        ' as the unit field.
        cMeters.MinimumVelocity = ConvertVelocityTo(cDefaults.OutputVelocityLength.ToString & "/" & cDefaults.OutputVelocityTime.ToString, cLocalPipeData)
        cMeters.MinimumVelocityUnit = cDefaults.OutputVelocityLength.ToString & "/" & cDefaults.OutputVelocityTime.ToString

        cLocalPipeData = Nothing
        cDataFromInput_ID_Check = Nothing
    End Sub
    ''' <summary>
    ''' Same steps as VelocityMin, for the nominal velocity and its warning.
    ''' </summary>
    Public Sub VelocityNom(ByRef cMeters As clsSizedMeters, ByRef ProcessConditions As clsProcessCondition)
        Dim cLocalPipeData As New clsPipeData
        Dim cDataFromInput_ID_Check As New clsPipeData

        If cMeters.MeterType = "MODEL_M22" Then
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM22.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM22.MeterInsideDiameterUnit
            cDataFromInput_ID_Check = cLocalPipeData
        Else
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM23.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM23.MeterInsideDiameterUnit
            cDataFromInput_ID_Check.PipeInsideDiameter = INSERTION_ID
            cDataFromInput_ID_Check.ApplicationPipeUnits = "in"
        End If

        cDataFromInput_ID_Check.PipeVelocityValue = FluidCalculation_Velocity(cLocalPipeData, ProcessConditions)
        cDataFromInput_ID_Check.PipeVelocityUnit = "ft/sec"
        cMeters.NomVelocityWarning = CheckVelocity(cDataFromInput_ID_Check, cMeters)
        cMeters.NominalVelocity = ConvertVelocityTo(cDefaults.OutputVelocityLength.ToString & "/" & cDefaults.OutputVelocityTime.ToString, cLocalPipeData)
        cMeters.NominalVelocityUnit = cDefaults.OutputVelocityLength.ToString & "/" & cDefaults.OutputVelocityTime.ToString

        cLocalPipeData = Nothing
        cDataFromInput_ID_Check = Nothing
    End Sub
    ''' <summary>
    ''' Same steps as VelocityMin, for the maximum velocity and its warning.
    ''' </summary>
    Public Sub VelocityMax(ByRef cMeters As clsSizedMeters, ByRef ProcessConditions As clsProcessCondition)
        Dim cLocalPipeData As New clsPipeData
        Dim cDataFromInput_ID_Check As New clsPipeData

        If cMeters.MeterType = "MODEL_M22" Then
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM22.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM22.MeterInsideDiameterUnit
            cDataFromInput_ID_Check = cLocalPipeData
        Else
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM23.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM23.MeterInsideDiameterUnit
            cDataFromInput_ID_Check.PipeInsideDiameter = INSERTION_ID
            cDataFromInput_ID_Check.ApplicationPipeUnits = "in"
        End If

        cDataFromInput_ID_Check.PipeVelocityValue = FluidCalculation_Velocity(cLocalPipeData, ProcessConditions)
        cDataFromInput_ID_Check.PipeVelocityUnit = "ft/sec"
        cMeters.MaxVelocityWarning = CheckVelocity(cDataFromInput_ID_Check, cMeters)
        cMeters.MaximumVelocity = ConvertVelocityTo(cDefaults.OutputVelocityLength.ToString & "/" & cDefaults.OutputVelocityTime.ToString, cLocalPipeData)
        cMeters.MaximumVelocityUnit = cDefaults.OutputVelocityLength.ToString & "/" & cDefaults.OutputVelocityTime.ToString

        cLocalPipeData = Nothing
        cDataFromInput_ID_Check = Nothing
    End Sub
    ''' <summary>
    ''' Rates how much of the meter's usable velocity span the process covers. The result is (max −
    ''' min process velocity) divided by (velocity limit − minimum measurable velocity), as a
    ''' percentage. It reads the stored MinimumVelocity and MaximumVelocity, so it needs VelocityMin
    ''' and VelocityMax to have run first.
    ''' </summary>
    Public Sub VelocityRange(ByRef cMeters As clsSizedMeters)
        Dim cLocalPipeData As New clsPipeData
        Dim cMaxVelocityData As clsPipeData
        Dim cMinVelocityData As clsPipeData
        Dim cDataRange As New clsPipeData
        Dim maxVelLimit As Double
        Dim velRangePercent As Double

        cMinVelocityData = New clsPipeData
        cMaxVelocityData = New clsPipeData

        If cMeters.MeterType = "MODEL_M22" Then
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM22.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM22.MeterInsideDiameterUnit
            cDataRange = cLocalPipeData
        Else
            cLocalPipeData.PipeInsideDiameter = cMeters.cMeterM23.MeterInsideDiameter
            cLocalPipeData.ApplicationPipeUnits = cMeters.cMeterM23.MeterInsideDiameterUnit
            cDataRange.PipeInsideDiameter = INSERTION_ID
            cDataRange.ApplicationPipeUnits = "in"
        End If

        ' The stored velocities are in the output unit, so they are brought back to ft/sec to
        ' match the limits.
        cMinVelocityData.PipeVelocityValue = cMeters.MinimumVelocity
        cMinVelocityData.PipeVelocityUnit = cMeters.MinimumVelocityUnit
        cMaxVelocityData.PipeVelocityValue = cMeters.MaximumVelocity
        cMaxVelocityData.PipeVelocityUnit = cMeters.MaximumVelocityUnit

        cMinVelocityData.PipeVelocityValue = ConvertVelocityTo("ft/sec", cMinVelocityData)
        cMinVelocityData.PipeVelocityUnit = "ft/sec"

        cMaxVelocityData.PipeVelocityValue = ConvertVelocityTo("ft/sec", cMaxVelocityData)
        cMaxVelocityData.PipeVelocityUnit = "ft/sec"

        ' Same fluid split as MaximumFlow, but gas limits are stepped by the ID in inches and
        ' include a 1.51 in step. The narrowest matching threshold wins.
        If cApplication.ApplicationFluidType = "Liquid" Or cApplication.ApplicationFluidType = "Water" Or cApplication.ApplicationFluidType = "Other Liquid" Then
            maxVelLimit = MAX_LIQUID_VEL
        Else
            maxVelLimit = MAX_GAS_VEL
            If (ConvertPipeID_To("in", cDataRange) <= 1.51) Then
                maxVelLimit = MAX_1_5_GAS_VEL
            End If
            If ConvertPipeID_To("in", cDataRange) <= 0.958 Then
                maxVelLimit = MAX_1_GAS_VEL
            End If
            If ConvertPipeID_To("in", cDataRange) <= 0.743 Then
                maxVelLimit = MAX_3_4_GAS_VEL
            End If
            If ConvertPipeID_To("in", cDataRange) <= 0.547 Then
                maxVelLimit = MAX_1_2_GAS_VEL
            End If
        End If

        ' Fills cDataRange with the minimum measurable velocity in ft/sec. It must run before the
        ' percentage, which reads that value.
        MinMeasuredVelocity(cDataRange, cMeters)

        ' Example: 30 and 5 ft/sec with a 100 ft/sec limit and a 2 ft/sec floor give 25 / 98 × 100
        ' ≈ 25.5%. If the limit equals the floor, a positive span divides to infinity, which lands
        ' in the over-ranged case.
        velRangePercent = ((cMaxVelocityData.PipeVelocityValue - cMinVelocityData.PipeVelocityValue) / (maxVelLimit - ConvertVelocityTo("ft/sec", cDataRange))) * 100

        With cMeters
            ' Below 20% gives the stronger warning, and 20% to under 40% the milder one. From 40%
            ' to 100% no warning is written, so an earlier value is kept.
            If velRangePercent < 40 Then
                If velRangePercent < 20 Then
                    .VelRangeWarning = "Much Lower Than The Recommended 50%"
                Else
                    .VelRangeWarning = "Lower Than The Recommended 50%"
                End If
            End If
            ' Over 100% overrides any low-range text and marks the meter unsuitable.
            If velRangePercent > 100 Then
                .VelRangeWarning = "The Meter Is Over-ranged"
                .ApplicationSuitability = False
            End If
            .VelocityRange = velRangePercent
            .VelocityRangeUnits = "%"
        End With

        cMinVelocityData = Nothing
        cMaxVelocityData = Nothing
        cLocalPipeData = Nothing
        cDataRange = Nothing
    End Sub
    ''' <summary>
    ''' Turns the ApplicationSuitability flag into display text and the AppWarning flag. It does not
    ''' set the suitability flag in either direction.
    ''' </summary>
    Public Sub ApplicationGoodness(ByRef cMeters As clsSizedMeters)
        If cMeters.ApplicationSuitability = False Then
            cMeters.ApplicationWarning = "Less Suitable"
            cMeters.AppWarning = True
        Else
            cMeters.ApplicationWarning = "Good"
            cMeters.AppWarning = False
        End If
    End Sub
    ''' <summary>
    ''' Builds eleven grid rows, each with a label in column 0 and one column per meter. It loads
    ''' them into the grid and hides the columns no meter uses.
    ''' </summary>
    Public Sub FillDataGrid(ByRef dgvSizedMeters As DataGridView, ByRef colMeters As Collection)
        Dim cMeter As clsSizedMeters
        Dim Idx As Integer
        Dim index As Integer
        Dim datagridColMax As Integer

        ' Each array holds 12 cells: the label plus up to 11 meters. A twelfth meter would index
        ' past the end and throw.
        Dim rowMeterType(11) As String
        Dim rowMeterSize(11) As String
        Dim rowWarning(11) As String
        Dim rowMinFlow(11) As String
        Dim rowMaxFlow(11) As String
        Dim rowDeltaP(11) As String
        Dim rowMinRe(11) As String
        Dim rowMaxRe(11) As String
        Dim rowMinVel(11) As String
        Dim rowNomVel(11) As String
        Dim rowMaxVel(11) As String
        Dim dataView As New DataView
        Dim colur As Drawing.Color

        Dim dataGridViewCellStyle = New DataGridViewCellStyle()
        dataGridViewCellStyle.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        rowMeterType(0) = "Meter Type"
        rowMeterSize(0) = "Size"
        rowWarning(0) = "Usable Meter"
        rowMinFlow(0) = "Meter Minimum Flow"
        rowMaxFlow(0) = "Meter Maximum Flow"
        ' Condition values are shown as entered, unformatted, next to their unit and time base.
        rowDeltaP(0) = "Pressure Drop @ " & cApplication.cProcessCondMax.FlowRateValue & " " & cApplication.cProcessCondMax.FlowRateUnit & "/" & cApplication.cProcessCondMax.FlowRateTime
        rowMinRe(0) = "Minimum Reynolds"
        rowMaxRe(0) = "Maximum Reynolds"
        rowMinVel(0) = "Min Velocity @ " & cApplication.cProcessCondMin.FlowRateValue & " " & cApplication.cProcessCondMin.FlowRateUnit & "/" & cApplication.cProcessCondMin.FlowRateTime
        rowNomVel(0) = "Nom Velocity @ " & cApplication.cProcessCondNom.FlowRateValue & " " & cApplication.cProcessCondNom.FlowRateUnit & "/" & cApplication.cProcessCondNom.FlowRateTime
        rowMaxVel(0) = "Max Velocity @ " & cApplication.cProcessCondMax.FlowRateValue & " " & cApplication.cProcessCondMax.FlowRateUnit & "/" & cApplication.cProcessCondMax.FlowRateTime

        Idx = 0
        ' Idx starts at 1 for the first meter, so meter columns follow the label column in
        ' collection order.
        For Each cMeter In colMeters
            Idx = Idx + 1

            If cMeter.MeterType = "MODEL_M22" Then
                rowMeterType(Idx) = "In-line"
                rowMeterSize(Idx) = cMeter.cMeterM22.MeterSizeName
            Else
                rowMeterType(Idx) = "Insertion"
                rowMeterSize(Idx) = cMeter.cMeterM23.MeterSizeName
            End If

            rowWarning(Idx) = cMeter.ApplicationWarning

            ' DataView.Find needs Sort set on the searched column. A hit means the entered flow
            ' unit is a mass unit, so the mass digit format is used. A miss (-1) uses the volume
            ' format.
            dataView.Table = dsgDataSetUnits.Tables("mass")
            dataView.Sort = "abbrv ASC"
            index = dataView.Find(cApplication.cProcessCondMin.FlowRateUnit)

            If index = -1 Then
                rowMinFlow(Idx) = Format(cMeter.MeterMinimumFlow, cDefaults.VolumeDisplayDigitsFormat.ToString) & " " & cMeter.MeterMinimumFlowUnit
            Else
                rowMinFlow(Idx) = Format(cMeter.MeterMinimumFlow, cDefaults.MassDisplayDigitsFormat.ToString) & " " & cMeter.MeterMinimumFlowUnit
            End If

            dataView.Table = dsgDataSetUnits.Tables("mass")
            dataView.Sort = "abbrv ASC"
            index = dataView.Find(cApplication.cProcessCondMax.FlowRateUnit)

            If index = -1 Then
                rowMaxFlow(Idx) = Format(cMeter.MeterMaximumFlow, cDefaults.VolumeDisplayDigitsFormat.ToString) & " " & cMeter.MeterMaximumFlowUnit
            Else
                rowMaxFlow(Idx) = Format(cMeter.MeterMaximumFlow, cDefaults.MassDisplayDigitsFormat.ToString) & " " & cMeter.MeterMaximumFlowUnit
            End If

            rowDeltaP(Idx) = Format(cMeter.PressureDrop, cDefaults.PressureDisplayDigitsFormat.ToString) & " " & cMeter.PressureDropUnits
            rowMinRe(Idx) = Format(cMeter.MinimumReynolds, cDefaults.UnitlessDisplayDigitsFormat.ToString)
            rowMaxRe(Idx) = Format(cMeter.MaximumReynolds, cDefaults.UnitlessDisplayDigitsFormat.ToString)
            rowMinVel(Idx) = Format(cMeter.MinimumVelocity, cDefaults.VelocityDisplayDigitsFormat.ToString) & " " & cMeter.MinimumVelocityUnit
            rowNomVel(Idx) = Format(cMeter.NominalVelocity, cDefaults.VelocityDisplayDigitsFormat.ToString) & " " & cMeter.NominalVelocityUnit
            rowMaxVel(Idx) = Format(cMeter.MaximumVelocity, cDefaults.VelocityDisplayDigitsFormat.ToString) & " " & cMeter.MaximumVelocityUnit
        Next

        ' Every column is made visible first, so columns hidden by a previous, larger result come
        ' back.
        For datagridColMax = 0 To dgvSizedMeters.ColumnCount - 1
            dgvSizedMeters.Columns(datagridColMax).Visible = True
        Next

        With dgvSizedMeters
            ' The row order here fixes which row is which. The styling below assumes rows 0 and 1
            ' are meter type and size.
            .Rows.Clear()
            .RowHeadersVisible = False
            .Rows.Add(rowMeterType)
            .Rows.Add(rowMeterSize)
            .Rows.Add(rowWarning)
            .Rows.Add(rowMinFlow)
            .Rows.Add(rowMaxFlow)
            .Rows.Add(rowDeltaP)
            .Rows.Add(rowMinRe)
            .Rows.Add(rowMaxRe)
            .Rows.Add(rowMinVel)
            .Rows.Add(rowNomVel)
            .Rows.Add(rowMaxVel)
        End With

        dgvSizedMeters.Rows(0).DefaultCellStyle = dataGridViewCellStyle
        dgvSizedMeters.Rows(1).DefaultCellStyle = dataGridViewCellStyle

        ' Columns after the last meter are hidden. Example: 3 meters in a 12-column grid leave
        ' columns 4 to 11 hidden.
        For datagridColMax = colMeters.Count + 1 To dgvSizedMeters.ColumnCount - 1
            dgvSizedMeters.Columns(datagridColMax).Visible = False
        Next
    End Sub

End Module
