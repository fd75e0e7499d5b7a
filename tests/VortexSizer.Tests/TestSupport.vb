Imports System.IO

''' <summary>
''' What the tests share: a fresh copy of the databases for each test, the start-up the main
''' window runs, and a driver that answers the dialogs a job opens.
''' </summary>
Module TestSupport

    ''' <summary>
    ''' Points |DataDirectory| at a new folder holding the SQL scripts, so each test builds its
    ''' own databases.
    ''' </summary>
    Public Function UseFreshDatabases() As String
        Dim sBase As String = AppDomain.CurrentDomain.BaseDirectory
        Dim sFolder As String = Path.Combine(Path.GetTempPath(), "vortexsizer-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(sFolder, "bin", "Databases"))
        For Each sScript As String In Directory.GetFiles(sBase, "*.sql")
            File.Copy(sScript, Path.Combine(sFolder, Path.GetFileName(sScript)))
        Next
        File.Copy(Path.Combine(sBase, "bin", "Databases", "defaults.sql"), Path.Combine(sFolder, "bin", "Databases", "defaults.sql"))
        AppDomain.CurrentDomain.SetData("DataDirectory", sFolder)
        Return sFolder
    End Function

    ''' <summary>
    ''' A connection of the program's database stand-in (its OleDb type names are also
    ''' System.Data's, so they are reached through the program's assembly).
    ''' </summary>
    Public Function Connection(ByVal sConnectionString As String) As Object
        Return Activator.CreateInstance(GetType(modGlobals).Assembly.GetType("System.Data.OleDb.OleDbConnection"), sConnectionString)
    End Function

    Public Function Adapter(ByVal cConnection As Object) As Object
        Dim asmProgram = GetType(modGlobals).Assembly
        Dim cCommand = Activator.CreateInstance(asmProgram.GetType("System.Data.OleDb.OleDbCommand"), "", cConnection)
        Return Activator.CreateInstance(asmProgram.GetType("System.Data.OleDb.OleDbDataAdapter"), cCommand)
    End Function

    ''' <summary>
    ''' Fresh databases and the globals the main window's start-up creates.
    ''' </summary>
    Public Sub StartUp()
        UseFreshDatabases()
        Dim cDefaultsCon = Connection(MySettings.Default.defaultsConnectionString)
        Dim cUnitsCon = Connection(MySettings.Default.unitsConnectionString)
        modSetup.LoadStartupData(cDefaultsCon, Adapter(cDefaultsCon), cUnitsCon, Adapter(cUnitsCon))
        colSpecifiedMeters = Nothing
        colSizedMeters = Nothing
        bApplicationChangesMade = False
    End Sub

    ''' <summary>
    ''' The main window as modMain creates it, shown so that its Load and focus events run.
    ''' </summary>
    Public Function ShowMainWindow() As frmApplication
        UseFreshDatabases()
        Dim frmMain As New frmApplication
        frmMain.Show()
        Application.DoEvents()
        Return frmMain
    End Function

    ''' <summary>
    ''' Closes the main window without the question about unsaved changes (and past the check
    ''' of the box that has the focus).
    ''' </summary>
    Public Sub CloseMainWindow(ByVal frmMain As frmApplication)
        ' The splash timer would otherwise fire on the closed window from another thread.
        frmMain.tmrSplash.Enabled = False
        bApplicationChangesMade = False
        Using dlgDriver As New DialogDriver()
            frmMain.Close()
        End Using
        frmMain.Dispose()
    End Sub

    ''' <summary>
    ''' Answers the dialogs opened while an action runs: each time a dialog opens, the next
    ''' handler gets it, and returns when it has closed it. The texts of the message boxes met on
    ''' the way are collected.
    ''' </summary>
    Public Class DialogDriver
        Implements IDisposable

        Public ReadOnly Handlers As New Queue(Of Action(Of Form))
        Public ReadOnly Messages As New List(Of String)
        Private ReadOnly tmrWatch As New Timer With {.Interval = 50}
        Private ReadOnly frmSeen As New HashSet(Of Form)

        Public Sub New(ByVal ParamArray aHandlers() As Action(Of Form))
            For Each aHandler As Action(Of Form) In aHandlers
                Handlers.Enqueue(aHandler)
            Next
            For Each frmOpen As Form In Application.OpenForms
                frmSeen.Add(frmOpen)
            Next
            AddHandler tmrWatch.Tick, AddressOf Watch
            tmrWatch.Start()
        End Sub

        Private Sub Watch(ByVal sender As Object, ByVal e As EventArgs)
            For Each frmOpen As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                If frmOpen.Modal AndAlso frmSeen.Add(frmOpen) Then
                    If frmOpen.GetType().Name = "MessageBoxForm" Then Messages.Add(frmOpen.Text & ": " & MessageText(frmOpen))
                    ' Posted, so that the timer goes on ticking for the dialogs the handler opens.
                    frmOpen.BeginInvoke(New Action(Of Form)(AddressOf Handle), frmOpen)
                End If
            Next
        End Sub

        Private Sub Handle(ByVal frmOpen As Form)
            Try
                If Handlers.Count > 0 Then
                    Handlers.Dequeue()(frmOpen)
                Else
                    frmOpen.Close()
                End If
            Catch err As Exception
                ' A failing handler closes its dialog, so the test fails rather than hangs.
                Messages.Add("Handler failed: " & err.Message)
                frmOpen.Close()
            End Try
        End Sub

        Private Function MessageText(ByVal frmMessage As Form) As String
            Dim fiText = frmMessage.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            Return If(fiText Is Nothing, "", CStr(fiText.GetValue(frmMessage)))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            tmrWatch.Stop()
            tmrWatch.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' A message box handler that answers it as if that button were pressed.
    ''' </summary>
    Public Function Answer(ByVal drAnswer As DialogResult) As Action(Of Form)
        Return Sub(frmDialog As Form) frmDialog.DialogResult = drAnswer
    End Function

    ''' <summary>
    ''' An input box handler that types the text and presses OK.
    ''' </summary>
    Public Function TypeAndOK(ByVal sText As String) As Action(Of Form)
        Return Sub(frmDialog As Form)
                   AllControls(frmDialog).OfType(Of TextBox)().First().Text = sText
                   frmDialog.AcceptButton.PerformClick()
               End Sub
    End Function

    Public Function AllControls(ByVal ctlParent As Control) As List(Of Control)
        Dim lstControls As New List(Of Control)
        For Each ctlChild As Control In ctlParent.Controls
            lstControls.Add(ctlChild)
            lstControls.AddRange(AllControls(ctlChild))
        Next
        Return lstControls
    End Function
End Module
