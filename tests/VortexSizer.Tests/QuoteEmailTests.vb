Imports System.IO

Public Class QuoteEmailTests

    ' The folder (a maildir) where the local mail server that tests/run.sh starts keeps what it receives.
    Private Shared ReadOnly sMailDir As String = If(Environment.GetEnvironmentVariable("VORTEX_MAILDIR"), "/tmp/vortexsizer-mail")

    ''' <summary>
    ''' Lists the files in the maildir's new subfolder; before anything is received that folder may
    ''' not exist, and the count is then zero.
    ''' </summary>
    Private Shared Function MessagesReceived() As String()
        Dim sNew As String = Path.Combine(sMailDir, "new")
        Return If(Directory.Exists(sNew), Directory.GetFiles(sNew), New String() {})
    End Function

    ''' <summary>
    ''' Opens the main window, sizes the air application and specifies its in-line meter as FT-201,
    ''' then sets PrintInfo, where True marks that only meter as not printable. The recorded model
    ''' codes are discarded.
    ''' </summary>
    Private Shared Function SizeAndSpecify(ByVal bDontPrint As Boolean) As frmApplication
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver(SpecifyMeterTests.Specify("FT-201", New List(Of String)))
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.btnSizeMeters.PerformClick()
            SpecifyMeterTests.ClickMeterColumn(frmMain, "In-line")
            frmMain.btnSpecifyMeter.PerformClick()
        End Using
        CType(colSpecifiedMeters(1), clsSpecifiedMeter).PrintInfo = bDontPrint
        Return frmMain
    End Function

    ''' <summary>
    ''' Fills in the sender and sends; with no sender the form refuses, with no application name it
    ''' asks for one first.
    ''' </summary>
    Private Shared Function SendFrom(ByVal sSender As String) As Action(Of Form)
        ' The first press, with the sender still empty, raises the sender error box, which the
        ' next driver handler answers while this handler waits inside the click.
        Return Sub(frmDialog As Form)
                   Dim frmEmail As frmEmailMessage = CType(frmDialog, frmEmailMessage)
                   frmEmail.btnSend.PerformClick()
                   frmEmail.txtSenderEmail.Text = sSender
                   frmEmail.btnSend.PerformClick()
                   If frmEmail.Visible Then frmEmail.btnSend.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub QuoteRequestArrivesWithTheApplicationFile()
        Dim frmMain As frmApplication = SizeAndSpecify(False)
        cApplication.ApplicationName = ""
        Dim iBefore As Integer = MessagesReceived().Length
        ' Handlers meet the email form, the sender error box and then the name input box; the
        ' closing confirmation box finds the queue empty, so the driver just closes it.
        Using dlgDriver As New TestSupport.DialogDriver(SendFrom("buyer@example.com"), TestSupport.Answer(DialogResult.OK), TestSupport.TypeAndOK("Boiler7"))
            frmMain.mnuQuote_email.PerformClick()
            Application.DoEvents()
            Assert.Equal(New String() {"Email Sender Address Error: Enter your email address.", "Message Sent: Message Sent."}, dlgDriver.Messages.ToArray())
        End Using
        Dim sMessages() As String = MessagesReceived()
        Assert.Equal(iBefore + 1, sMessages.Length)
        Dim sMail As String = sMessages.OrderBy(Function(s) File.GetLastWriteTime(s)).Last()
        Dim sText As String = File.ReadAllText(sMail)
        Assert.Contains("Subject: Request For Quote Boiler7 " & Date.Now.ToShortDateString, sText)
        Assert.Contains("Please quote the attached specified meters.", sText)

        ' The attachment is the application file: base64 lines after the attachment's headers.
        Dim sPart As String = sText.Substring(sText.IndexOf("Boiler7.vta"))
        ' Skips the blank line that ends the attachment's headers; the +2 steps over both line
        ' feeds.
        sPart = sPart.Substring(sPart.IndexOf(vbLf & vbLf) + 2)
        Dim sFile As String = Path.GetTempFileName()
        ' The base64 body runs up to the next MIME boundary, which starts with --, and its line
        ' breaks are removed before decoding.
        File.WriteAllBytes(sFile, Convert.FromBase64String(sPart.Substring(0, sPart.IndexOf("--")).Replace(vbLf, "").Replace(vbCr, "")))
        ' Cleared so that the checks below pass only if loading the mailed file rebuilds the
        ' collection.
        colSpecifiedMeters = Nothing
        modFileIO.LoadApplicationData(sFile)
        Assert.Equal("Boiler7", cApplication.ApplicationName)
        Assert.Equal("FT-201", CType(colSpecifiedMeters(1), clsSpecifiedMeter).TagNumber)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub NothingIsSentWhenEveryMeterIsMarkedDontPrint()
        Dim frmMain As frmApplication = SizeAndSpecify(True)
        Dim iBefore As Integer = MessagesReceived().Length
        Using dlgDriver As New TestSupport.DialogDriver(SendFrom("buyer@example.com"), TestSupport.Answer(DialogResult.OK))
            ' The name is set first, so only the email form and one message box get handlers; any
            ' later box is just closed by the driver.
            cApplication.ApplicationName = "Boiler8"
            frmMain.mnuQuote_email.PerformClick()
            Application.DoEvents()
            Assert.Contains(dlgDriver.Messages, Function(sMessage) sMessage.StartsWith("No printable specified meters"))
        End Using
        Assert.Equal(iBefore, MessagesReceived().Length)
        TestSupport.CloseMainWindow(frmMain)
    End Sub
End Class
