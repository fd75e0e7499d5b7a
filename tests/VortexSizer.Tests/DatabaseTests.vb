''' <summary>
''' Checks modConversion against the unit tables, and the meter-selection code against the meters
''' and pipes databases, using connections and adapters from TestSupport. Each test calls
''' TestSupport.StartUp first and then works on shared globals such as cApplication.
''' </summary>
Public Class DatabaseTests

    <Fact>
    Public Sub UnitTablesConvert()
        TestSupport.StartUp()
        Dim cCondition As New clsProcessCondition
        cCondition.TemperatureValue = 212 : cCondition.TemperatureUnit = "deg F"
        ' 212 deg F is 100 deg C; the last argument compares to six decimal places.
        Assert.Equal(100.0, modConversion.ConvertTemperatureTo("deg C", cCondition), 6)

        ' Gauge to absolute adds the barometric pressure of the defaults, 14.696 psi.
        cCondition.PressureValue = 0 : cCondition.PressureUnit = "psi" : cCondition.PressureGuageAbsolute = "G"
        Assert.Equal(101.325, modConversion.ConvertPressureTo("kPa-A", cCondition), 3)

        cCondition.FlowRateValue = 1 : cCondition.FlowRateUnit = "ft^3" : cCondition.FlowRateTime = "sec"
        ' One cubic foot is about 7.48052 US gallons, so 1 ft^3/sec is 7.48052 × 60 ≈ 448.83
        ' gal/min.
        Assert.Equal(448.83, modConversion.ConvertFlowRateTo("gal/min", cCondition, cApplication), 2)
    End Sub

    <Fact>
    Public Sub MassStandardAndNormalFlowsConvertThroughTheReferenceDensities()
        TestSupport.StartUp()
        cApplication.cStandardConditions.DensityValue = 0.0763 : cApplication.cStandardConditions.DensityUnit = "lb/ft^3"
        cApplication.cNormalConditions.DensityValue = 0.0807 : cApplication.cNormalConditions.DensityUnit = "lb/ft^3"
        Dim cCondition As New clsProcessCondition With {.DensityValue = 0.58, .DensityUnit = "lb/ft^3", .FlowRateTime = "hr"}
        ' One cubic metre is 35.3146667 cubic feet, so this is one cubic foot in cubic metres.
        ' Each tuple holds the flow value, its unit, the target unit and the expected result.
        Dim dNormalCubicFoot As Double = 1 / 35.3146667
        For Each oCase In {Tuple.Create(76.3, "lb", "SCF/hr", 1000.0), Tuple.Create(1000.0, "SCF", "lb/hr", 76.3),
                           Tuple.Create(80.7, "lb", "Nm^3/hr", 1000 * dNormalCubicFoot), Tuple.Create(dNormalCubicFoot, "Nm^3", "lb/hr", 0.0807),
                           Tuple.Create(dNormalCubicFoot, "Nm^3", "SCF/hr", 0.0807 / 0.0763), Tuple.Create(1.0, "SCF", "Nm^3/hr", 0.0763 / 0.0807 * dNormalCubicFoot)}
            cCondition.FlowRateValue = oCase.Item1 : cCondition.FlowRateUnit = oCase.Item2
            Assert.Equal(oCase.Item4, modConversion.ConvertFlowRateTo(oCase.Item3, cCondition, cApplication), 6)
        Next
    End Sub

    <Fact>
    Public Sub MetersThatFitAFourInchPipe()
        TestSupport.StartUp()
        With cApplication.cPipeData
            .ApplicationPipeType = "ANSI Pipe" : .ApplicationPipeSchedule = "40"
            .PipeInsideDiameter = 4.026 : .ApplicationPipeUnits = "in"
        End With
        ' Both sizing calls add to colSizedMeters, in-line meters first, which fixes the order of
        ' the expected list.
        colSizedMeters = New Collection
        Dim cMeters = TestSupport.Connection(MySettings.Default.metersConnectionString)
        Dim cPipes = TestSupport.Connection(MySettings.Default.pipesConnectionString)
        modCalculateInlineMeterSize.GetInlineMeter(cMeters, TestSupport.Adapter(cMeters))
        modCalcInsertionMeterSize.GetInsertionMeter(cPipes, TestSupport.Adapter(cPipes))

        Dim sSizes As New List(Of String)
        For Each cMeter As clsSizedMeters In colSizedMeters
            sSizes.Add(cMeter.MeterType & " " & If(cMeter.MeterType = "MODEL_M22", cMeter.cMeterM22.MeterSizeName, cMeter.cMeterM23.MeterSizeName))
        Next
        Assert.Equal(New String() {"MODEL_M22 3 Inch", "MODEL_M22 4 Inch", "MODEL_M22 6 Inch", "MODEL_M23 2", "MODEL_M23 3", "MODEL_M23 4"}, sSizes.ToArray())
    End Sub
End Class
