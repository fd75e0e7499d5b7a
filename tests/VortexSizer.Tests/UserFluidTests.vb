''' <summary>
''' Drives the main window and its Other Gas, Other Liquid and delete dialogs the way a user would,
''' then checks the fluid lists, the stored gas rows and the densities shown on the main form. Each
''' test opens the main window through TestSupport, answers every dialog through a DialogDriver
''' lambda, and ends by closing the window. A handler receives the dialog as a plain Form and casts
''' it to the dialog type that the menu or button is expected to open. After each action, the test
''' reads the driver's Messages to check which message boxes were raised. Densities are read back as
''' label text after UpdateCalculatedData, so the assertions depend on that label's rounding.
''' </summary>
Public Class UserFluidTests

    ''' <summary>
    ''' An Other Liquid dialog handler that enters a liquid with its density in kg/m^3 and presses OK.
    ''' </summary>
    Friend Shared Function EnterLiquid(ByVal sName As String, ByVal sDensity As String, ByVal sViscosity As String) As Action(Of Form)
        ' The lambda keeps the four arguments and runs only when a dialog appears, so one call can
        ' serve any liquid test. The unit is typed into the combo before OK so that the main
        ' form's conversion has a known input unit.
        Return Sub(frmDialog As Form)
                   Dim frmLiquid As frmOtherLiquid = CType(frmDialog, frmOtherLiquid)
                   frmLiquid.txtName.Text = sName
                   frmLiquid.txtDensity.Text = sDensity
                   frmLiquid.cboDensityUnit.Text = "kg/m^3"
                   frmLiquid.txtViscosity.Text = sViscosity
                   frmLiquid.btnOK.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub GasAddedInTheDialogIsListedAndItsDensityComesFromZAndGs()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           Dim frmGas As frmOtherGas = CType(frmDialog, frmOtherGas)
                                                           ' Pressing OK before any field is filled exercises
                                                           ' the empty-name check. The dialog stays open, so
                                                           ' the same handler can go on to fill it in.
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
        ' Adding the gas leaves it as the main window's current fluid type and fluid without any
        ' further selection.
        Assert.Equal("Other Gas", frmMain.cboFluidType.Text)
        Assert.Equal("Biogas", frmMain.cboFluid.Text)
        Using dlgDriver As New TestSupport.DialogDriver()
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.cboFluidType.Text = "Other Gas"
            frmMain.cboFluid.Text = "Biogas"
            ' Recalculating inside a driver means that any message box raised by the calculation
            ' is answered rather than left blocking the test.
            frmMain.UpdateCalculatedData()
        End Using
        ' Ideal gas: 0.9 times air's 0.0807 lb/ft^3 at 114.7 psia and 70 deg F over z = 0.99.
        Assert.InRange(CDbl(frmMain.lblDensityMin.Text), 0.53, 0.54)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub LiquidDensityEnteredInKgPerCubicMetreIsConvertedOnTheMainForm()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        ' Every step runs inside the driver, so the empty Messages check covers the add and both
        ' selections, not only the recalculation.
        Using dlgDriver As New TestSupport.DialogDriver(EnterLiquid("Brine", "1200", "1.5"))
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
            ' The second case checks a stored liquified gas through the same conversion, so the
            ' path is not limited to fluids added in this test.
            frmMain.cboFluidType.Text = "Liquified Gas"
            frmMain.cboFluid.Text = "Propane"
            frmMain.UpdateCalculatedData()
            Assert.Empty(dlgDriver.Messages)
        End Using
        ' The stored 493 kg/m^3 is 30.777 lb/ft^3.
        Assert.Equal("30.777", frmMain.lblDensityMax.Text)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub StoredGasIsEditedAndTheDensityFollows()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        ' Set inside the dialog handler and asserted only after the driver has been disposed.
        Dim sShown As String = ""
        Using dlgDriver As New TestSupport.DialogDriver()
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.cboFluidType.Text = "Other Gas"
            frmMain.cboFluid.Text = "Argon"
            frmMain.UpdateCalculatedData()
        End Using
        ' Argon's density before the edit is the baseline for the proportional check at the end.
        Dim dDensityBefore As Double = CDbl(frmMain.lblDensityMin.Text)
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           Dim frmGas As frmOtherGas = CType(frmDialog, frmOtherGas)
                                                           frmGas.txtName.Text = "Argon"
                                                           ' Leave is normally raised only when focus moves, so
                                                           ' the protected OnLeave is invoked directly. This
                                                           ' makes the dialog fill in the stored viscosity and
                                                           ' specific gravity for the name it was given.
                                                           GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmGas.txtName, New Object() {EventArgs.Empty})
                                                           sShown = frmGas.txtViscosity.Text & " " & frmGas.txtSpecificGravity.Text
                                                           frmGas.txtViscosity.Text = "0.03"
                                                           ' 2.76 is exactly twice the stored 1.38, so the
                                                           ' density should double. This holds only if
                                                           ' temperature, pressure and compressibility stay the
                                                           ' same.
                                                           frmGas.txtSpecificGravity.Text = "2.76"
                                                           frmGas.btnOK.PerformClick()
                                                       End Sub)
            frmMain.btnAddEditFluid.PerformClick()
            frmMain.UpdateCalculatedData()
            Assert.Empty(dlgDriver.Messages)
        End Using
        Assert.Equal("0.0223 1.38", sShown)
        Dim cConnection = TestSupport.Connection(MySettings.Default.fluidsConnectionString)
        Dim dsGases As New DataSet
        modDatabaseAccess.GetAllDatabaseTableInfo(cConnection, TestSupport.Adapter(cConnection), dsGases, "othergas")
        ' A single othergas row shows that the edit overwrote Argon's row rather than adding a
        ' second row.
        Assert.Equal(1, dsGases.Tables("othergas").Rows.Count)
        Assert.Equal(0.03, CDbl(dsGases.Tables("othergas").Rows(0).Item("Viscosity")))
        Assert.Equal("Argon", frmMain.cboFluid.Text)
        ' Twice the specific gravity, twice the density.
        Assert.Equal(2 * dDensityBefore, CDbl(frmMain.lblDensityMin.Text), 2)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub DeletingAGasWithOtherLiquidChosenKeepsTheLiquidList()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        ' The driver gets two handlers, one per dialog. The first adds a gas, so the delete dialog
        ' has a row to remove.
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           Dim frmGas As frmOtherGas = CType(frmDialog, frmOtherGas)
                                                           frmGas.txtName.Text = "Biogas"
                                                           frmGas.txtViscosity.Text = "0.012"
                                                           frmGas.txtCompressibility.Text = "0.99"
                                                           frmGas.txtSpecificGravity.Text = "0.9"
                                                           frmGas.btnOK.PerformClick()
                                                       End Sub,
                                                        Sub(frmDialog As Form)
                                                            Dim frmDelete As frmDataBaseOpen = CType(frmDialog, frmDataBaseOpen)
                                                            frmDelete.DataGrid1.CurrentRowIndex = 0
                                                            ' Selecting row 0 and pressing Open deletes that
                                                            ' gas. Cancel then closes the dialog.
                                                            frmDelete.btnOpen.PerformClick()
                                                            frmDelete.btnCancel.PerformClick()
                                                        End Sub)
            frmMain.mnuAddOtherGas.PerformClick()
            frmMain.cboFluidType.Text = "Other Liquid"
            frmMain.mnuDeleteUserGas.PerformClick()
            ' Lets pending window messages from the delete run before the combo boxes are checked.
            Application.DoEvents()
            Assert.Empty(dlgDriver.Messages)
        End Using
        Assert.Equal("Other Liquid", frmMain.cboFluidType.Text)
        Assert.Equal("Ethylene Glycol", frmMain.cboFluid.Text)
        ' The fluid list must still hold only the liquids, not be refilled with gases after a gas
        ' is deleted.
        Assert.Equal(New Object() {"Ethylene Glycol"}, frmMain.cboFluid.Items.Cast(Of Object).ToArray())
        TestSupport.CloseMainWindow(frmMain)
    End Sub
End Class
