Public Class OptionsTests

    <Fact>
    Public Sub OutputDensityUnitChosenInOptionsIsShownAndKeptForTheNextStart()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           Dim frmOpt As frmOptions = CType(frmDialog, frmOptions)
                                                           Assert.Equal("lb/ft^3", frmOpt.cboDensity.Text)
                                                           frmOpt.cboDensity.Text = "kg/m^3"
                                                           frmOpt.btnOK.PerformClick()
                                                       End Sub)
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.mnuOptions.PerformClick()
            Assert.Empty(dlgDriver.Messages)
        End Using
        Assert.Equal("kg/m^3", frmMain.lblDensityUnits.Text)
        ' 0.587 lb/ft^3 is about 9.40 kg/m^3.
        Assert.InRange(CDbl(frmMain.lblDensityMin.Text), 9.3, 9.5)
        TestSupport.CloseMainWindow(frmMain)

        ' The next start reads the defaults from defaults.mdb.
        Dim cDefaultsCon = TestSupport.Connection(MySettings.Default.defaultsConnectionString)
        Dim cUnitsCon = TestSupport.Connection(MySettings.Default.unitsConnectionString)
        modSetup.LoadStartupData(cDefaultsCon, TestSupport.Adapter(cDefaultsCon), cUnitsCon, TestSupport.Adapter(cUnitsCon))
        Assert.Equal("kg/m^3", cDefaults.OutputDensity)
    End Sub

    <Fact>
    Public Sub NonNumericStandardTemperatureIsRefused()
        TestSupport.StartUp()
        Dim frmOpt As New frmOptions
        frmOpt.Show()
        Using dlgDriver As New TestSupport.DialogDriver()
            frmOpt.txtStandardTemperature.Text = "sixty"
            Dim miValidating = GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim eCancel As New ComponentModel.CancelEventArgs()
            miValidating.Invoke(frmOpt.txtStandardTemperature, New Object() {eCancel})
            Application.DoEvents()
            Assert.True(eCancel.Cancel)
            Assert.Single(dlgDriver.Messages)
        End Using
        frmOpt.Dispose()
    End Sub

    <Fact>
    Public Sub UnitAddedInChangeUnitsConvertsAndSplittingUnitsAreRefused()
        TestSupport.StartUp()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           Dim frmUnits As frmChangeUnits = CType(frmDialog, frmChangeUnits)
                                                           frmUnits.cboTable.Text = "length"
                                                           frmUnits.dtUnits.Rows.Add(Nothing, "ft/s", 1, 0, 7)
                                                           frmUnits.btnSave.PerformClick()
                                                           frmUnits.dtUnits.Rows(frmUnits.dtUnits.Rows.Count - 1).Item("abbrv") = "yd"
                                                           frmUnits.dtUnits.Rows(frmUnits.dtUnits.Rows.Count - 1).Item("factor") = 0
                                                           frmUnits.btnSave.PerformClick()
                                                           frmUnits.dtUnits.Rows(frmUnits.dtUnits.Rows.Count - 1).Item("factor") = 0.9144
                                                           frmUnits.btnSave.PerformClick()
                                                           frmUnits.btnClose.PerformClick()
                                                       End Sub)
            frmMain.mnuChangeUnits.PerformClick()
            Assert.Equal(2, dlgDriver.Messages.Count)
        End Using
        Dim cPipe As New clsPipeData With {.PipeInsideDiameter = 1, .ApplicationPipeUnits = "yd"}
        Assert.Equal(36.0, modConversion.ConvertPipeID_To("in", cPipe), 6)
        TestSupport.CloseMainWindow(frmMain)
    End Sub
End Class
