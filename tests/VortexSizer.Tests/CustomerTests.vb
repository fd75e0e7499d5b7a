''' <summary>
''' Drives the customer dialog through TestSupport.DialogDriver, which hands each dialog that opens
''' to the next handler in its list and records the text of message boxes in Messages. Each test
''' checks both the globals the dialog leaves behind, such as cCustomer and bApplicationChangesMade,
''' and the rows in the newapps database, read back through clsCustomer or modDatabaseAccess.
''' EnterAndSave builds the handler that fills in and saves a customer, and its last click decides
''' whether that customer becomes the application's.
''' </summary>
Public Class CustomerTests

    ''' <summary>
    ''' The record is saved before the dialog ends; with bSelect the Select button makes it the
    ''' application's customer, otherwise the dialog is only closed. Telephone is never typed, which
    ''' is why a read-back expects it to be empty.
    ''' </summary>
    Private Shared Function EnterAndSave(ByVal sCompany As String, ByVal bSelect As Boolean) As Action(Of Form)
        Return Sub(frmDialog As Form)
                   Dim frmCust As frmCustomer = CType(frmDialog, frmCustomer)
                   frmCust.txtCompanyName.Text = sCompany
                   frmCust.txtCity.Text = "Springfield"
                   frmCust.txtEmail.Text = "buyer@example.com"
                   frmCust.chkPrintAddress.Checked = False
                   frmCust.btnSave.PerformClick()
                   If bSelect Then frmCust.btnSelect.PerformClick() Else frmCust.btnClose.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub SavedCustomerReadsBackAndIsSelected()
        TestSupport.StartUp()
        Using dlgDriver As New TestSupport.DialogDriver(EnterAndSave("Acme Process", True))
            modMain.ShowCustomerInformation(-1)
            ' An empty Messages list means no message box appeared while the dialog ran.
            Assert.Empty(dlgDriver.Messages)
        End Using
        Assert.Equal("Acme Process", cCustomer.CompanyName)
        Assert.True(bApplicationChangesMade)

        ' A fresh clsCustomer reads the row by the index the dialog assigned, so the check covers
        ' what reached the database and not only the form's fields.
        Dim cConnection = TestSupport.Connection(MySettings.Default.newappsConnectionString)
        Dim cRead As New clsCustomer
        cRead.ReadCustomerInformation(cConnection, TestSupport.Adapter(cConnection), CInt(cCustomer.CustomerIndex))
        Assert.Equal("Acme Process", cRead.CompanyName)
        Assert.Equal("buyer@example.com", cRead.Email)
        Assert.Equal("", cRead.Telephone)
        Assert.False(cRead.PrintAddress)
    End Sub

    <Fact>
    Public Sub BrowsingStopsAtTheLastAndDeleteRemovesBothRows()
        TestSupport.StartUp()
        Dim sShown As New List(Of String)
        ' The three form handlers go to the three ShowCustomerInformation calls in order;
        ' Answer(Yes) answers the delete confirmation raised inside the third handler.
        Using dlgDriver As New TestSupport.DialogDriver(EnterAndSave("First Co", True), EnterAndSave("Second Co", False),
                                                        Sub(frmDialog As Form)
                                                            Dim frmCust As frmCustomer = CType(frmDialog, frmCustomer)
                                                            sShown.Add(frmCust.txtCompanyName.Text)
                                                            ' The third dialog opens on First Co. Next reaches
                                                            ' Second Co, and a second Next stays there because
                                                            ' it is the last record. Previous then returns to
                                                            ' First Co, which Delete removes, leaving Second Co
                                                            ' shown.
                                                            frmCust.btnNext.PerformClick()
                                                            sShown.Add(frmCust.txtCompanyName.Text)
                                                            frmCust.btnNext.PerformClick()
                                                            sShown.Add(frmCust.txtCompanyName.Text)
                                                            frmCust.btnPrevious.PerformClick()
                                                            frmCust.btnDelete.PerformClick()
                                                            sShown.Add(frmCust.txtCompanyName.Text)
                                                            frmCust.btnClose.PerformClick()
                                                        End Sub, TestSupport.Answer(DialogResult.Yes))
            modMain.ShowCustomerInformation(-1)
            modMain.ShowCustomerInformation(-1)
            modMain.ShowCustomerInformation(0)
        End Using
        Assert.Equal(New String() {"First Co", "Second Co", "Second Co", "Second Co"}, sShown.ToArray())
        ' The deleted customer was the application's, so the application has none now.
        Assert.Equal("", cCustomer.CustomerIndex)
        Dim cConnection = TestSupport.Connection(MySettings.Default.newappsConnectionString)
        ' Two saved customers made two rows in each table; one row left in both shows that
        ' deleting a customer also removes its address row.
        For Each sTable As String In New String() {"Customer", "Address"}
            Dim dsRows As New DataSet
            modDatabaseAccess.GetAllDatabaseTableInfo(cConnection, TestSupport.Adapter(cConnection), dsRows, sTable)
            Assert.Equal(1, dsRows.Tables(sTable).Rows.Count)
        Next
    End Sub

    <Fact>
    Public Sub ApplicationOfADeletedCustomerLoadsWithoutACustomer()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver(EnterAndSave("Acme Process", True))
            frmMain.btnCustomer.PerformClick()
        End Using
        ' Handlers in order: the name typed when the application is stored, which comes back as
        ' the application name after loading; the customer dialog opened by mnuDeleteCustomer; its
        ' confirmation; and the row picked when loading.
        Using dlgDriver As New TestSupport.DialogDriver(TestSupport.TypeAndOK("Air header"),
                                                        Sub(frmDialog As Form)
                                                            Dim frmCust As frmCustomer = CType(frmDialog, frmCustomer)
                                                            frmCust.btnDelete.PerformClick()
                                                            frmCust.btnClose.PerformClick()
                                                        End Sub, TestSupport.Answer(DialogResult.Yes),
                                                        StoreAndLoadTests.OpenRow(0))
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.btnSizeMeters.PerformClick()
            frmMain.btnDatabaseStore.PerformClick()
            frmMain.mnuDeleteCustomer.PerformClick()
            frmMain.mnuNew.PerformClick()
            frmMain.btnDatabaseLoad.PerformClick()
            Application.DoEvents()
            ' Only the delete confirmation was recorded, so New and the load raised no message
            ' box.
            Assert.Equal(New String() {"Delete Customer: Delete Acme Process?"}, dlgDriver.Messages.ToArray())
        End Using
        Assert.Equal("Air header", frmMain.txtApplicationName.Text)
        ' The application was stored while Acme Process was its customer; once that customer is
        ' deleted, the load gives an empty company name and index.
        Assert.True(cCustomer.CompanyName = "" And cCustomer.CustomerIndex = "")
        TestSupport.CloseMainWindow(frmMain)
    End Sub
End Class
