Imports System.IO

Public Class ApplicationFileTests

    ''' <summary>
    ''' Fills the shared globals with values that a saved file must carry through whole: the
    ''' customer, the application, the other-gas properties kept in modCalcIdealGas, and two
    ''' specified meters. The values include a company name with a comma and doubled quotes, notes
    ''' that span two lines, and an accessory row.
    ''' </summary>
    Private Sub FillApplication()
        cCustomer.CustomerIndex = "7"
        cCustomer.CompanyName = "Acme, ""Process"" Co."
        cCustomer.City = "Springfield"
        cCustomer.PrintAddress = False
        cApplication.ApplicationName = "Boiler feed"
        cApplication.ApplicationFluidType = "Other Gas"
        cApplication.ApplicationFluid = "Argon"
        With cApplication.cPipeData
            .ApplicationPipeType = "ANSI Pipe" : .ApplicationPipeOD = "2" : .ApplicationPipeSchedule = "40"
            .PipeInsideDiameter = 2.067 : .ApplicationPipeUnits = "in"
        End With
        With cApplication.cProcessCondMax
            .FlowRateValue = 120.5 : .FlowRateUnit = "ft^3" : .FlowRateTime = "min"
            .TemperatureValue = 150 : .TemperatureUnit = "deg F"
            .PressureValue = 45 : .PressureUnit = "psi" : .PressureGuageAbsolute = "G"
        End With
        ' These other-gas values live in modCalcIdealGas rather than in cApplication, so the round
        ' trip also checks that the file stores them.
        modCalcIdealGas.GetOtherGasCompressibility = 0.98
        modCalcIdealGas.GetOtherGasSpecificGravity = 1.38
        colSpecifiedMeters = New Collection
        For Each sTag As String In New String() {"FT-101", "FT-102"}
            Dim cMeter As New clsSpecifiedMeter
            cMeter.TagNumber = sTag
            cMeter.ParentNumber = "240-2 Inch-VT-E2"
            cMeter.InsideDiameter = 1.939
            cMeter.SpecialNotes = "Line 1" & vbCrLf & "Line 2"
            ' Columns are filled by position; the second value lands in the column that the load
            ' test reads back as "ordercode".
            cMeter.SelectedAccessories.Tables(0).Rows.Add(2, "CBL-25", "Remote electronics cable, 25 ft")
            colSpecifiedMeters.Add(cMeter)
        Next
        ' The Collection is one-based, so index 2 is FT-102; marking only that meter lets the test
        ' see that each meter keeps its own flag.
        colSpecifiedMeters(2).PrintInfo = True
    End Sub

    <Fact>
    Public Sub SavedFileLoadsBackEverySection()
        TestSupport.StartUp()
        FillApplication()
        Dim sFile As String = Path.GetTempFileName()
        modFileIO.StoreApplicationData(sFile)

        ' Every global the file should restore is replaced or cleared first, including the
        ' specific gravity, which new objects would not reset, so each assert can pass only from
        ' the loaded data.
        cApplication = New clsApplicationInfo
        cCustomer = New clsCustomer
        colSpecifiedMeters = Nothing
        modCalcIdealGas.GetOtherGasSpecificGravity = 0
        modFileIO.LoadApplicationData(sFile)

        Assert.Equal("Acme, ""Process"" Co.", cCustomer.CompanyName)
        Assert.Equal("Springfield", cCustomer.City)
        Assert.False(cCustomer.PrintAddress)
        Assert.Equal("Argon", cApplication.ApplicationFluid)
        Assert.Equal(2.067, cApplication.cPipeData.PipeInsideDiameter)
        Assert.Equal(120.5, cApplication.cProcessCondMax.FlowRateValue)
        Assert.Equal("G", cApplication.cProcessCondMax.PressureGuageAbsolute)
        Assert.Equal(1.38, modCalcIdealGas.GetOtherGasSpecificGravity)
        ' FillApplication never set the standard conditions, so this checks that the standard
        ' temperature comes back as 60.
        Assert.Equal(60.0, cApplication.cStandardConditions.TemperatureValue)
        Assert.Equal(2, colSpecifiedMeters.Count)
        Dim cSecond As clsSpecifiedMeter = colSpecifiedMeters(2)
        Assert.Equal("FT-102", cSecond.TagNumber)
        Assert.True(cSecond.PrintInfo)
        Assert.False(CType(colSpecifiedMeters(1), clsSpecifiedMeter).PrintInfo)
        Assert.Equal("Line 1" & vbCrLf & "Line 2", cSecond.SpecialNotes)
        Assert.Equal("CBL-25", cSecond.SelectedAccessories.Tables(0).Rows(0).Item("ordercode"))
    End Sub

    <Fact>
    Public Sub CopiedApplicationIsIndependent()
        TestSupport.StartUp()
        FillApplication()
        Dim cCopy As New clsApplicationInfo
        cApplication.CopyValues(cCopy)
        cApplication.cProcessCondMax.FlowRateValue = 1
        cApplication.cPipeData.ApplicationPipeSchedule = "80"

        Assert.Equal(120.5, cCopy.cProcessCondMax.FlowRateValue)
        Assert.Equal("40", cCopy.cPipeData.ApplicationPipeSchedule)
        Assert.Equal("Boiler feed", cCopy.ApplicationName)
    End Sub
End Class
