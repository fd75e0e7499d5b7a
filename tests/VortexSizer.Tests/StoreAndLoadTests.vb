''' <summary>
''' Stores applications into fresh databases through the main window, then checks that loading
''' restores the form, that the list row chosen is the one loaded, that a stored user liquid loads
''' without its fluid dialog, and that deleting an application or a user gas empties its table rows.
''' OpenRow returns a handler that selects a row of the open dialog's grid by position and presses
''' Open. StoreAirApplication enters and sizes the air application, stores it, types the name and
''' answers No to the second prompt, expecting exactly one message box. CountRows counts a table's
''' rows through the program's database module.
''' </summary>
Public Class StoreAndLoadTests

    Friend Shared Function OpenRow(ByVal iRow As Integer) As Action(Of Form)
        Return Sub(frmDialog As Form)
                   Dim frmOpen As frmDataBaseOpen = CType(frmDialog, frmDataBaseOpen)
                   frmOpen.DataGrid1.CurrentRowIndex = iRow
                   frmOpen.btnOpen.PerformClick()
               End Sub
    End Function

    Private Shared Function CountRows(ByVal sTable As String, ByVal sConnectionString As String) As Integer
        Dim cConnection = TestSupport.Connection(sConnectionString)
        Dim dsCount As New DataSet
        modDatabaseAccess.GetAllDatabaseTableInfo(cConnection, TestSupport.Adapter(cConnection), dsCount, sTable)
        Return dsCount.Tables(sTable).Rows.Count
    End Function

    Friend Shared Sub StoreAirApplication(ByVal frmMain As frmApplication, Optional ByVal sName As String = "Compressed air header", Optional ByVal sFluid As String = "Air")
        ' Storing a new application asks for its name, then whether to associate a customer.
        Using dlgDriver As New TestSupport.DialogDriver(TestSupport.TypeAndOK(sName), TestSupport.Answer(DialogResult.No))
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.cboFluid.Text = sFluid
            frmMain.btnSizeMeters.PerformClick()
            frmMain.btnDatabaseStore.PerformClick()
            Application.DoEvents()
            Assert.Single(dlgDriver.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub StoredApplicationLoadsBackIntoTheForm()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        StoreAirApplication(frmMain)
        Assert.False(frmMain.btnDatabaseStore.Enabled)

        Using dlgDriver As New TestSupport.DialogDriver(OpenRow(0))
            frmMain.mnuNew.PerformClick()
            Assert.Equal("", frmMain.txtFlowRateMax.Text)
            frmMain.btnDatabaseLoad.PerformClick()
            Application.DoEvents()
            Assert.Empty(dlgDriver.Messages)
        End Using
        Assert.Equal("Compressed air header", frmMain.txtApplicationName.Text)
        Assert.Equal("Gas", frmMain.cboFluidType.Text)
        Assert.Equal("Air", frmMain.cboFluid.Text)
        Assert.Equal("2", frmMain.cboPipeOD.Text)
        Assert.Equal("40", frmMain.cboPipeSchedule.Text)
        Assert.Equal(300.0, CDbl(frmMain.txtFlowRateMax.Text))
        Assert.Equal("min", frmMain.cboFlowRateTime.Text)
        Assert.Equal(100.0, CDbl(frmMain.txtPressureNom.Text))
        Assert.InRange(CDbl(frmMain.lblDensityMin.Text), 0.56, 0.6)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub TheApplicationChosenInTheListIsLoaded()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        StoreAirApplication(frmMain)
        frmMain.mnuNew.PerformClick()
        StoreAirApplication(frmMain, "Nitrogen blanket", "Nitrogen")
        Using dlgDriver As New TestSupport.DialogDriver(OpenRow(1))
            frmMain.mnuNew.PerformClick()
            frmMain.btnDatabaseLoad.PerformClick()
            Application.DoEvents()
            Assert.Empty(dlgDriver.Messages)
        End Using
        Assert.Equal("Nitrogen blanket", frmMain.txtApplicationName.Text)
        Assert.Equal("Nitrogen", frmMain.cboFluid.Text)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub StoredUserLiquidLoadsBackWithoutTheFluidDialog()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver(UserFluidTests.EnterLiquid("TestLiqA", "1100", "2.5"), TestSupport.TypeAndOK("LiqApp"), TestSupport.Answer(DialogResult.No))
            frmMain.mnuAddOtherLiquid.PerformClick()
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.cboFluidType.Text = "Other Liquid"
            frmMain.cboFluid.Text = "TestLiqA"
            frmMain.UpdateCalculatedData()
            frmMain.btnDatabaseStore.PerformClick()
            Application.DoEvents()
        End Using
        ' A dialog other than the list fails its handler, and the failure is one of the messages.
        Using dlgDriver As New TestSupport.DialogDriver(OpenRow(0), Sub(frmDialog As Form) Throw New Exception(frmDialog.Text & " was shown"))
            frmMain.mnuNew.PerformClick()
            Assert.Equal("Add/Edit Fluid", frmMain.btnAddEditFluid.Text)
            frmMain.btnDatabaseLoad.PerformClick()
            Application.DoEvents()
            Assert.Empty(dlgDriver.Messages)
        End Using
        Assert.Equal("TestLiqA", frmMain.cboFluid.Text)
        ' 1100 kg/m^3 is 68.671 lb/ft^3.
        Assert.Equal("68.671", frmMain.lblDensityMax.Text)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub DatabaseLoadOnNewDatabasesShowsAnEmptyList()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Dim iRows As Integer = -1
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           Dim frmOpen As frmDataBaseOpen = CType(frmDialog, frmDataBaseOpen)
                                                           frmOpen.Refresh()
                                                           iRows = frmOpen.dsAppOpenOnly.Application.Rows.Count
                                                           frmOpen.btnOpen.PerformClick()
                                                           frmOpen.btnCancel.PerformClick()
                                                       End Sub)
            frmMain.btnDatabaseLoad.PerformClick()
            Application.DoEvents()
            Assert.Empty(dlgDriver.Messages)
        End Using
        Assert.Equal(0, iRows)
        Assert.Equal("", frmMain.txtApplicationName.Text)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub DeletingAnApplicationRemovesItsRowsFromEveryTable()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        StoreAirApplication(frmMain)
        Dim sNewApps As String = MySettings.Default.newappsConnectionString
        Assert.Equal(3, CountRows("ProcessParams", sNewApps))

        Dim frmDelete As frmDataBaseOpen = Nothing
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           frmDelete = CType(frmDialog, frmDataBaseOpen)
                                                           frmDelete.DataGrid1.CurrentRowIndex = 0
                                                           frmDelete.btnOpen.PerformClick()
                                                           frmDelete.btnCancel.PerformClick()
                                                       End Sub)
            frmMain.mnuDeleteApplication.PerformClick()
        End Using
        For Each sTable As String In New String() {"Application", "Pipe", "ProcessParams"}
            Assert.Equal(0, CountRows(sTable, sNewApps))
        Next
        Assert.Equal(0, frmDelete.dsApplicationReview.Application.Rows.Count)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub DeletingAUserGasTakesItOffTheFluidList()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver()
            frmMain.cboFluidType.Text = "Other Gas"
            Assert.Equal("", String.Join("|", dlgDriver.Messages))
        End Using
        Assert.Contains("Argon", frmMain.cboFluid.Items.Cast(Of Object).Select(Function(o) CStr(o)))
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           Dim frmDelete As frmDataBaseOpen = CType(frmDialog, frmDataBaseOpen)
                                                           Assert.Equal("Argon", frmDelete.dsOtherGas.OtherGas(0).Name)
                                                           frmDelete.DataGrid1.CurrentRowIndex = 0
                                                           frmDelete.btnOpen.PerformClick()
                                                           frmDelete.btnCancel.PerformClick()
                                                       End Sub, TestSupport.Answer(DialogResult.Cancel))
            frmMain.mnuDeleteUserGas.PerformClick()
        End Using
        Assert.Equal(0, CountRows("othergas", MySettings.Default.fluidsConnectionString))
        Assert.DoesNotContain("Argon", frmMain.cboFluid.Items.Cast(Of Object).Select(Function(o) CStr(o)))
        TestSupport.CloseMainWindow(frmMain)
    End Sub
End Class
