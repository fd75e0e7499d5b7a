''' <summary>
''' Converts process and pipe values between units using rows of the shared dsgDataSetUnits dataset,
''' one table per quantity, looked up by their abbrv column. Most functions take a value to a base
''' unit as (value + from offset) * from factor, then to the target as base / to factor - to offset.
''' Velocity and flow split "a/b" unit strings and combine length or flow factors with TimeBase
''' factors. Pressure converts between gauge and absolute by adding or subtracting the barometric
''' pressure from cDefaults. Flow rate also reads the Flow table's offset column as a type code and
''' bridges actual, mass, standard and normal flows with density ratios.
''' </summary>
Module modConversion
    ''' <summary>
    ''' Returns the process density expressed in sUnit. The ProcessCondition argument is only read
    ''' here, even though it is passed ByRef.
    ''' </summary>
    Public Function ConvertDensityTo(ByVal sUnit As String, ByRef ProcessCondition As clsProcessCondition) As Double

        Dim density_to_factor As Double
        Dim density_from_factor As Double
        Dim density_to_offset As Double
        Dim density_from_offset As Double
        Dim dView As DataView = New DataView

        dView.Table = dsgDataSetUnits.Tables("Density")
        dView.Sort = "abbrv ASC"
        Dim value As Integer

        ' Find returns -1 when the abbreviation is absent, and indexing the view with -1 then
        ' fails. Every unit string passed in must therefore exist exactly in the abbrv column.
        value = dView.Find(sUnit)

        'get factor and offset from table
        density_to_factor = dView(value)("factor")
        density_to_offset = dView(value)("offset")

        'get factor and offset from table
        value = dView.Find(ProcessCondition.DensityUnit)
        density_from_factor = dView(value)("factor")
        density_from_offset = dView(value)("offset")

        Dim density As Double
        ' The from step and the to step are exact inverses, so converting to the same unit returns
        ' the input. For example, with value 3, from offset 0 and from factor 2, the base is 6;
        ' with to factor 3 and to offset 1, the result is 6 / 3 - 1 = 1.
        density = ((ProcessCondition.DensityValue + density_from_offset)) * (density_from_factor)
        density = (density / density_to_factor) - density_to_offset

        ' Only the view is disposed. The table belongs to the shared dataset and stays loaded for
        ' the next call.
        dView.Dispose()
        dView = Nothing

        Return density

    End Function
    ''' <summary>
    ''' Uses the same offset-and-factor scheme as ConvertDensityTo, applied to the Viscosity table
    ''' and the process viscosity value.
    ''' </summary>
    Public Function ConvertViscosityTo(ByVal sUnit As String, ByRef ProcessConditions As clsProcessCondition) As Double
        Dim viscosity_to_factor As Double
        Dim viscosity_from_factor As Double
        Dim viscosity_to_offset As Double
        Dim viscosity_from_offset As Double
        Dim dView As DataView = New DataView

        dView.Table = dsgDataSetUnits.Tables("Viscosity")
        dView.Sort = "abbrv ASC"
        Dim value As Integer

        value = dView.Find(sUnit)

        'get factor and offset from table
        viscosity_to_factor = dView(value)("factor")
        viscosity_to_offset = dView(value)("offset")

        'get factor and offset from table
        value = dView.Find(ProcessConditions.ViscosityUnit)
        viscosity_from_factor = dView(value)("factor")
        viscosity_from_offset = dView(value)("offset")

        Dim viscosity As Double
        viscosity = ((ProcessConditions.ViscosityValue + viscosity_from_offset)) * (viscosity_from_factor)
        viscosity = (viscosity / viscosity_to_factor) - viscosity_to_offset

        dView.Dispose()
        dView = Nothing

        Return viscosity

    End Function

    ''' <summary>
    ''' Returns the pipe velocity in sUnit. Both unit strings must have the form length/time;
    ''' offsets are not used here.
    ''' </summary>
    Public Function ConvertVelocityTo(ByVal sUnit As String, ByRef PipeData As clsPipeData) As Double

        Dim vel_to_factor As Double
        Dim vel_from_factor As Double
        Dim dView As DataView = New DataView
        Dim value As Integer

        Dim vel_to_length As String
        Dim vel_to_time As String
        Dim vel_from_length As String
        Dim vel_from_time As String

        ' The split happens at the first "/". If sUnit has no "/", InStr returns 0 and Left
        ' receives -1, which raises an error.
        vel_to_length = Left(sUnit, InStr(1, sUnit, "/") - 1)
        vel_to_time = Right(sUnit, Len(sUnit) - InStr(1, sUnit, "/"))
        vel_from_length = Left(PipeData.PipeVelocityUnit, InStr(1, PipeData.PipeVelocityUnit, "/") - 1)
        vel_from_time = Right(PipeData.PipeVelocityUnit, Len(PipeData.PipeVelocityUnit) - InStr(1, PipeData.PipeVelocityUnit, "/"))

        dView.Table = dsgDataSetUnits.Tables("Length")
        dView.Sort = "abbrv ASC"

        value = dView.Find(vel_from_length)

        'get factor from table
        vel_from_factor = dView(value)("factor")

        'get factor from table
        value = dView.Find(vel_to_length)
        vel_to_factor = dView(value)("factor")


        '***********************************
        dView.Table = dsgDataSetUnits.Tables("TimeBase")
        dView.Sort = "abbrv ASC"

        value = dView.Find(vel_from_time)

        'divide by time factor from table
        vel_from_factor = vel_from_factor / CDbl(dView(value)("factor"))

        'divide by time factor from table
        value = dView.Find(vel_to_time)
        vel_to_factor = vel_to_factor / CDbl(dView(value)("factor"))


        Dim velocity As Double

        ' For example, a from length factor of 2 and time factor of 1 give 2, and a to length
        ' factor of 1 and time factor of 4 give 0.25. A value of 10 then becomes 10 * 2 / 0.25 =
        ' 80.
        velocity = PipeData.PipeVelocityValue * vel_from_factor / vel_to_factor

        dView.Dispose()
        dView = Nothing
        Return velocity

    End Function

    ''' <summary>
    ''' Returns the process temperature in sUnitTo, using the same scheme as density. Here the
    ''' offset column carries the zero shift between scales.
    ''' </summary>
    Public Function ConvertTemperatureTo(ByVal sUnitTo As String, ByRef ProcessCondition As clsProcessCondition) As Double
        Dim temperature_to_factor As Double
        Dim temperature_from_factor As Double
        Dim temperature_to_offset As Double
        Dim temperature_from_offset As Double
        Dim dView As DataView = New DataView

        dView.Table = dsgDataSetUnits.Tables("Temperature")
        dView.Sort = "abbrv ASC"
        Dim value As Integer

        value = dView.Find(sUnitTo)

        'get factor and offset from table
        temperature_to_factor = dView(value)("factor")
        temperature_to_offset = dView(value)("offset")

        'get factor and offset from table
        value = dView.Find(ProcessCondition.TemperatureUnit)
        temperature_from_factor = dView(value)("factor")
        temperature_from_offset = dView(value)("offset")

        Dim temperature As Double

        temperature = ((ProcessCondition.TemperatureValue + temperature_from_offset)) * (temperature_from_factor)
        temperature = (temperature / temperature_to_factor) - temperature_to_offset

        dView.Dispose()
        dView = Nothing

        Return (temperature)
    End Function
    ''' <summary>
    ''' sUnitsToConvertTo has the form unit-X, where X is the gauge or absolute letter. The source
    ''' unit and letter come from ProcessConditions.
    ''' </summary>
    Public Function ConvertPressureTo(ByVal sUnitsToConvertTo As String, ByRef ProcessConditions As clsProcessCondition) As Double
        Dim dblNewPressure As Double
        Dim dblPressureOriginOffset As Double
        Dim sNewPressureUnit As String
        Dim sOriginalGaugeAbsolute As String
        Dim sNewGaugeAbsolute As String
        Dim sNewPressureAbbrv As String

        ' When the unit and the letter both match, the stored value is returned without any table
        ' lookup.
        If ProcessConditions.PressureUnit & "-" & ProcessConditions.PressureGuageAbsolute = sUnitsToConvertTo Then
            Return ProcessConditions.PressureValue
        End If

        'Get abbreviated unit to convert to without the guage or absolute
        sNewPressureAbbrv = Left(sUnitsToConvertTo, InStr(1, sUnitsToConvertTo, "-") - 1)

        'Get guage or absolute specification from appropriate unit
        sNewGaugeAbsolute = Right(sUnitsToConvertTo, Len(sUnitsToConvertTo) - InStr(1, sUnitsToConvertTo, "-"))
        sNewPressureUnit = ProcessConditions.PressureUnit
        sOriginalGaugeAbsolute = ProcessConditions.PressureGuageAbsolute

        'Does the original gauge/absolute specification match the one we are converting to?
        If sNewGaugeAbsolute <> sOriginalGaugeAbsolute Then
            ' The barometric pressure is first converted to Pa absolute. ConvertPressure adds it
            ' after the source factor is applied, so it acts in base units.
            dblPressureOriginOffset = ConvertPressure("Pa-A", cDefaults.BarometricPressureUnit & "-A", cDefaults.BarometricPressureValue, 0)

            ' When going to gauge, the atmosphere is subtracted; any other target letter adds it.
            ' For example, 10 with factor 1 and barometric 3 gives 13 absolute, and going back to
            ' gauge gives 13 - 3 = 10.
            If sNewGaugeAbsolute = "G" Then dblPressureOriginOffset = dblPressureOriginOffset * -1
        Else
            dblPressureOriginOffset = 0
        End If

        'Convert from Gauge to Absolute pressure values.
        dblNewPressure = ConvertPressure(sUnitsToConvertTo, ProcessConditions.PressureUnit & "-" & ProcessConditions.PressureGuageAbsolute, ProcessConditions.PressureValue, dblPressureOriginOffset)

        Return dblNewPressure

    End Function
    ''' <summary>
    ''' Converts with factors only, because the Pressure table's offset column is not read. The
    ''' caller supplies dblOffset, which is added in base units between the two factor steps.
    ''' </summary>
    Private Function ConvertPressure(ByVal sUnitsConvertTo As String, ByVal sUnitsConvertFrom As String, ByVal dblUserValue As Double, ByVal dblOffset As Double) As Double
        Dim dblNewPressure As Double
        Dim dblPressureToFactor As Double
        Dim dblPressureFromFactor As Double
        Dim sAbbrvConvertTo As String
        Dim sGaugeConvertTo As String
        Dim sAbbrvConvertFrom As String
        Dim sGaugeConvertFrom As String
        Dim iIndex As Integer
        Dim dView As DataView = New DataView

        'get just the unit portion
        sAbbrvConvertTo = Left(sUnitsConvertTo, InStr(1, sUnitsConvertTo, "-") - 1)
        sGaugeConvertTo = Right(sUnitsConvertTo, Len(sUnitsConvertTo) - InStr(1, sUnitsConvertTo, "-"))

        'get just the unit portion
        sAbbrvConvertFrom = Left(sUnitsConvertFrom, InStr(1, sUnitsConvertFrom, "-") - 1)
        sGaugeConvertFrom = Right(sUnitsConvertFrom, Len(sUnitsConvertFrom) - InStr(1, sUnitsConvertFrom, "-"))

        'set dataview to find properties
        dView.Table = dsgDataSetUnits.Tables("Pressure")
        dView.Sort = "abbrv ASC"

        'reset index
        iIndex = dView.Find(sAbbrvConvertFrom)

        'get the conversion factor for from unit
        dblPressureFromFactor = dView(iIndex)("factor")

        'convert to base
        dblNewPressure = (dblUserValue * dblPressureFromFactor) + dblOffset

        'reset index
        iIndex = dView.Find(sAbbrvConvertTo)

        'get the conversion factor for to unit
        dblPressureToFactor = dView(iIndex)("factor")

        'convert from base
        dblNewPressure = dblNewPressure / dblPressureToFactor

        dView.Dispose()
        dView = Nothing

        Return dblNewPressure

    End Function
    ''' <summary>
    ''' Returns the offset column of the Flow row for sUnit. ConvertFlowRateTo reads that same
    ''' column as its flow type code, numbered 0 to 3.
    ''' </summary>
    Public Function GetFlowRateType(ByVal sUnit As String) As Integer
        Dim iIndex As Integer
        Dim iType As Integer
        Dim dView As DataView = New DataView

        dView.Table = dsgDataSetUnits.Tables("Flow")
        dView.Sort = "abbrv ASC"
        iIndex = dView.Find(sUnit)

        iType = dView(iIndex)("offset")

        dView.Dispose()
        dView = Nothing
        Return iType

    End Function

    ''' <summary>
    ''' The target unit is one string of the form flow/time. The source flow and time units come
    ''' separately from ProcessCondition. The result is the flow value scaled by three factors: one
    ''' for the unit within its type, one for the time base, and one density ratio for a change of
    ''' type.
    ''' </summary>
    Public Function ConvertFlowRateTo(ByVal sUnit As String, ByRef ProcessCondition As clsProcessCondition, ByRef Application As clsApplicationInfo) As Double

        Dim flowrate_to_factor As Double
        Dim flowrate_to As Double
        Dim flowrate_to_time_factor As Double
        Dim flowrate_from_factor As Double
        Dim flowrate_from As Double
        Dim flowrate_from_time_factor As Double
        Dim flowrate_to_time As Double
        Dim dView As DataView = New DataView

        Dim x As Integer
        Dim y As Integer
        Dim iToType As Integer

        Const FR_ACT As Integer = 0
        Const FR_MASS As Integer = 1
        Const FR_STD As Integer = 2
        Const FR_NORM As Integer = 3

        Dim fr_to_type As String
        Dim fr_to_time As String
        Dim fr_from_type As String
        Dim fr_from_time As String


        '****************************************
        'Break the units into flow and time strings */
        fr_to_type = Left(sUnit, InStr(1, sUnit, "/") - 1)
        fr_to_time = Right(sUnit, Len(sUnit) - InStr(1, sUnit, "/"))
        fr_from_type = ProcessCondition.FlowRateUnit
        fr_from_time = ProcessCondition.FlowRateTime

        dView.Table = dsgDataSetUnits.Tables("Flow")
        dView.Sort = "abbrv ASC"

        y = dView.Find(fr_from_type)
        'get factor and offset from table
        flowrate_from_factor = dView(y)("factor")
        x = dView(y)("offset")

        y = dView.Find(fr_to_type)
        flowrate_to_factor = dView(y)("factor")
        iToType = dView(y)("offset")

        ' This ratio rescales the value between flow units by their table factors, ignoring any
        ' change of type for now.
        flowrate_to = flowrate_from_factor / flowrate_to_factor

        dView.Table = dsgDataSetUnits.Tables("TimeBase")
        dView.Sort = "abbrv ASC"

        y = dView.Find(fr_from_time)
        'get factor and offset from table
        flowrate_from_time_factor = dView(y)("factor")
        flowrate_from = dView(y)("offset")

        y = dView.Find(fr_to_time)
        'get factor and offset from table
        flowrate_to_time_factor = dView(y)("factor")
        flowrate_to_time = dView(y)("offset")

        ' The time ratio is to / from, the inverse of the flow ratio, because a rate is per unit
        ' of time. For example, with time factors 1 and 60, a per-1 rate becomes 60 times larger
        ' per-60.
        flowrate_from = flowrate_to_time_factor / flowrate_from_time_factor


        ' The variable is reused as the density ratio. It must start at 1 so that equal types, or
        ' a type code outside 0 to 3, leave the value unchanged.
        flowrate_to_factor = 1.0

        'Check type first
        If iToType <> x Then
            Select Case iToType
                'To is the base type (from == actual)
                Case FR_ACT
                    Select Case x
                        Case FR_MASS
                            flowrate_to_factor = 1.0 / (ConvertDensityTo("lb/ft^3", ProcessCondition))
                        Case FR_STD
                            ' Standard to actual multiplies by standard density over process
                            ' density. For example, 100 with densities 0.08 and 0.4 gives 100 *
                            ' 0.08 / 0.4 = 20. All densities are taken in lb/ft^3, so only their
                            ' ratios matter.
                            flowrate_to_factor = (ConvertDensityTo("lb/ft^3", Application.cStandardConditions) / ConvertDensityTo("lb/ft^3", ProcessCondition))
                        Case FR_NORM
                            flowrate_to_factor = (ConvertDensityTo("lb/ft^3", Application.cNormalConditions) / ConvertDensityTo("lb/ft^3", ProcessCondition))
                    End Select

                Case FR_MASS
                    Select Case x
                        Case FR_ACT
                            ' Mass from a volume type multiplies by the density of the conditions
                            ' that the volume refers to. The reverse direction divides by that
                            ' same density.
                            flowrate_to_factor = (ConvertDensityTo("lb/ft^3", ProcessCondition))
                        Case FR_STD
                            flowrate_to_factor = (ConvertDensityTo("lb/ft^3", Application.cStandardConditions))
                        Case FR_NORM
                            flowrate_to_factor = (ConvertDensityTo("lb/ft^3", Application.cNormalConditions))
                    End Select

                Case FR_STD
                    Select Case x
                        Case FR_ACT
                            flowrate_to_factor = ConvertDensityTo("lb/ft^3", ProcessCondition) / (ConvertDensityTo("lb/ft^3", Application.cStandardConditions))
                        Case FR_MASS
                            flowrate_to_factor = 1.0 / (ConvertDensityTo("lb/ft^3", Application.cStandardConditions))
                        Case FR_NORM
                            flowrate_to_factor = (ConvertDensityTo("lb/ft^3", Application.cNormalConditions)) / ConvertDensityTo("lb/ft^3", Application.cStandardConditions)
                    End Select

                Case FR_NORM
                    Select Case x
                        Case FR_ACT
                            flowrate_to_factor = (ConvertDensityTo("lb/ft^3", ProcessCondition)) / (ConvertDensityTo("lb/ft^3", Application.cNormalConditions))
                        Case FR_MASS
                            flowrate_to_factor = 1.0 / (ConvertDensityTo("lb/ft^3", Application.cNormalConditions))
                        Case FR_STD
                            flowrate_to_factor = (ConvertDensityTo("lb/ft^3", Application.cStandardConditions)) / (ConvertDensityTo("lb/ft^3", Application.cNormalConditions))
                    End Select

            End Select
        End If

        Dim flowrate As Double

        ' The three factors are independent, so the order of multiplication does not change the
        ' result.
        flowrate = ProcessCondition.FlowRateValue * flowrate_to_factor * flowrate_to * flowrate_from

        dView.Dispose()
        dView = Nothing

        Return flowrate

    End Function
    ''' <summary>
    ''' Returns the pipe inside diameter in sUnit, using the Length table with the offset-and-factor
    ''' scheme. The source unit is ApplicationPipeUnits.
    ''' </summary>
    Public Function ConvertPipeID_To(ByVal sUnit As String, ByRef PipeParameters As clsPipeData) As Double
        Dim pipe_to_factor As Double
        Dim pipe_from_factor As Double
        Dim pipe_to_offset As Double
        Dim pipe_from_offset As Double
        Dim dView As DataView = New DataView

        dView.Table = dsgDataSetUnits.Tables("Length")
        dView.Sort = "abbrv ASC"

        Dim value As Integer

        value = dView.Find(sUnit)

        pipe_to_factor = dView(value)("factor")
        pipe_to_offset = dView(value)("offset")

        value = dView.Find(PipeParameters.ApplicationPipeUnits.ToString)
        pipe_from_factor = dView(value)("factor")
        pipe_from_offset = dView(value)("offset")

        Dim pipe_id_to As Double

        pipe_id_to = ((PipeParameters.PipeInsideDiameter + pipe_from_offset)) * pipe_from_factor
        pipe_id_to = pipe_id_to / pipe_to_factor - pipe_to_offset

        dView.Dispose()
        dView = Nothing

        Return pipe_id_to
    End Function
    ''' <summary>
    ''' Despite its name, sUnitFrom is the target here. PipeAreaValue is read in
    ''' ApplicationPipeUnits squared and returned in sUnitFrom squared, with no offsets applied.
    ''' </summary>
    Public Function ConvertAreaTo(ByVal sUnitFrom As String, ByRef PipeData As clsPipeData) As Double
        Dim length_factor_to As Double
        Dim length_factor_from As Double
        Dim new_area As Double
        Dim dView As DataView = New DataView

        dView.Table = dsgDataSetUnits.Tables("Length")
        dView.Sort = "abbrv ASC"

        Dim value As Integer

        value = dView.Find(PipeData.ApplicationPipeUnits)
        length_factor_to = dView(value)("factor")

        value = dView.Find(sUnitFrom)
        length_factor_from = dView(value)("factor")

        ' Area scales with length squared, so both factors are squared. For example, factors of 1
        ' and 0.5 turn an area of 4 into 4 * 1 / 0.25 = 16.
        length_factor_from ^= 2
        length_factor_to ^= 2

        new_area = PipeData.PipeAreaValue * length_factor_to / length_factor_from

        dView.Dispose()
        dView = Nothing

        Return new_area
    End Function


End Module
