''' <summary>
''' Exercises the main window's File menu and the program's start-up with a file argument. Files are
''' saved and opened through the real file dialogs, which ChooseFile fills in, while
''' MainWindowTests.EnterAirApplication and the SpecifyMeterTests helpers supply the application and
''' a specified meter. After a load, each test checks the form's fields and colSpecifiedMeters; the
''' start-up test instead polls the X window list for the dialog that the started program opens.
''' </summary>
Public Class FileMenuTests

    ''' <summary>
    ''' A file dialog handler that types the path into the file name box and accepts it.
    ''' </summary>
    Friend Shared Function ChooseFile(ByVal sPath As String) As Action(Of Form)
        ' The first combo box with the DropDown style is taken as the editable file name box;
        ' First throws if the dialog has none, and the dialog must have an AcceptButton.
        Return Sub(frmDialog As Form)
                   TestSupport.AllControls(frmDialog).OfType(Of ComboBox)().First(Function(cbo) cbo.DropDownStyle = ComboBoxStyle.DropDown).Text = sPath
                   frmDialog.AcceptButton.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub SavedFileOpensBackWhole()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        ' A fresh name is built rather than taken from GetTempFileName, which would create the
        ' file, so the Exists check shows that the save wrote it.
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".vta")
        Dim lstCodes As New List(Of String)
        ' The handlers go first to the specify dialog opened by btnSpecifyMeter and then to the
        ' save dialog.
        Using dlgDriver As New TestSupport.DialogDriver(SpecifyMeterTests.Specify("FT-101", lstCodes), ChooseFile(sFile))
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.btnSizeMeters.PerformClick()
            SpecifyMeterTests.ClickMeterColumn(frmMain, "In-line")
            frmMain.btnSpecifyMeter.PerformClick()
            frmMain.mnuSaveFile.PerformClick()
            Assert.Empty(dlgDriver.Messages)
        End Using
        Assert.True(IO.File.Exists(sFile))

        ' The question raised by New is answered No. The open dialog then gets the path, and the
        ' specify dialog that the loaded file reopens is closed with OK.
        Using dlgDriver As New TestSupport.DialogDriver(TestSupport.Answer(DialogResult.No), ChooseFile(sFile), Sub(frmDialog As Form) CType(frmDialog, frmSpecifyMeter).btnOK.PerformClick())
            frmMain.mnuNew.PerformClick()
            frmMain.mnuOpen.PerformClick()
            Application.DoEvents()
        End Using
        ' These are the values entered before saving, read back after New and Open.
        Assert.Equal(300.0, CDbl(frmMain.txtFlowRateMax.Text))
        Assert.Equal("Air", frmMain.cboFluid.Text)
        Assert.Equal("FT-101", CType(colSpecifiedMeters(1), clsSpecifiedMeter).TagNumber)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub FileOfAnotherFormatIsRefusedAndTheFormKeepsItsApplication()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Dim sFile As String = IO.Path.GetTempFileName()
        ' Two lines of comma-separated text, which the program must reject as not its own format.
        IO.File.WriteAllText(sFile, "Tag,Flow" & vbCrLf & "FT-1,300" & vbCrLf)
        Using dlgDriver As New TestSupport.DialogDriver(ChooseFile(sFile))
            MainWindowTests.EnterAirApplication(frmMain)
            ' With no unsaved changes flagged, Open goes straight to its file dialog, so
            ' ChooseFile is the only handler queued.
            bApplicationChangesMade = False
            frmMain.mnuOpen.PerformClick()
            Application.DoEvents()
            Assert.Contains(dlgDriver.Messages, Function(sMessage) sMessage.Contains("The file is in the wrong format."))
        End Using
        Assert.Equal("Air", frmMain.cboFluid.Text)
        Assert.Equal(300.0, CDbl(frmMain.txtFlowRateMax.Text))
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    ''' <summary>
    ''' Starts the program as its launcher does, with a file that holds a specified meter: once
    ''' the file is loaded, the program reopens the meter in the specify dialog.
    ''' </summary>
    <Fact>
    Public Sub ProgramStartedWithAFileLoadsIt()
        TestSupport.StartUp()
        ' The application is built in the globals rather than on a form, because the file is
        ' written here and read by a separate process.
        cApplication.ApplicationFluidType = "Gas" : cApplication.ApplicationFluid = "Air"
        With cApplication.cPipeData
            .ApplicationPipeType = "ANSI Pipe" : .ApplicationPipeOD = "2" : .ApplicationPipeSchedule = "40" : .PipeInsideDiameter = 2.067 : .ApplicationPipeUnits = "in"
        End With
        For Each cCondition As clsProcessCondition In {cApplication.cProcessCondMin, cApplication.cProcessCondNom, cApplication.cProcessCondMax}
            cCondition.FlowRateValue = 100 : cCondition.FlowRateUnit = "ft^3" : cCondition.FlowRateTime = "min"
            cCondition.TemperatureValue = 70 : cCondition.TemperatureUnit = "deg F"
            cCondition.PressureValue = 100 : cCondition.PressureUnit = "psi" : cCondition.PressureGuageAbsolute = "G"
        Next
        colSpecifiedMeters = New Collection
        colSpecifiedMeters.Add(New clsSpecifiedMeter With {.TagNumber = "FT-7", .ParentNumber = "241-VT-E2-D-DC-V4H-ST-P0-CM-S-LS"})
        Dim sFile As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".vta")
        modFileIO.StoreApplicationData(sFile)

        Dim sExe As String = GetType(modGlobals).Assembly.Location
        ' Runs this program's own assembly under mono, passing "--" and the file path as
        ' arguments; UseShellExecute is False so the executable starts directly, and the second
        ' process can redirect its output.
        Dim prcProgram As Process = Process.Start(New ProcessStartInfo("mono", """" & sExe & """ -- " & sFile) With {.UseShellExecute = False})
        Dim bReopened As Boolean = False
        ' Polls up to 60 times at 500 ms, about 30 seconds, listing the X windows with xwininfo
        ' and looking for a window titled "Specify Meter".
        For iTry As Integer = 1 To 60
            Threading.Thread.Sleep(500)
            Dim prcWindows As Process = Process.Start(New ProcessStartInfo("xwininfo", "-root -tree") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            bReopened = prcWindows.StandardOutput.ReadToEnd().Contains("""Specify Meter""")
            If bReopened Then Exit For
        Next
        ' The program is killed before the assert, so a failure does not leave it running.
        prcProgram.Kill()
        Assert.True(bReopened)
    End Sub
End Class
