Public Class UserFluidTests

    <Fact>
    Public Sub GasAddedInTheDialogIsListedAndItsDensityComesFromZAndGs()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           Dim frmGas As frmOtherGas = CType(frmDialog, frmOtherGas)
                                                           frmGas.btnOK.PerformClick()
                                                           frmGas.txtName.Text = "Biogas"
                                                           frmGas.txtViscosity.Text = "0.012"
                                                           frmGas.txtCompressibility.Text = "0.99"
                                                           frmGas.txtSpecificGravity.Text = "0.9"
                                                           frmGas.btnOK.PerformClick()
                                                       End Sub)
            frmMain.mnuAddOtherGas.PerformClick()
            ' The empty name was refused first.
            Assert.Equal(New String() {"Other Gas: Enter a name for the gas."}, dlgDriver.Messages.ToArray())
        End Using
        Assert.Equal("Other Gas", frmMain.cboFluidType.Text)
        Assert.Equal("Biogas", frmMain.cboFluid.Text)
        Using dlgDriver As New TestSupport.DialogDriver()
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.cboFluidType.Text = "Other Gas"
            frmMain.cboFluid.Text = "Biogas"
            frmMain.UpdateCalculatedData()
        End Using
        ' Ideal gas: 0.9 times air's 0.0807 lb/ft^3 at 114.7 psia and 70 deg F over z = 0.99.
        Assert.InRange(CDbl(frmMain.lblDensityMin.Text), 0.53, 0.54)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub LiquidDensityEnteredInKgPerCubicMetreIsConvertedOnTheMainForm()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           Dim frmLiquid As frmOtherLiquid = CType(frmDialog, frmOtherLiquid)
                                                           frmLiquid.txtName.Text = "Brine"
                                                           frmLiquid.txtDensity.Text = "1200"
                                                           frmLiquid.cboDensityUnit.Text = "kg/m^3"
                                                           frmLiquid.txtViscosity.Text = "1.5"
                                                           frmLiquid.btnOK.PerformClick()
                                                       End Sub)
            frmMain.mnuAddOtherLiquid.PerformClick()
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.cboFluidType.Text = "Other Liquid"
            frmMain.cboFluid.Text = "Brine"
            frmMain.UpdateCalculatedData()
            Assert.Empty(dlgDriver.Messages)
        End Using
        ' 1200 kg/m^3 is 74.914 lb/ft^3.
        Assert.Equal("74.914", frmMain.lblDensityMax.Text)
        Using dlgDriver As New TestSupport.DialogDriver()
            frmMain.cboFluidType.Text = "Liquified Gas"
            frmMain.cboFluid.Text = "Propane"
            frmMain.UpdateCalculatedData()
            Assert.Empty(dlgDriver.Messages)
        End Using
        ' The stored 493 kg/m^3 is 30.777 lb/ft^3.
        Assert.Equal("30.777", frmMain.lblDensityMax.Text)
        TestSupport.CloseMainWindow(frmMain)
    End Sub
End Class
