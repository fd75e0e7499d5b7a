Imports System.Windows.Forms
Module modMain
    'Main Form
    <STAThread()>
    Sub Main()

        Dim frmMain As frmApplication

        frmMain = New frmApplication
        ' Runs before Application.Run, so a file named on the command line is loaded before the
        ' form first shows.
        modMain.CheckStartup(frmMain)
        Application.Run(frmMain)

    End Sub
    Public Sub CheckStartup(ByRef myform As frmApplication)

        'Create new Database and or Open an existing Database.

        'Command Line arguments passed from VortexSelector when it opens up Application
        'to Create or open a file
        Try

            Dim ArgLngth, i As Integer
            Dim CommandLine, argvStr As String
            CommandLine = System.Environment.CommandLine.ToString

            ' Starts seven characters after ".exe", then keeps from the second character through
            ' the end of ".vta". With no ".vta", at most two characters remain.
            ArgLngth = Len(CommandLine)
            i = InStr(CommandLine, ".exe", CompareMethod.Text)
            CommandLine = Mid(CommandLine, i + 7, ArgLngth)
            i = InStr(CommandLine, ".vta", CompareMethod.Text)
            CommandLine = Mid(CommandLine, 2, i + 2)
            argvStr = Trim(CommandLine)

            ' Any exception, such as a missing file argument, skips the remaining steps without a
            ' message.
            modFileIO.LoadApplicationData(argvStr.ToString)
            myform.UpdateFormWithApp()
            myform.UpdateCalculatedData()
            ' Cleared after the refresh calls, so the just-loaded file counts as unchanged.
            modGlobals.bApplicationChangesMade = False
            myform.btnDatabaseStore.Enabled = False
            myform.ToolBar1.Buttons(6).Enabled = False
            myform.Timer1.Enabled = True
        Catch
        End Try

    End Sub
    Public Sub ShowCustomerInformation(ByVal CustomerAction As Integer)
        'CustomerAction 0 = New
        '               1 = Specific CustomerIndex
        '              -1 = No specific CustomerIndex, so acess what is stored in cApplication.cCustomer.CustomerIndex

        Dim frmCustomerInfo As frmCustomer


        If CustomerAction = 0 Then
            frmCustomerInfo = New frmCustomer("0")
        Else
            ' -1, or an empty index, opens the form with no index. Any other nonzero value opens
            ' cCustomer.CustomerIndex, not the value passed.
            If cCustomer.CustomerIndex.ToString = "" Or CustomerAction = -1 Then
                frmCustomerInfo = New frmCustomer("")
            Else
                frmCustomerInfo = New frmCustomer(cCustomer.CustomerIndex.ToString)
            End If

        End If
        If CustomerAction = 0 Then
            frmCustomerInfo.nextCustomer()

        End If
        frmCustomerInfo.ShowDialog()
        ' A form shown with ShowDialog is not disposed on closing, so it is disposed here.
        frmCustomerInfo.Dispose()

    End Sub

End Module
