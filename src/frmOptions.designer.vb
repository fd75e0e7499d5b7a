Partial Class frmOptions
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnNormalDefaults As System.Windows.Forms.Button
    Friend WithEvents cboNormalPressure As System.Windows.Forms.ComboBox
    Friend WithEvents txtNormalPressure As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboNormalTemperature As System.Windows.Forms.ComboBox
    Friend WithEvents txtNormalTemperature As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboAveragePressure As System.Windows.Forms.ComboBox
    Friend WithEvents txtAveragePressure As System.Windows.Forms.TextBox
    Friend WithEvents btnAvgPressureDefaults As System.Windows.Forms.Button
    Friend WithEvents OleDbDaDefaults As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbConDefaults As System.Data.OleDb.OleDbConnection
    Friend WithEvents cboDigitsFormat As System.Windows.Forms.ComboBox
    Friend WithEvents cboDigitsType As System.Windows.Forms.ComboBox
    Friend WithEvents btnUnitsFormatHelp As System.Windows.Forms.Button
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand2 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand2 As System.Data.OleDb.OleDbCommand

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboDensity = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboViscosity = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cboVelocityLength = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cboVelocityTime = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboPressureDrop = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.tpDefaultUnits = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtStandardTemperature = New System.Windows.Forms.TextBox()
        Me.cboStandardTemperature = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtStandardPressure = New System.Windows.Forms.TextBox()
        Me.cboStandardPressure = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnStandardDefault = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.tpStandardConditions = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNormalTemperature = New System.Windows.Forms.TextBox()
        Me.cboNormalTemperature = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtNormalPressure = New System.Windows.Forms.TextBox()
        Me.cboNormalPressure = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnNormalDefaults = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.tpNormalConditions = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtAveragePressure = New System.Windows.Forms.TextBox()
        Me.cboAveragePressure = New System.Windows.Forms.ComboBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.btnAvgPressureDefaults = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.tpBarometricPressure = New System.Windows.Forms.TabPage()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboDigitsType = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboDigitsFormat = New System.Windows.Forms.ComboBox()
        Me.btnUnitsFormatHelp = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.tpDisplayedDigits = New System.Windows.Forms.TabPage()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.OleDbConUnits = New System.Data.OleDb.OleDbConnection()
        Me.OleDbConDefaults = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDaUnits = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbDaDefaults = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(16, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.Text = "Density"
        '
        'cboDensity
        '
        Me.cboDensity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDensity.Location = New System.Drawing.Point(120, 24)
        Me.cboDensity.Name = "cboDensity"
        Me.cboDensity.Size = New System.Drawing.Size(120, 21)
        Me.cboDensity.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(16, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.Text = "Viscosity"
        '
        'cboViscosity
        '
        Me.cboViscosity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboViscosity.Location = New System.Drawing.Point(120, 56)
        Me.cboViscosity.Name = "cboViscosity"
        Me.cboViscosity.Size = New System.Drawing.Size(120, 21)
        Me.cboViscosity.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cboDensity)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cboViscosity)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(360, 88)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fluid Properties"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(16, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(96, 16)
        Me.Label7.Text = "Velocity"
        '
        'cboVelocityLength
        '
        Me.cboVelocityLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVelocityLength.Location = New System.Drawing.Point(120, 24)
        Me.cboVelocityLength.Name = "cboVelocityLength"
        Me.cboVelocityLength.Size = New System.Drawing.Size(72, 21)
        Me.cboVelocityLength.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(196, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(20, 16)
        Me.Label8.Text = "/"
        '
        'cboVelocityTime
        '
        Me.cboVelocityTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboVelocityTime.Location = New System.Drawing.Point(216, 24)
        Me.cboVelocityTime.Name = "cboVelocityTime"
        Me.cboVelocityTime.Size = New System.Drawing.Size(72, 21)
        Me.cboVelocityTime.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(16, 60)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(96, 16)
        Me.Label9.Text = "Pressure Drop"
        '
        'cboPressureDrop
        '
        Me.cboPressureDrop.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPressureDrop.Location = New System.Drawing.Point(120, 56)
        Me.cboPressureDrop.Name = "cboPressureDrop"
        Me.cboPressureDrop.Size = New System.Drawing.Size(120, 21)
        Me.cboPressureDrop.TabIndex = 4
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.cboVelocityLength)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.cboVelocityTime)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.cboPressureDrop)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 100)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(360, 88)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Velocity and Pressure Drop"
        '
        'tpDefaultUnits
        '
        Me.tpDefaultUnits.Controls.Add(Me.GroupBox1)
        Me.tpDefaultUnits.Controls.Add(Me.GroupBox2)
        Me.tpDefaultUnits.Location = New System.Drawing.Point(4, 22)
        Me.tpDefaultUnits.Name = "tpDefaultUnits"
        Me.tpDefaultUnits.Size = New System.Drawing.Size(376, 198)
        Me.tpDefaultUnits.Text = "Default Units"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(16, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(88, 16)
        Me.Label10.Text = "Temperature"
        '
        'txtStandardTemperature
        '
        Me.txtStandardTemperature.Location = New System.Drawing.Point(112, 24)
        Me.txtStandardTemperature.Name = "txtStandardTemperature"
        Me.txtStandardTemperature.Size = New System.Drawing.Size(80, 20)
        Me.txtStandardTemperature.TabIndex = 0
        '
        'cboStandardTemperature
        '
        Me.cboStandardTemperature.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStandardTemperature.Location = New System.Drawing.Point(200, 24)
        Me.cboStandardTemperature.Name = "cboStandardTemperature"
        Me.cboStandardTemperature.Size = New System.Drawing.Size(96, 21)
        Me.cboStandardTemperature.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(16, 60)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(88, 16)
        Me.Label11.Text = "Pressure"
        '
        'txtStandardPressure
        '
        Me.txtStandardPressure.Location = New System.Drawing.Point(112, 56)
        Me.txtStandardPressure.Name = "txtStandardPressure"
        Me.txtStandardPressure.Size = New System.Drawing.Size(80, 20)
        Me.txtStandardPressure.TabIndex = 2
        '
        'cboStandardPressure
        '
        Me.cboStandardPressure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStandardPressure.Location = New System.Drawing.Point(200, 56)
        Me.cboStandardPressure.Name = "cboStandardPressure"
        Me.cboStandardPressure.Size = New System.Drawing.Size(96, 21)
        Me.cboStandardPressure.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(16, 92)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(280, 16)
        Me.Label12.Text = "Pressures are absolute."
        '
        'btnStandardDefault
        '
        Me.btnStandardDefault.Location = New System.Drawing.Point(264, 120)
        Me.btnStandardDefault.Name = "btnStandardDefault"
        Me.btnStandardDefault.Size = New System.Drawing.Size(88, 24)
        Me.btnStandardDefault.TabIndex = 4
        Me.btnStandardDefault.Text = "Defaults"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtStandardTemperature)
        Me.GroupBox3.Controls.Add(Me.cboStandardTemperature)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtStandardPressure)
        Me.GroupBox3.Controls.Add(Me.cboStandardPressure)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.btnStandardDefault)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(360, 152)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Standard Conditions"
        '
        'tpStandardConditions
        '
        Me.tpStandardConditions.Controls.Add(Me.GroupBox3)
        Me.tpStandardConditions.Location = New System.Drawing.Point(4, 22)
        Me.tpStandardConditions.Name = "tpStandardConditions"
        Me.tpStandardConditions.Size = New System.Drawing.Size(376, 198)
        Me.tpStandardConditions.Text = "Standard Conditions"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(16, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 16)
        Me.Label13.Text = "Temperature"
        '
        'txtNormalTemperature
        '
        Me.txtNormalTemperature.Location = New System.Drawing.Point(112, 24)
        Me.txtNormalTemperature.Name = "txtNormalTemperature"
        Me.txtNormalTemperature.Size = New System.Drawing.Size(80, 20)
        Me.txtNormalTemperature.TabIndex = 0
        '
        'cboNormalTemperature
        '
        Me.cboNormalTemperature.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNormalTemperature.Location = New System.Drawing.Point(200, 24)
        Me.cboNormalTemperature.Name = "cboNormalTemperature"
        Me.cboNormalTemperature.Size = New System.Drawing.Size(96, 21)
        Me.cboNormalTemperature.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(16, 60)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(88, 16)
        Me.Label14.Text = "Pressure"
        '
        'txtNormalPressure
        '
        Me.txtNormalPressure.Location = New System.Drawing.Point(112, 56)
        Me.txtNormalPressure.Name = "txtNormalPressure"
        Me.txtNormalPressure.Size = New System.Drawing.Size(80, 20)
        Me.txtNormalPressure.TabIndex = 2
        '
        'cboNormalPressure
        '
        Me.cboNormalPressure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboNormalPressure.Location = New System.Drawing.Point(200, 56)
        Me.cboNormalPressure.Name = "cboNormalPressure"
        Me.cboNormalPressure.Size = New System.Drawing.Size(96, 21)
        Me.cboNormalPressure.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(16, 92)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(280, 16)
        Me.Label15.Text = "Pressures are absolute."
        '
        'btnNormalDefaults
        '
        Me.btnNormalDefaults.Location = New System.Drawing.Point(264, 120)
        Me.btnNormalDefaults.Name = "btnNormalDefaults"
        Me.btnNormalDefaults.Size = New System.Drawing.Size(88, 24)
        Me.btnNormalDefaults.TabIndex = 4
        Me.btnNormalDefaults.Text = "Defaults"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.txtNormalTemperature)
        Me.GroupBox4.Controls.Add(Me.cboNormalTemperature)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.txtNormalPressure)
        Me.GroupBox4.Controls.Add(Me.cboNormalPressure)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.btnNormalDefaults)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(360, 152)
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Normal Conditions"
        '
        'tpNormalConditions
        '
        Me.tpNormalConditions.Controls.Add(Me.GroupBox4)
        Me.tpNormalConditions.Location = New System.Drawing.Point(4, 22)
        Me.tpNormalConditions.Name = "tpNormalConditions"
        Me.tpNormalConditions.Size = New System.Drawing.Size(376, 198)
        Me.tpNormalConditions.Text = "Normal Conditions"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(16, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 16)
        Me.Label16.Text = "Pressure"
        '
        'txtAveragePressure
        '
        Me.txtAveragePressure.Location = New System.Drawing.Point(112, 24)
        Me.txtAveragePressure.Name = "txtAveragePressure"
        Me.txtAveragePressure.Size = New System.Drawing.Size(80, 20)
        Me.txtAveragePressure.TabIndex = 0
        '
        'cboAveragePressure
        '
        Me.cboAveragePressure.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAveragePressure.Location = New System.Drawing.Point(200, 24)
        Me.cboAveragePressure.Name = "cboAveragePressure"
        Me.cboAveragePressure.Size = New System.Drawing.Size(96, 21)
        Me.cboAveragePressure.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(16, 60)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(320, 16)
        Me.Label18.Text = "Turns gauge pressures into absolute ones."
        '
        'btnAvgPressureDefaults
        '
        Me.btnAvgPressureDefaults.Location = New System.Drawing.Point(264, 120)
        Me.btnAvgPressureDefaults.Name = "btnAvgPressureDefaults"
        Me.btnAvgPressureDefaults.Size = New System.Drawing.Size(88, 24)
        Me.btnAvgPressureDefaults.TabIndex = 2
        Me.btnAvgPressureDefaults.Text = "Defaults"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label16)
        Me.GroupBox5.Controls.Add(Me.txtAveragePressure)
        Me.GroupBox5.Controls.Add(Me.cboAveragePressure)
        Me.GroupBox5.Controls.Add(Me.Label18)
        Me.GroupBox5.Controls.Add(Me.btnAvgPressureDefaults)
        Me.GroupBox5.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(360, 152)
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Barometric Pressure"
        '
        'tpBarometricPressure
        '
        Me.tpBarometricPressure.Controls.Add(Me.GroupBox5)
        Me.tpBarometricPressure.Location = New System.Drawing.Point(4, 22)
        Me.tpBarometricPressure.Name = "tpBarometricPressure"
        Me.tpBarometricPressure.Size = New System.Drawing.Size(376, 198)
        Me.tpBarometricPressure.Text = "Barometric Pressure"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(16, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 16)
        Me.Label3.Text = "Value Type"
        '
        'cboDigitsType
        '
        Me.cboDigitsType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDigitsType.Location = New System.Drawing.Point(112, 24)
        Me.cboDigitsType.Name = "cboDigitsType"
        Me.cboDigitsType.Size = New System.Drawing.Size(136, 21)
        Me.cboDigitsType.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 16)
        Me.Label4.Text = "Format"
        '
        'cboDigitsFormat
        '
        Me.cboDigitsFormat.Location = New System.Drawing.Point(112, 56)
        Me.cboDigitsFormat.Name = "cboDigitsFormat"
        Me.cboDigitsFormat.Size = New System.Drawing.Size(136, 21)
        Me.cboDigitsFormat.TabIndex = 1
        '
        'btnUnitsFormatHelp
        '
        Me.btnUnitsFormatHelp.Location = New System.Drawing.Point(256, 56)
        Me.btnUnitsFormatHelp.Name = "btnUnitsFormatHelp"
        Me.btnUnitsFormatHelp.Size = New System.Drawing.Size(24, 24)
        Me.btnUnitsFormatHelp.TabIndex = 2
        Me.btnUnitsFormatHelp.Text = "?"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(344, 16)
        Me.Label5.Text = "0 is a digit always shown, # a digit shown when needed,"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(16, 108)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(344, 16)
        Me.Label6.Text = "the point the decimals and the comma the thousands."
        '
        'tpDisplayedDigits
        '
        Me.tpDisplayedDigits.Controls.Add(Me.Label3)
        Me.tpDisplayedDigits.Controls.Add(Me.cboDigitsType)
        Me.tpDisplayedDigits.Controls.Add(Me.Label4)
        Me.tpDisplayedDigits.Controls.Add(Me.cboDigitsFormat)
        Me.tpDisplayedDigits.Controls.Add(Me.btnUnitsFormatHelp)
        Me.tpDisplayedDigits.Controls.Add(Me.Label5)
        Me.tpDisplayedDigits.Controls.Add(Me.Label6)
        Me.tpDisplayedDigits.Location = New System.Drawing.Point(4, 22)
        Me.tpDisplayedDigits.Name = "tpDisplayedDigits"
        Me.tpDisplayedDigits.Size = New System.Drawing.Size(376, 198)
        Me.tpDisplayedDigits.Text = "Displayed Digits"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tpDefaultUnits)
        Me.TabControl1.Controls.Add(Me.tpStandardConditions)
        Me.TabControl1.Controls.Add(Me.tpNormalConditions)
        Me.TabControl1.Controls.Add(Me.tpBarometricPressure)
        Me.TabControl1.Controls.Add(Me.tpDisplayedDigits)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(384, 224)
        Me.TabControl1.TabIndex = 0
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(8, 240)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 24)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(96, 240)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        '
        'btnApply
        '
        Me.btnApply.Location = New System.Drawing.Point(184, 240)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(80, 24)
        Me.btnApply.TabIndex = 3
        Me.btnApply.Text = "Apply"
        '
        'btnHelp
        '
        Me.btnHelp.Location = New System.Drawing.Point(312, 240)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(80, 24)
        Me.btnHelp.TabIndex = 4
        Me.btnHelp.Text = "Help"
        '
        'OleDbConUnits
        '
        Me.OleDbConUnits.ConnectionString = Global.VortexSizer.MySettings.Default.unitsConnectionString
        '
        'OleDbDaUnits
        '
        Me.OleDbDaUnits.SelectCommand = Me.OleDbSelectCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM flow"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConUnits
        '
        'OleDbConDefaults
        '
        Me.OleDbConDefaults.ConnectionString = Global.VortexSizer.MySettings.Default.defaultsConnectionString
        '
        'OleDbDaDefaults
        '
        Me.OleDbDaDefaults.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbDaDefaults.UpdateCommand = Me.OleDbUpdateCommand2
        '
        'OleDbSelectCommand2
        '
        Me.OleDbSelectCommand2.CommandText = "SELECT * FROM defaults"
        Me.OleDbSelectCommand2.Connection = Me.OleDbConDefaults
        '
        'OleDbUpdateCommand2
        '
        Me.OleDbUpdateCommand2.Connection = Me.OleDbConDefaults
        '
        'frmOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(400, 272)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.ResumeLayout(False)
    End Sub

End Class
