Partial Class frmApplication
    Inherits System.Windows.Forms.Form

    Friend WithEvents OleDbUpdateCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand4 As System.Data.OleDb.OleDbCommand
    Friend WithEvents tmrSplash As System.Timers.Timer
    Friend WithEvents mnuChangeUnits As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem8 As System.Windows.Forms.MenuItem
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDaLiquifiedGas As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand15 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand14 As System.Data.OleDb.OleDbCommand
    Friend WithEvents btnClearFlowRate As System.Windows.Forms.Button
    Friend WithEvents btnClearTemperature As System.Windows.Forms.Button
    Friend WithEvents gbSizedMeters As System.Windows.Forms.GroupBox
    Friend WithEvents dgvSizedMeters As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnClearPressure As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        Me.lblTemperature.Size = New System.Drawing.Size(69, 16)
        Me.lblTemperature.TabIndex = 14
        Me.lblTemperature.Text = "Temperature"
        Me.lblTemperature.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUnits
        '
        Me.lblUnits.Location = New System.Drawing.Point(352, 24)
        Me.lblUnits.Name = "lblUnits"
        Me.lblUnits.Size = New System.Drawing.Size(88, 16)
        Me.lblUnits.TabIndex = 13
        Me.lblUnits.Text = "Units"
        '
        'cboFlowRateTime
        '
        Me.cboFlowRateTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFlowRateTime.Location = New System.Drawing.Point(448, 48)
        Me.cboFlowRateTime.Name = "cboFlowRateTime"
        Me.cboFlowRateTime.Size = New System.Drawing.Size(64, 21)
        Me.cboFlowRateTime.TabIndex = 12
        '
        'cboFlowRateUnit
        '
        Me.cboFlowRateUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFlowRateUnit.Location = New System.Drawing.Point(352, 48)
        Me.cboFlowRateUnit.Name = "cboFlowRateUnit"
        Me.cboFlowRateUnit.Size = New System.Drawing.Size(88, 21)
        Me.cboFlowRateUnit.TabIndex = 11
        '
        'lblMaximum
        '
        Me.lblMaximum.Location = New System.Drawing.Point(256, 24)
        Me.lblMaximum.Name = "lblMaximum"
        Me.lblMaximum.Size = New System.Drawing.Size(72, 16)
        Me.lblMaximum.TabIndex = 9
        Me.lblMaximum.Text = "Maximum"
        '
        'txtFlowRateMax
        '
        Me.txtFlowRateMax.Location = New System.Drawing.Point(256, 48)
        Me.txtFlowRateMax.Name = "txtFlowRateMax"
        Me.txtFlowRateMax.Size = New System.Drawing.Size(72, 20)
        Me.txtFlowRateMax.TabIndex = 10
        '
        'lblNominal
        '
        Me.lblNominal.Location = New System.Drawing.Point(176, 24)
        Me.lblNominal.Name = "lblNominal"
        Me.lblNominal.Size = New System.Drawing.Size(72, 16)
        Me.lblNominal.TabIndex = 7
        Me.lblNominal.Text = "Nominal"
        '
        'txtFlowRateNom
        '
        Me.txtFlowRateNom.Location = New System.Drawing.Point(176, 48)
        Me.txtFlowRateNom.Name = "txtFlowRateNom"
        Me.txtFlowRateNom.Size = New System.Drawing.Size(72, 20)
        Me.txtFlowRateNom.TabIndex = 8
        '
        'txtFlowRateMin
        '
        Me.txtFlowRateMin.Location = New System.Drawing.Point(96, 48)
        Me.txtFlowRateMin.Name = "txtFlowRateMin"
        Me.txtFlowRateMin.Size = New System.Drawing.Size(72, 20)
        Me.txtFlowRateMin.TabIndex = 6
        '
        'lblMinimum
        '
        Me.lblMinimum.Location = New System.Drawing.Point(96, 24)
        Me.lblMinimum.Name = "lblMinimum"
        Me.lblMinimum.Size = New System.Drawing.Size(72, 16)
        Me.lblMinimum.TabIndex = 5
        Me.lblMinimum.Text = "Minimum"
        '
        'lblFlowRate
        '
        Me.lblFlowRate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblFlowRate.Location = New System.Drawing.Point(16, 48)
        Me.lblFlowRate.Name = "lblFlowRate"
        Me.lblFlowRate.Size = New System.Drawing.Size(69, 16)
        Me.lblFlowRate.TabIndex = 4
        Me.lblFlowRate.Text = "Flow Rate"
        '
        'sbStatus
        '
        Me.sbStatus.Location = New System.Drawing.Point(0, 417)
        Me.sbStatus.Name = "sbStatus"
        Me.sbStatus.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.sbpHelp, Me.sbpWarnings, Me.sbpDate})
        Me.sbStatus.ShowPanels = True
        Me.sbStatus.Size = New System.Drawing.Size(656, 24)
        Me.sbStatus.TabIndex = 14
        '
        'sbpHelp
        '
        Me.sbpHelp.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.sbpHelp.Name = "sbpHelp"
        '
        'sbpWarnings
        '
        Me.sbpWarnings.Name = "sbpWarnings"
        Me.sbpWarnings.Width = 200
        '
        'sbpDate
        '
        Me.sbpDate.Alignment = System.Windows.Forms.HorizontalAlignment.Center
        Me.sbpDate.Name = "sbpDate"
        Me.sbpDate.Width = 80
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        '
        'oledbConnPipes
        '
        Me.oledbConnPipes.ConnectionString = Global.VortexSizer.MySettings.Default.pipesConnectionString
        '
        'OleDbConUnits
        '
        Me.OleDbConUnits.ConnectionString = Global.VortexSizer.MySettings.Default.unitsConnectionString
        '
        'OleDbConFluid
        '
        Me.OleDbConFluid.ConnectionString = Global.VortexSizer.MySettings.Default.fluidsConnectionString
        '
        'OleDbConDefaults
        '
        Me.OleDbConDefaults.ConnectionString = Global.VortexSizer.MySettings.Default.defaultsConnectionString
        '
        'OleDbConNewApps
        '
        Me.OleDbConNewApps.ConnectionString = Global.VortexSizer.MySettings.Default.newappsConnectionString
        '
        'OleDbConNewAppUpdate
        '
        Me.OleDbConNewAppUpdate.ConnectionString = Global.VortexSizer.MySettings.Default.newappsConnectionString
        '
        'OleDbConMeters
        '
        Me.OleDbConMeters.ConnectionString = Global.VortexSizer.MySettings.Default.metersConnectionString
        '
        'OleDbDaPipes
        '
        Me.OleDbDaPipes.SelectCommand = Me.OleDbSelectCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM PipeSize"
        Me.OleDbSelectCommand1.Connection = Me.oledbConnPipes
        '
        'OleDbDaUnits
        '
        Me.OleDbDaUnits.SelectCommand = Me.OleDbSelectCommand2
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT * FROM flow"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConUnits
        '
        'OleDbDaFluids
        '
        Me.OleDbDaFluids.SelectCommand = Me.OleDbSelectCommand3
        '
        'OleDbSelectCommand3
        '
        Me.OleDbSelectCommand3.CommandText = "SELECT * FROM RealGas"
        Me.OleDbSelectCommand3.Connection = Me.OleDbConFluid
        '
        'OleDbDaDefaults
        '
        Me.OleDbDaDefaults.SelectCommand = Me.OleDbSelectCommand4
        '
        'OleDbSelectCommand4
        '
        Me.OleDbSelectCommand4.CommandText = "SELECT * FROM defaults"
        Me.OleDbSelectCommand4.Connection = Me.OleDbConDefaults
        '
        'OleDbDaNewApps
        '
        Me.OleDbDaNewApps.SelectCommand = Me.OleDbSelectCommand5
        '
        'OleDbSelectCommand5
        '
        Me.OleDbSelectCommand5.CommandText = "SELECT * FROM Application"
        Me.OleDbSelectCommand5.Connection = Me.OleDbConNewApps
        '
        'OleDbDaMeters
        '
        Me.OleDbDaMeters.SelectCommand = Me.OleDbSelectCommand12
        '
        'OleDbSelectCommand12
        '
        Me.OleDbSelectCommand12.CommandText = "SELECT * FROM InLine"
        Me.OleDbSelectCommand12.Connection = Me.OleDbConMeters
        '
        'OleDbDaFlangeTest
        '
        Me.OleDbDaFlangeTest.SelectCommand = Me.OleDbSelectCommand13
        '
        'OleDbSelectCommand13
        '
        Me.OleDbSelectCommand13.CommandText = "SELECT * FROM FlangeTests_ASME"
        Me.OleDbSelectCommand13.Connection = Me.OleDbConMeters
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmApplication))
        '
        'OleDbDaApplication
        '
        Me.OleDbDaApplication.InsertCommand = Me.OleDbInsertCommand6
        Me.OleDbDaApplication.SelectCommand = Me.OleDbSelectCommand6
        '
        'OleDbSelectCommand6
        '
        Me.OleDbSelectCommand6.CommandText = "SELECT [Index], Title, CreationDate, FluidType, Fluid, PipeType, CustomerID, CustomerName FROM Application"
        Me.OleDbSelectCommand6.Connection = Me.OleDbConNewAppUpdate
        '
        'OleDbInsertCommand6
        '
        Me.OleDbInsertCommand6.CommandText = "INSERT INTO Application(Title, CreationDate, FluidType, Fluid, PipeType, CustomerID, CustomerName) VALUES (?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand6.Connection = Me.OleDbConNewAppUpdate
        Me.OleDbInsertCommand6.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Title", System.Data.OleDb.OleDbType.VarWChar, 50, "Title"), New System.Data.OleDb.OleDbParameter("CreationDate", System.Data.OleDb.OleDbType.VarWChar, 50, "CreationDate"), New System.Data.OleDb.OleDbParameter("FluidType", System.Data.OleDb.OleDbType.VarWChar, 50, "FluidType"), New System.Data.OleDb.OleDbParameter("Fluid", System.Data.OleDb.OleDbType.VarWChar, 50, "Fluid"), New System.Data.OleDb.OleDbParameter("PipeType", System.Data.OleDb.OleDbType.VarWChar, 50, "PipeType"), New System.Data.OleDb.OleDbParameter("CustomerID", System.Data.OleDb.OleDbType.[Integer], 0, "CustomerID"), New System.Data.OleDb.OleDbParameter("CustomerName", System.Data.OleDb.OleDbType.VarWChar, 50, "CustomerName")})
        '
        'OleDbDaAppPipes
        '
        Me.OleDbDaAppPipes.InsertCommand = Me.OleDbInsertCommand9
        Me.OleDbDaAppPipes.SelectCommand = Me.OleDbSelectCommand9
        '
        'OleDbSelectCommand9
        '
        Me.OleDbSelectCommand9.CommandText = "SELECT [Index], AppIndex, PipeType, NominalOD, Schedule, InsideDia, Units, DNNumber, Wall FROM Pipe"
        Me.OleDbSelectCommand9.Connection = Me.OleDbConNewAppUpdate
        '
        'OleDbInsertCommand9
        '
        Me.OleDbInsertCommand9.CommandText = "INSERT INTO Pipe(AppIndex, PipeType, NominalOD, Schedule, InsideDia, Units, DNNumber, Wall) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand9.Connection = Me.OleDbConNewAppUpdate
        Me.OleDbInsertCommand9.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AppIndex", System.Data.OleDb.OleDbType.[Integer], 0, "AppIndex"), New System.Data.OleDb.OleDbParameter("PipeType", System.Data.OleDb.OleDbType.VarWChar, 50, "PipeType"), New System.Data.OleDb.OleDbParameter("NominalOD", System.Data.OleDb.OleDbType.VarWChar, 50, "NominalOD"), New System.Data.OleDb.OleDbParameter("Schedule", System.Data.OleDb.OleDbType.VarWChar, 50, "Schedule"), New System.Data.OleDb.OleDbParameter("InsideDia", System.Data.OleDb.OleDbType.[Double], 0, "InsideDia"), New System.Data.OleDb.OleDbParameter("Units", System.Data.OleDb.OleDbType.VarWChar, 50, "Units"), New System.Data.OleDb.OleDbParameter("DNNumber", System.Data.OleDb.OleDbType.[Integer], 0, "DNNumber"), New System.Data.OleDb.OleDbParameter("Wall", System.Data.OleDb.OleDbType.[Double], 0, "Wall")})
        '
        'OleDbDaProcessParams
        '
        Me.OleDbDaProcessParams.InsertCommand = Me.OleDbInsertCommand10
        Me.OleDbDaProcessParams.SelectCommand = Me.OleDbSelectCommand10
        '
        'OleDbSelectCommand10
        '
        Me.OleDbSelectCommand10.CommandText = "SELECT [Index], AppIndex, Minimum, Nominal, Maximum, Unit0, Unit1 FROM ProcessParams"
        Me.OleDbSelectCommand10.Connection = Me.OleDbConNewAppUpdate
        '
        'OleDbInsertCommand10
        '
        Me.OleDbInsertCommand10.CommandText = "INSERT INTO ProcessParams(AppIndex, Minimum, Nominal, Maximum, Unit0, Unit1) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand10.Connection = Me.OleDbConNewAppUpdate
        Me.OleDbInsertCommand10.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AppIndex", System.Data.OleDb.OleDbType.[Integer], 0, "AppIndex"), New System.Data.OleDb.OleDbParameter("Minimum", System.Data.OleDb.OleDbType.[Double], 0, "Minimum"), New System.Data.OleDb.OleDbParameter("Nominal", System.Data.OleDb.OleDbType.[Double], 0, "Nominal"), New System.Data.OleDb.OleDbParameter("Maximum", System.Data.OleDb.OleDbType.[Double], 0, "Maximum"), New System.Data.OleDb.OleDbParameter("Unit0", System.Data.OleDb.OleDbType.VarWChar, 50, "Unit0"), New System.Data.OleDb.OleDbParameter("Unit1", System.Data.OleDb.OleDbType.VarWChar, 50, "Unit1")})
        '
        'OleDbDaOtherGas
        '
        Me.OleDbDaOtherGas.InsertCommand = Me.OleDbInsertCommand7
        Me.OleDbDaOtherGas.SelectCommand = Me.OleDbSelectCommand7
        '
        'OleDbSelectCommand7
        '
        Me.OleDbSelectCommand7.CommandText = "SELECT [Index], AppIndex, Name, Viscosity, ViscosityUnit, Z, Gs FROM OtherGas"
        Me.OleDbSelectCommand7.Connection = Me.OleDbConNewAppUpdate
        '
        'OleDbInsertCommand7
        '
        Me.OleDbInsertCommand7.CommandText = "INSERT INTO OtherGas(AppIndex, Name, Viscosity, ViscosityUnit, Z, Gs) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand7.Connection = Me.OleDbConNewAppUpdate
        Me.OleDbInsertCommand7.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AppIndex", System.Data.OleDb.OleDbType.[Integer], 0, "AppIndex"), New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"), New System.Data.OleDb.OleDbParameter("Viscosity", System.Data.OleDb.OleDbType.[Double], 0, "Viscosity"), New System.Data.OleDb.OleDbParameter("ViscosityUnit", System.Data.OleDb.OleDbType.VarWChar, 50, "ViscosityUnit"), New System.Data.OleDb.OleDbParameter("Z", System.Data.OleDb.OleDbType.[Double], 0, "Z"), New System.Data.OleDb.OleDbParameter("Gs", System.Data.OleDb.OleDbType.[Double], 0, "Gs")})
        '
        'OleDbDaOtherLiquids
        '
        Me.OleDbDaOtherLiquids.InsertCommand = Me.OleDbInsertCommand8
        Me.OleDbDaOtherLiquids.SelectCommand = Me.OleDbSelectCommand8
        '
        'OleDbSelectCommand8
        '
        Me.OleDbSelectCommand8.CommandText = "SELECT [Index], AppIndex, Name, Density, DensityUnit, Viscosity, ViscosityUnit FROM OtherLiquid"
        Me.OleDbSelectCommand8.Connection = Me.OleDbConNewAppUpdate
        '
        'OleDbInsertCommand8
        '
        Me.OleDbInsertCommand8.CommandText = "INSERT INTO OtherLiquid(AppIndex, Name, Density, DensityUnit, Viscosity, ViscosityUnit) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand8.Connection = Me.OleDbConNewAppUpdate
        Me.OleDbInsertCommand8.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AppIndex", System.Data.OleDb.OleDbType.[Integer], 0, "AppIndex"), New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"), New System.Data.OleDb.OleDbParameter("Density", System.Data.OleDb.OleDbType.[Double], 0, "Density"), New System.Data.OleDb.OleDbParameter("DensityUnit", System.Data.OleDb.OleDbType.VarWChar, 50, "DensityUnit"), New System.Data.OleDb.OleDbParameter("Viscosity", System.Data.OleDb.OleDbType.[Double], 0, "Viscosity"), New System.Data.OleDb.OleDbParameter("ViscosityUnit", System.Data.OleDb.OleDbType.VarWChar, 50, "ViscosityUnit")})
        '
        'OleDbDaSpecMeters
        '
        Me.OleDbDaSpecMeters.InsertCommand = Me.OleDbInsertCommand11
        Me.OleDbDaSpecMeters.SelectCommand = Me.OleDbSelectCommand11
        '
        'OleDbSelectCommand11
        '
        Me.OleDbSelectCommand11.CommandText = "SELECT [Index], AppIndex, Tag, MeterSize, InsideDiameter, DiameterUnits, ParentNumber, ProcessFluid, ElectronicsMounting, DisplayOptions, InputPower, OutputSignal, ProcessTemperature, PressureTransducer, ProcessConnection, ProbeLen_MeterSize, PrintFlag, SerialNumber, MeterNotes FROM SpecMeters"
        Me.OleDbSelectCommand11.Connection = Me.OleDbConNewAppUpdate
        '
        'OleDbInsertCommand11
        '
        Me.OleDbInsertCommand11.CommandText = "INSERT INTO SpecMeters(AppIndex, Tag, MeterSize, InsideDiameter, DiameterUnits, ParentNumber, ProcessFluid, ElectronicsMounting, DisplayOptions, InputPower, OutputSignal, ProcessTemperature, PressureTransducer, ProcessConnection, ProbeLen_MeterSize, PrintFlag, SerialNumber, MeterNotes) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand11.Connection = Me.OleDbConNewAppUpdate
        Me.OleDbInsertCommand11.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AppIndex", System.Data.OleDb.OleDbType.[Integer], 0, "AppIndex"), New System.Data.OleDb.OleDbParameter("Tag", System.Data.OleDb.OleDbType.VarWChar, 50, "Tag"), New System.Data.OleDb.OleDbParameter("MeterSize", System.Data.OleDb.OleDbType.VarWChar, 50, "MeterSize"), New System.Data.OleDb.OleDbParameter("InsideDiameter", System.Data.OleDb.OleDbType.[Double], 0, "InsideDiameter"), New System.Data.OleDb.OleDbParameter("DiameterUnits", System.Data.OleDb.OleDbType.VarWChar, 50, "DiameterUnits"), New System.Data.OleDb.OleDbParameter("ParentNumber", System.Data.OleDb.OleDbType.VarWChar, 50, "ParentNumber"), New System.Data.OleDb.OleDbParameter("ProcessFluid", System.Data.OleDb.OleDbType.VarWChar, 50, "ProcessFluid"), New System.Data.OleDb.OleDbParameter("ElectronicsMounting", System.Data.OleDb.OleDbType.VarWChar, 50, "ElectronicsMounting"), New System.Data.OleDb.OleDbParameter("DisplayOptions", System.Data.OleDb.OleDbType.VarWChar, 50, "DisplayOptions"), New System.Data.OleDb.OleDbParameter("InputPower", System.Data.OleDb.OleDbType.VarWChar, 50, "InputPower"), New System.Data.OleDb.OleDbParameter("OutputSignal", System.Data.OleDb.OleDbType.VarWChar, 50, "OutputSignal"), New System.Data.OleDb.OleDbParameter("ProcessTemperature", System.Data.OleDb.OleDbType.VarWChar, 50, "ProcessTemperature"), New System.Data.OleDb.OleDbParameter("PressureTransducer", System.Data.OleDb.OleDbType.VarWChar, 50, "PressureTransducer"), New System.Data.OleDb.OleDbParameter("ProcessConnection", System.Data.OleDb.OleDbType.VarWChar, 50, "ProcessConnection"), New System.Data.OleDb.OleDbParameter("ProbeLen_MeterSize", System.Data.OleDb.OleDbType.VarWChar, 50, "ProbeLen_MeterSize"), New System.Data.OleDb.OleDbParameter("PrintFlag", System.Data.OleDb.OleDbType.[Boolean], 0, "PrintFlag"), New System.Data.OleDb.OleDbParameter("SerialNumber", System.Data.OleDb.OleDbType.VarWChar, 50, "SerialNumber"), New System.Data.OleDb.OleDbParameter("MeterNotes", System.Data.OleDb.OleDbType.VarWChar, 50, "MeterNotes")})
        '
        'Column1 to Column12
        '
        ' Mono checks the grid's FullColumnSelect against its columns' sort mode as soon as it is
        ' set, so the columns are made not sortable before InitializeComponentPart5 sets it.
        For Each dgvColumn As System.Windows.Forms.DataGridViewColumn In New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column11, Me.Column12}
            dgvColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Next
        '
        'OleDbDaAccessories
        '
        Me.OleDbDaAccessories.DeleteCommand = Me.OleDbDeleteCommand13
        Me.OleDbDaAccessories.InsertCommand = Me.OleDbInsertCommand14
        Me.OleDbDaAccessories.SelectCommand = Me.OleDbSelectCommand14
        Me.OleDbDaAccessories.UpdateCommand = Me.OleDbUpdateCommand13
        '
        'OleDbDeleteCommand13
        '
        Me.OleDbDeleteCommand13.CommandText = resources.GetString("OleDbDeleteCommand13.CommandText")
        Me.OleDbDeleteCommand13.Connection = Me.OleDbConNewAppUpdate
    End Sub

End Class
