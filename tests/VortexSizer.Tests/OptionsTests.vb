''' <summary>
''' Checks frmOptions and frmChangeUnits as reached from the main window's menu. A unit chosen there
''' must change the values already shown and be written where modSetup.LoadStartupData finds it
''' again. New unit rows must appear in the main window's unit lists at once. Bad input is caught by
''' the dialogs, and each refusal shows up as a message recorded by TestSupport.DialogDriver.
''' </summary>
Public Class OptionsTests

    <Fact>
    Public Sub OutputDensityUnitChosenInOptionsIsShownAndKeptForTheNextStart()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        ' The handler first checks that lb/ft^3 is the unit in effect, then changes it and accepts
        ' with OK.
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
        ' Fresh connections and adapters reload cDefaults from the defaults and units tables, so
        ' the assert sees the unit that OK stored.
        modSetup.LoadStartupData(cDefaultsCon, TestSupport.Adapter(cDefaultsCon), cUnitsCon, TestSupport.Adapter(cUnitsCon))
        Assert.Equal("kg/m^3", cDefaults.OutputDensity)
    End Sub

    <Fact>
    Public Sub NonNumericStandardTemperatureIsRefused()
        TestSupport.StartUp()
        ' The dialog is shown modeless with Show, so no handler is queued and the test keeps
        ' control to drive it.
        Dim frmOpt As New frmOptions
        frmOpt.Show()
        Using dlgDriver As New TestSupport.DialogDriver()
            frmOpt.txtStandardTemperature.Text = "sixty"
            ' OnValidating is protected on Control, so it is invoked through reflection with a
            ' CancelEventArgs, as when focus leaves the box; Cancel set to True is what keeps
            ' focus in the box.
            Dim miValidating = GetType(Control).GetMethod("OnValidating", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Dim eCancel As New ComponentModel.CancelEventArgs()
            miValidating.Invoke(frmOpt.txtStandardTemperature, New Object() {eCancel})
            Application.DoEvents()
            Assert.True(eCancel.Cancel)
            ' Exactly one message, the refusal of "sixty".
            Assert.Single(dlgDriver.Messages)
        End Using
        ' The form was not opened through the main window, so it is disposed here.
        frmOpt.Dispose()
    End Sub

    <Fact>
    Public Sub ViscosityUnitAppliedThenCancelledIsShownConverted()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           Dim frmOpt As frmOptions = CType(frmDialog, frmOptions)
                                                           ' Apply makes "P" take effect, and the Cancel that
                                                           ' follows must not undo it.
                                                           frmOpt.cboViscosity.Text = "P"
                                                           frmOpt.btnApply.PerformClick()
                                                           frmOpt.btnCancel.PerformClick()
                                                       End Sub)
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.cboFluidType.Text = "Other Liquid"
            frmMain.cboFluid.Text = "Ethylene Glycol"
            frmMain.UpdateCalculatedData()
            Assert.Equal("16.100", frmMain.lblViscosityMin.Text)
            frmMain.mnuOptions.PerformClick()
            Assert.Empty(dlgDriver.Messages)
        End Using
        Assert.Equal("P", frmMain.lblViscosityUnits.Text)
        ' 16.100 becomes 0.161 P, a ratio of 100, as between centipoise and poise, shown with
        ' three decimals.
        Assert.Equal("0.161", frmMain.lblViscosityMin.Text)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub UnitAddedInChangeUnitsIsOfferedAtOnceAndBadUnitsAreRefused()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           Dim frmUnits As frmChangeUnits = CType(frmDialog, frmChangeUnits)
                                                           ' Three saves follow: psi-x with only an
                                                           ' abbreviation, deg Re with a factor of 0, then deg
                                                           ' Re with a factor and an offset; the test expects
                                                           ' two messages from the dialog in all.
                                                           frmUnits.cboTable.Text = "pressure"
                                                           frmUnits.btnAdd.PerformClick()
                                                           ' After btnAdd, the current row is the new one, and
                                                           ' its cells are reached by column name.
                                                           frmUnits.dgvUnits.CurrentRow.Cells("abbrv").Value = "psi-x"
                                                           frmUnits.btnSave.PerformClick()
                                                           frmUnits.cboTable.Text = "temperature"
                                                           frmUnits.btnAdd.PerformClick()
                                                           frmUnits.dgvUnits.CurrentRow.Cells("abbrv").Value = "deg Re"
                                                           frmUnits.dgvUnits.CurrentRow.Cells("factor").Value = 0
                                                           frmUnits.btnSave.PerformClick()
                                                           frmUnits.dgvUnits.CurrentRow.Cells("factor").Value = 1.25
                                                           frmUnits.dgvUnits.CurrentRow.Cells("offset").Value = 218.52
                                                           frmUnits.btnSave.PerformClick()
                                                           frmUnits.btnClose.PerformClick()
                                                       End Sub)
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.txtTemperatureMin.Text = "122"
            frmMain.UpdateCalculatedData()
            ' The density at 122 deg F is kept to compare with the same temperature given in the
            ' new unit.
            Dim sDensity122F As String = frmMain.lblDensityMin.Text
            frmMain.mnuChangeUnits.PerformClick()
            Assert.Equal(2, dlgDriver.Messages.Count)
            Assert.Contains("deg Re", frmMain.cboTemperatureUnits.Items.Cast(Of String))
            ' Adding a unit refreshes the list but keeps the unit the form was already using.
            Assert.Equal("deg F", frmMain.cboTemperatureUnits.Text)
            frmMain.cboTemperatureUnits.Text = "deg Re"
            frmMain.txtTemperatureMin.Text = "40"
            frmMain.UpdateCalculatedData()
            ' The test takes 40 deg Re to be the same temperature as 122 deg F, so equal densities
            ' show that the new unit's factor and offset apply as soon as the dialog closes.
            Assert.Equal(sDensity122F, frmMain.lblDensityMin.Text)
        End Using
        TestSupport.CloseMainWindow(frmMain)
    End Sub
End Class
