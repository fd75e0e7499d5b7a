Imports System.IO

Public Class PrintTests

    ' Where the PDF printer of the local print queue (cups-pdf) writes the jobs of this user.
    Private Shared ReadOnly sPdfFolder As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ''' <summary>
    ''' Polls up to 60 times, half a second apart, for a PDF in the folder last written after
    ''' dtAfter and takes the newest one. It then waits one more second so the file can finish and
    ''' returns what pdftotext prints for it with the layout kept. If no such file appears within
    ''' about 30 seconds, it returns an empty string, so the Contains checks that follow fail.
    ''' </summary>
    Private Shared Function PdfText(ByVal dtAfter As Date) As String
        For iTry As Integer = 1 To 60
            Threading.Thread.Sleep(500)
            If Directory.Exists(sPdfFolder) Then
                Dim sPdf As String = Directory.GetFiles(sPdfFolder, "*.pdf").Where(Function(s) File.GetLastWriteTime(s) > dtAfter).OrderBy(Function(s) File.GetLastWriteTime(s)).LastOrDefault()
                If sPdf IsNot Nothing Then
                    Threading.Thread.Sleep(1000)
                    Dim prcText As Process = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & sPdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    Return prcText.StandardOutput.ReadToEnd()
                End If
            End If
        Next
        Return ""
    End Function

    <Fact>
    Public Sub PrintedSheetHoldsHeaderCustomerConditionsAndPrintableMeters()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Dim lstCodes As New List(Of String)
        ' Dialogs are answered in the order they open: first the two specify dialogs, each adding
        ' two model codes to lstCodes, then the print preferences dialog that the header menu
        ' opens.
        Using dlgDriver As New TestSupport.DialogDriver(SpecifyMeterTests.Specify("FT-301", lstCodes), SpecifyMeterTests.Specify("FT-302", lstCodes),
                                                        Sub(frmDialog As Form)
                                                            CType(frmDialog, frmPrintPreferences).txtCompanyName.Text = "Northwind Instruments"
                                                            CType(frmDialog, frmPrintPreferences).btnOK.PerformClick()
                                                        End Sub)
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.btnSizeMeters.PerformClick()
            SpecifyMeterTests.ClickMeterColumn(frmMain, "In-line")
            frmMain.btnSpecifyMeter.PerformClick()
            SpecifyMeterTests.ClickMeterColumn(frmMain, "Insertion")
            frmMain.btnSpecifyMeter.PerformClick()
            frmMain.mnuPrintHeader.PerformClick()
        End Using
        ' PrintInfo True on the second meter is what keeps FT-302 off the printed sheet checked
        ' below.
        CType(colSpecifiedMeters(2), clsSpecifiedMeter).PrintInfo = True
        cCustomer.CompanyName = "Acme Process"

        ' Taken a second early so that a PDF written as soon as printing starts still passes the
        ' strictly-later filter in PdfText.
        Dim dtStart As Date = Date.Now.AddSeconds(-1)
        Using dlgDriver As New TestSupport.DialogDriver(TestSupport.Answer(DialogResult.OK), TestSupport.Answer(DialogResult.No))
            frmMain.mnuPrint.PerformClick()
            Application.DoEvents()
        End Using
        Dim sText As String = PdfText(dtStart)
        Assert.Contains("Northwind Instruments", sText)
        Assert.Contains("APPLICATION DATA SHEET", sText)
        Assert.Contains("Customer: Acme Process", sText)
        Assert.Contains("Flow rate: 50.000 / 150.000 / 300.000 ft^3/min", sText)
        ' lstCodes(1) is the first meter's code after its display option was set, which is the
        ' code the meter was specified with.
        Assert.Contains(lstCodes(1), sText)
        Assert.DoesNotContain("FT-302", sText)
        TestSupport.CloseMainWindow(frmMain)
    End Sub
End Class
