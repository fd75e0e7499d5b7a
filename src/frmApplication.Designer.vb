Partial Class frmApplication
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Start-up runs here rather than in Load, because modMain.CheckStartup uses the form
        ' before it shows. The defaults and units come first: the combos and the new application
        ' read them.
        fmSplash = ShowSplashScreen()
        LoadStartupData(OleDbConDefaults, OleDbDaDefaults, OleDbConUnits, OleDbDaUnits)
        sbpDate.Text = Date.Today.ToShortDateString
        SetupFluidTypeCombo()
        SetupPipeTypeCombo()
        SetupProcessUnits()
        ResetForNewApplication()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents sbpHelp As System.Windows.Forms.StatusBarPanel
	Friend WithEvents sbpWarnings As System.Windows.Forms.StatusBarPanel
	Friend WithEvents sbpDate As System.Windows.Forms.StatusBarPanel
	Friend WithEvents OpenFileDialog1 As OpenFileDialog
	Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents MenuItem21 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem22 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem23 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem24 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem25 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem26 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem28 As System.Windows.Forms.MenuItem
    Friend WithEvents cboDIN_Number As System.Windows.Forms.ComboBox
    Friend WithEvents txtOtherInsideDiameter As System.Windows.Forms.TextBox
    Friend WithEvents txtOtherOutsideDia As System.Windows.Forms.TextBox
    Friend WithEvents txtOtherWallThickness As System.Windows.Forms.TextBox
    Friend WithEvents btnSizeMeters As System.Windows.Forms.Button
    Friend WithEvents btnDatabaseLoad As System.Windows.Forms.Button
    Friend WithEvents btnDatabaseStore As System.Windows.Forms.Button
    Friend WithEvents btnSpecifyMeter As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents oledbConnPipes As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaPipes As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents cboFlowRateTime As System.Windows.Forms.ComboBox
    Friend WithEvents cboFlowRateUnit As System.Windows.Forms.ComboBox
    Friend WithEvents OleDbConUnits As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaUnits As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents sbStatus As System.Windows.Forms.StatusBar
    Friend WithEvents OleDbConFluid As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaFluids As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand3 As System.Data.OleDb.OleDbCommand
    Friend WithEvents mnuAddOtherGas As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddOtherLiquid As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem13 As System.Windows.Forms.MenuItem
    Friend WithEvents txtPressureMax As System.Windows.Forms.TextBox
    Friend WithEvents OleDbDaDefaults As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConDefaults As System.Data.OleDb.OleDbConnection
    Friend WithEvents mnuSizeMeters As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteCustomer As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbConNewApps As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbConNewAppUpdate As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaApplication As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDaOtherLiquids As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDaSpecMeters As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDaAppPipes As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDaProcessParams As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand10 As System.Data.OleDb.OleDbCommand

    Private components As System.ComponentModel.IContainer
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem10 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem11 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem14 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem16 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem20 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem29 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNew As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOpen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSaveFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDatabaseLoad As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDatabaseStore As System.Windows.Forms.MenuItem
    Friend WithEvents mnuNewRecord As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintPreview As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAddCustomer As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteApplication As System.Windows.Forms.MenuItem
    Friend WithEvents mnuDeleteUserGas As System.Windows.Forms.MenuItem
    Friend WithEvents DeleteUserLiquid As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuQuote_email As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintHeader As System.Windows.Forms.MenuItem
    Friend WithEvents mnuSizingHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents ToolBarButton1 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton2 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton3 As System.Windows.Forms.ToolBarButton
    Friend WithEvents ToolBarButton4 As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbNew As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbOpen As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSave As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbDatabaseLoad As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbSaveToDatabase As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbCut As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbCopy As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbPaste As System.Windows.Forms.ToolBarButton
    Friend WithEvents tbHelp As System.Windows.Forms.ToolBarButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents lblFluid As System.Windows.Forms.Label
    Friend WithEvents lblTypeOfPipe As System.Windows.Forms.Label
    Friend WithEvents lblPipeOD As System.Windows.Forms.Label
    Friend WithEvents lblSchedule As System.Windows.Forms.Label
    Friend WithEvents lblInsideDiameter As System.Windows.Forms.Label
    Friend WithEvents lblPipeUnit As System.Windows.Forms.Label
    Friend WithEvents lblFlowRate As System.Windows.Forms.Label
    Friend WithEvents lblMinimum As System.Windows.Forms.Label
    Friend WithEvents lblNominal As System.Windows.Forms.Label
    Friend WithEvents lblMaximum As System.Windows.Forms.Label
    Friend WithEvents lblUnits As System.Windows.Forms.Label
    Friend WithEvents lblDensity As System.Windows.Forms.Label
    Friend WithEvents lblViscosity As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents gbPipingConfiguration As System.Windows.Forms.GroupBox
    Friend WithEvents OleDbConMeters As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaMeters As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDaOtherGas As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDaFlangeTest As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbDeleteCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbSelectCommand9 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand10 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand11 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand12 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand13 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand5 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand6 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand7 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand8 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand9 As System.Data.OleDb.OleDbCommand

End Class
