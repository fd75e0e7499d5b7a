Imports System.Data
''' <summary>
''' Turns a sized meter into a specified one (a clsSpecifiedMeter in colSpecifiedMeters), or edits
''' one already specified: the model's features from meters.mdb, tag, serial number, notes, the
''' "don't print" flag and the accessories. The model code is built from the chosen features.
''' </summary>
Public Class frmSpecifyMeter
    Inherits System.Windows.Forms.Form

    ' The clsSpecifiedMeter field that each feature number fills.
    Private Shared ReadOnly sFeatureFields() As String = {"", "ProcessFluid", "ElectronicsMounting", "DisplayOptions", "InputPower", "OutputSignal", "ProcessTemperature", "PressureTransducer", "ProcessConnection_Flange", "ProcessConnection_Flange", "ConnectionMaterial", "ProbeLength_MeterSize"}
    ''' <summary>
    ''' Feature numbers index sFeatureFields and both combo arrays. The in-line and insertion
    ''' connections have different numbers but fill the same ProcessConnection_Flange field.
    ''' </summary>
    Private Const FEATURE_M22_CONNECTION As Integer = 8
    Private Const FEATURE_M23_CONNECTION As Integer = 9
    Private Const FEATURE_MATERIAL As Integer = 10

    ''' <summary>
    ''' Supplies the meters database connection and adapters that the constructor loads the lookup
    ''' tables with.
    ''' </summary>
    Private frmParent As frmApplication
    ''' <summary>
    ''' The meter being specified. Every control writes straight into it, so there is no separate
    ''' commit on OK, and Cancel undoes only a new meter, by taking it out of the collection.
    ''' </summary>
    Private cMeter As New clsSpecifiedMeter
    ''' <summary>
    ''' True after CopySelectedMeterData, false after SetupSpecifiedMeter; btnCancel uses it.
    ''' </summary>
    Private bNewMeter As Boolean
    ' In-line (model 240) or insertion (model 241): which group box the meter is edited in.
    Private bInline As Boolean
    ''' <summary>
    ''' Set while code fills controls, so change handlers skip rebuilding the model code and leave
    ''' the changes flag alone.
    ''' </summary>
    Private bLoading As Boolean
    ' The feature combo boxes of each model, by feature number; Nothing where the model has no such feature.
    Private cboM22Features(11) As System.Windows.Forms.ComboBox
    Private cboM23Features(11) As System.Windows.Forms.ComboBox

    Friend WithEvents gbModelM22 As System.Windows.Forms.GroupBox
    Friend WithEvents gbModelM23 As System.Windows.Forms.GroupBox
    Friend WithEvents txtM22Model As System.Windows.Forms.TextBox
    Friend WithEvents txtM22MeterSize As System.Windows.Forms.TextBox
    Friend WithEvents txtM23Model As System.Windows.Forms.TextBox
    Friend WithEvents txtM23PipeSize As System.Windows.Forms.TextBox
    Friend WithEvents lblModelCode As System.Windows.Forms.Label
    Friend WithEvents txtModelCode As System.Windows.Forms.TextBox
    Friend WithEvents lblTag As System.Windows.Forms.Label
    Friend WithEvents txtTag As System.Windows.Forms.TextBox
    Friend WithEvents lblSerialNumber As System.Windows.Forms.Label
    Friend WithEvents txtSerialNumber As System.Windows.Forms.TextBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents chkDontPrint As System.Windows.Forms.CheckBox
    Friend WithEvents lblAvailable As System.Windows.Forms.Label
    Friend WithEvents lstAvailable As System.Windows.Forms.ListBox
    Friend WithEvents btnAddAccessory As System.Windows.Forms.Button
    Friend WithEvents btnRemoveAccessory As System.Windows.Forms.Button
    Friend WithEvents lblQuantity As System.Windows.Forms.Label
    Friend WithEvents nudQuantity As System.Windows.Forms.NumericUpDown
    Friend WithEvents dgvSelected As System.Windows.Forms.DataGridView
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents StatusBar1 As System.Windows.Forms.StatusBar
    Friend WithEvents StatusBarPanel1 As System.Windows.Forms.StatusBarPanel
    Friend WithEvents StatusBarPanel2 As System.Windows.Forms.StatusBarPanel

    Public Sub New(ByVal frmParentForm As frmApplication)
        MyBase.New()
        InitializeComponent()
        frmParent = frmParentForm
        With frmParent
            ' All the lookup tables are loaded here, before SetupMeterAccessories reads
            ' Accessories and before any feature combo is filled from FeatureNums and Default.
            GetSpecifiedTableData(.OleDbConMeters, .OleDbDaMeters, "M22_featurelist", "ORDER BY FeatureNumber, Code", "M22_featurelist", dsDataSetM22Features)
            GetSpecifiedTableData(.OleDbConMeters, .OleDbDaMeters, "M23_featurelist", "ORDER BY FeatureNumber, Code", "M23_featurelist", dsDataSetM23Features)
            GetSpecifiedTableData(.OleDbConMeters, .OleDbDaMeters, "FeatureNums", "ORDER BY FeatureNumber", "FeatureNums", dsgDataSetMeters)
            GetSpecifiedTableData(.OleDbConMeters, .OleDbDaMeters, """Default""", "", "Default", dsgDataSetMeters)
            GetSpecifiedTableData(.OleDbConMeters, .OleDbDaMeters, "Accessories", "ORDER BY ItemNumber", "Accessories", dsgDataSetMeters)
            GetSpecifiedTableData(.OleDbConMeters, .OleDbDaFlangeTest, "FlangeTests_ASME", "", "FlangeTests_ASME", dsgDataSetMeters)
            GetSpecifiedTableData(.OleDbConMeters, .OleDbDaFlangeTest, "FlangeTests_DIN", "", "FlangeTests_DIN", dsgDataSetMeters)
        End With
        ' Fills the available list from the Accessories table just loaded.
        SetupMeterAccessories("")
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.gbModelM22 = New System.Windows.Forms.GroupBox()
        Me.gbModelM23 = New System.Windows.Forms.GroupBox()
        Me.txtM22Model = New System.Windows.Forms.TextBox()
        Me.txtM22MeterSize = New System.Windows.Forms.TextBox()
        Me.txtM23Model = New System.Windows.Forms.TextBox()
        Me.txtM23PipeSize = New System.Windows.Forms.TextBox()
        Me.lblModelCode = New System.Windows.Forms.Label()
        Me.txtModelCode = New System.Windows.Forms.TextBox()
        Me.lblTag = New System.Windows.Forms.Label()
        Me.txtTag = New System.Windows.Forms.TextBox()
        Me.lblSerialNumber = New System.Windows.Forms.Label()
        Me.txtSerialNumber = New System.Windows.Forms.TextBox()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.chkDontPrint = New System.Windows.Forms.CheckBox()
        Me.lblAvailable = New System.Windows.Forms.Label()
        Me.lstAvailable = New System.Windows.Forms.ListBox()
        Me.btnAddAccessory = New System.Windows.Forms.Button()
        Me.btnRemoveAccessory = New System.Windows.Forms.Button()
        Me.lblQuantity = New System.Windows.Forms.Label()
        Me.nudQuantity = New System.Windows.Forms.NumericUpDown()
        Me.dgvSelected = New System.Windows.Forms.DataGridView()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.StatusBar1 = New System.Windows.Forms.StatusBar()
        Me.StatusBarPanel1 = New System.Windows.Forms.StatusBarPanel()
        Me.StatusBarPanel2 = New System.Windows.Forms.StatusBarPanel()
        Me.SuspendLayout()
        '
        'gbModelM22
        '
        Me.gbModelM22.Controls.Add(Me.txtM22Model)
        Me.gbModelM22.Controls.Add(Me.txtM22MeterSize)
        Me.gbModelM22.Location = New System.Drawing.Point(8, 8)
        Me.gbModelM22.Name = "gbModelM22"
        Me.gbModelM22.Size = New System.Drawing.Size(500, 336)
        Me.gbModelM22.Text = "In-line Meter"
        Me.gbModelM22.Visible = False
        '
        'txtM22Model
        '
        Me.txtM22Model.Location = New System.Drawing.Point(8, 20)
        Me.txtM22Model.Name = "txtM22Model"
        Me.txtM22Model.ReadOnly = True
        Me.txtM22Model.Size = New System.Drawing.Size(232, 20)
        '
        'txtM22MeterSize
        '
        Me.txtM22MeterSize.Location = New System.Drawing.Point(248, 20)
        Me.txtM22MeterSize.Name = "txtM22MeterSize"
        Me.txtM22MeterSize.ReadOnly = True
        Me.txtM22MeterSize.Size = New System.Drawing.Size(240, 20)
        '
        'gbModelM23
        '
        Me.gbModelM23.Controls.Add(Me.txtM23Model)
        Me.gbModelM23.Controls.Add(Me.txtM23PipeSize)
        Me.gbModelM23.Location = New System.Drawing.Point(8, 8)
        Me.gbModelM23.Name = "gbModelM23"
        Me.gbModelM23.Size = New System.Drawing.Size(500, 336)
        Me.gbModelM23.Text = "Insertion Meter"
        Me.gbModelM23.Visible = False
        '
        'txtM23Model
        '
        Me.txtM23Model.Location = New System.Drawing.Point(8, 20)
        Me.txtM23Model.Name = "txtM23Model"
        Me.txtM23Model.ReadOnly = True
        Me.txtM23Model.Size = New System.Drawing.Size(232, 20)
        '
        'txtM23PipeSize
        '
        Me.txtM23PipeSize.Location = New System.Drawing.Point(248, 20)
        Me.txtM23PipeSize.Name = "txtM23PipeSize"
        Me.txtM23PipeSize.ReadOnly = True
        Me.txtM23PipeSize.Size = New System.Drawing.Size(240, 20)
        '
        'lblModelCode
        '
        Me.lblModelCode.Location = New System.Drawing.Point(520, 12)
        Me.lblModelCode.Name = "lblModelCode"
        Me.lblModelCode.Size = New System.Drawing.Size(80, 16)
        Me.lblModelCode.Text = "Model Code"
        '
        'txtModelCode
        '
        Me.txtModelCode.Location = New System.Drawing.Point(608, 8)
        Me.txtModelCode.Name = "txtModelCode"
        Me.txtModelCode.ReadOnly = True
        Me.txtModelCode.Size = New System.Drawing.Size(248, 20)
        '
        'lblTag
        '
        Me.lblTag.Location = New System.Drawing.Point(520, 40)
        Me.lblTag.Name = "lblTag"
        Me.lblTag.Size = New System.Drawing.Size(80, 16)
        Me.lblTag.Text = "Tag"
        '
        'txtTag
        '
        Me.txtTag.Location = New System.Drawing.Point(608, 36)
        Me.txtTag.Name = "txtTag"
        Me.txtTag.Size = New System.Drawing.Size(248, 20)
        Me.txtTag.TabIndex = 1
        '
        'lblSerialNumber
        '
        Me.lblSerialNumber.Location = New System.Drawing.Point(520, 68)
        Me.lblSerialNumber.Name = "lblSerialNumber"
        Me.lblSerialNumber.Size = New System.Drawing.Size(80, 16)
        Me.lblSerialNumber.Text = "Serial Number"
        '
        'txtSerialNumber
        '
        Me.txtSerialNumber.Location = New System.Drawing.Point(608, 64)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Size = New System.Drawing.Size(248, 20)
        Me.txtSerialNumber.TabIndex = 2
        '
        'lblNotes
        '
        Me.lblNotes.Location = New System.Drawing.Point(520, 96)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(80, 16)
        Me.lblNotes.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(608, 92)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(248, 56)
        Me.txtNotes.TabIndex = 3
        '
        'chkDontPrint
        '
        Me.chkDontPrint.Location = New System.Drawing.Point(608, 152)
        Me.chkDontPrint.Name = "chkDontPrint"
        Me.chkDontPrint.Size = New System.Drawing.Size(248, 20)
        Me.chkDontPrint.TabIndex = 4
        Me.chkDontPrint.Text = "Don't print or quote this meter"
        '
        'lblAvailable
        '
        Me.lblAvailable.Location = New System.Drawing.Point(520, 180)
        Me.lblAvailable.Name = "lblAvailable"
        Me.lblAvailable.Size = New System.Drawing.Size(160, 16)
        Me.lblAvailable.Text = "Accessories"
        '
        'lstAvailable
        '
        Me.lstAvailable.Location = New System.Drawing.Point(520, 200)
        Me.lstAvailable.Name = "lstAvailable"
        Me.lstAvailable.Size = New System.Drawing.Size(252, 82)
        Me.lstAvailable.TabIndex = 5
        '
        'btnAddAccessory
        '
        Me.btnAddAccessory.Location = New System.Drawing.Point(780, 200)
        Me.btnAddAccessory.Name = "btnAddAccessory"
        Me.btnAddAccessory.Size = New System.Drawing.Size(76, 24)
        Me.btnAddAccessory.TabIndex = 6
        Me.btnAddAccessory.Text = "Add"
        '
        'lblQuantity
        '
        Me.lblQuantity.Location = New System.Drawing.Point(780, 230)
        Me.lblQuantity.Name = "lblQuantity"
        Me.lblQuantity.Size = New System.Drawing.Size(76, 16)
        Me.lblQuantity.Text = "Quantity"
        '
        'nudQuantity
        '
        Me.nudQuantity.Location = New System.Drawing.Point(780, 248)
        Me.nudQuantity.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudQuantity.Name = "nudQuantity"
        Me.nudQuantity.Size = New System.Drawing.Size(76, 20)
        Me.nudQuantity.TabIndex = 7
        Me.nudQuantity.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'dgvSelected
        '
        Me.dgvSelected.AllowUserToAddRows = False
        Me.dgvSelected.AllowUserToDeleteRows = False
        Me.dgvSelected.Location = New System.Drawing.Point(520, 288)
        Me.dgvSelected.Name = "dgvSelected"
        Me.dgvSelected.ReadOnly = True
        Me.dgvSelected.RowHeadersVisible = False
        Me.dgvSelected.Size = New System.Drawing.Size(252, 88)
        Me.dgvSelected.TabIndex = 8
        '
        'btnRemoveAccessory
        '
        Me.btnRemoveAccessory.Location = New System.Drawing.Point(780, 288)
        Me.btnRemoveAccessory.Name = "btnRemoveAccessory"
        Me.btnRemoveAccessory.Size = New System.Drawing.Size(76, 24)
        Me.btnRemoveAccessory.TabIndex = 9
        Me.btnRemoveAccessory.Text = "Remove"
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.Location = New System.Drawing.Point(696, 384)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(76, 24)
        Me.btnOK.TabIndex = 10
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(780, 384)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(76, 24)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "Cancel"
        '
        'StatusBar1
        '
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Panels.AddRange(New System.Windows.Forms.StatusBarPanel() {Me.StatusBarPanel1, Me.StatusBarPanel2})
        Me.StatusBar1.ShowPanels = True
        '
        'StatusBarPanel1
        '
        Me.StatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Spring
        Me.StatusBarPanel1.Name = "StatusBarPanel1"
        '
        'StatusBarPanel2
        '
        Me.StatusBarPanel2.Name = "StatusBarPanel2"
        Me.StatusBarPanel2.Width = 100
        '
        'frmSpecifyMeter
        '
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(864, 440)
        Me.Controls.Add(Me.gbModelM22)
        Me.Controls.Add(Me.gbModelM23)
        Me.Controls.Add(Me.lblModelCode)
        Me.Controls.Add(Me.txtModelCode)
        Me.Controls.Add(Me.lblTag)
        Me.Controls.Add(Me.txtTag)
        Me.Controls.Add(Me.lblSerialNumber)
        Me.Controls.Add(Me.txtSerialNumber)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.chkDontPrint)
        Me.Controls.Add(Me.lblAvailable)
        Me.Controls.Add(Me.lstAvailable)
        Me.Controls.Add(Me.btnAddAccessory)
        Me.Controls.Add(Me.lblQuantity)
        Me.Controls.Add(Me.nudQuantity)
        Me.Controls.Add(Me.dgvSelected)
        Me.Controls.Add(Me.btnRemoveAccessory)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.StatusBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSpecifyMeter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Specify Meter"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

#Region " Features "
    ''' <summary>
    ''' A label and a combo box for each feature of the model, its choices listed as "code -
    ''' description" with the model's default chosen.
    ''' </summary>
    Private Sub FillFeatureCombos(ByVal gbModel As System.Windows.Forms.GroupBox, ByVal dtChoices As DataTable, ByVal iModelNumber As Integer, ByVal cboFeatures() As System.Windows.Forms.ComboBox)
        ' The first feature row goes below the model and size boxes at 20, and each new row is 26
        ' lower.
        Dim iTop As Integer = 52
        Dim i As Integer
        ' Setting SelectedIndex on the combos below would otherwise run
        ' Feature_SelectedIndexChanged for every feature.
        bLoading = True
        For Each drFeature As DataRow In dsgDataSetMeters.Tables("FeatureNums").Rows
            Dim iFeature As Integer = CInt(drFeature.Item("FeatureNumber"))
            Dim drChoices() As DataRow = dtChoices.Select("FeatureNumber = " & iFeature, "Code")
            ' A feature with no choices for this model gets no combo, leaving its slot Nothing;
            ' the rest of the form reads Nothing as "this model lacks the feature".
            If drChoices.Length = 0 Then Continue For
            Dim cboFeature As System.Windows.Forms.ComboBox = cboFeatures(iFeature)
            ' On a later call, existing combos are reused and only their items refilled, so iTop
            ' advances only for new combos and the layout does not grow.
            If Not cboFeature Is Nothing Then
                cboFeature.Items.Clear()
            Else
                Dim lblFeature As New System.Windows.Forms.Label
                lblFeature.Location = New System.Drawing.Point(8, iTop + 3)
                lblFeature.Size = New System.Drawing.Size(136, 16)
                lblFeature.Text = CStr(drFeature.Item("Description"))
                cboFeature = New System.Windows.Forms.ComboBox
                cboFeature.Location = New System.Drawing.Point(152, iTop)
                cboFeature.Size = New System.Drawing.Size(336, 21)
                cboFeature.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
                ' The feature number in Tag lets the shared handler pick out the material combo.
                cboFeature.Tag = iFeature
                gbModel.Controls.Add(lblFeature)
                gbModel.Controls.Add(cboFeature)
                AddHandler cboFeature.SelectedIndexChanged, AddressOf Feature_SelectedIndexChanged
                cboFeatures(iFeature) = cboFeature
                iTop += 26
            End If
            For Each drChoice As DataRow In drChoices
                cboFeature.Items.Add(drChoice.Item("OrderCode") & " - " & drChoice.Item("Description"))
            Next
            Dim drDefault() As DataRow = dsgDataSetMeters.Tables("Default").Select("ModelNumber = " & iModelNumber & " AND FeatureNumber = " & iFeature)
            ' The model's default choice, or the first where the model has none.
            cboFeature.SelectedIndex = 0
            ' With choice codes A, B, C and default B, index 1 is selected. If the default's code
            ' is not among the choices, index 0 stays.
            For i = 0 To drChoices.Length - 1
                If drDefault.Length > 0 AndAlso CStr(drChoices(i).Item("Code")) = CStr(drDefault(0).Item("Code")) Then cboFeature.SelectedIndex = i
            Next i
        Next
        bLoading = False
    End Sub

    Public Sub UpdateM22ComboBoxes()
        FillFeatureCombos(gbModelM22, dsDataSetM22Features.Tables("M22_featurelist"), CInt(InlineModel), cboM22Features)
    End Sub

    Public Sub UpdateM23ComboBoxes()
        FillFeatureCombos(gbModelM23, dsDataSetM23Features.Tables("M23_featurelist"), CInt(InsertionModel), cboM23Features)
    End Sub

    Public Sub UpdateM22TextBoxes()
        txtM22Model.Text = InlineModel & " - " & InlineModelStr
    End Sub

    Public Sub UpdateM23TextBoxes()
        txtM23Model.Text = InsertionModel & " - " & InsertionModelStr
    End Sub

    Public Sub SetupMeterSize(ByVal sMeterSize As String)
        txtM22MeterSize.Text = sMeterSize
    End Sub

    Private Function IsInline() As Boolean
        Return bInline
    End Function

    Private Function FeatureCombos() As System.Windows.Forms.ComboBox()
        ' bInline is set by CopySelectedMeterData or SetupSpecifiedMeter, so one of them must run
        ' before the combos are read.
        If IsInline() Then Return cboM22Features
        Return cboM23Features
    End Function

    Private Function OrderCode(ByVal cboFeature As System.Windows.Forms.ComboBox) As String
        ' The text before the first " - ": "F1 - Flanged" gives "F1".
        Return Split(cboFeature.Text, " - ")(0)
    End Function

    ''' <summary>
    ''' Takes the chosen features into the meter and builds its model code: the model number, the
    ''' meter size (in-line), then the order code of each feature.
    ''' </summary>
    Public Sub UpdateModelCode()
        Dim cboFeatures() As System.Windows.Forms.ComboBox = FeatureCombos()
        Dim sCode As String = InsertionModel

        If IsInline() Then
            ' " Inch" is stripped from the size, so a size of "1.5 Inch" and features A and B give
            ' the in-line model, then "-1.5-A-B".
            sCode = InlineModel & "-" & Replace(txtM22MeterSize.Text, " Inch", "")
            cMeter.ProbeLength_MeterSize = txtM22MeterSize.Text
        End If
        ' Slots are visited in feature-number order, which is the order SetupSpecifiedMeter reads
        ' the codes back in. CallByName also stores each code in the meter field named in
        ' sFeatureFields.
        For iFeature As Integer = 0 To cboFeatures.Length - 1
            If Not cboFeatures(iFeature) Is Nothing Then
                CallByName(cMeter, sFeatureFields(iFeature), CallType.Let, OrderCode(cboFeatures(iFeature)))
                sCode = sCode & "-" & OrderCode(cboFeatures(iFeature))
            End If
        Next
        cMeter.ParentNumber = sCode
        txtModelCode.Text = sCode
        StatusBar1.Panels(0).Text = sCode
    End Sub

    ''' <summary>
    ''' Lists only the process connections whose flange, in the chosen material, is rated down to
    ''' the application's minimum temperature (ASME limits in deg F, DIN limits in deg C).
    ''' </summary>
    Public Sub SetupMeterFlange()
        Dim cboFeatures() As System.Windows.Forms.ComboBox = FeatureCombos()
        Dim iConnection As Integer = FEATURE_M23_CONNECTION
        Dim dtChoices As DataTable = dsDataSetM23Features.Tables("M23_featurelist")
        If IsInline() Then
            iConnection = FEATURE_M22_CONNECTION
            dtChoices = dsDataSetM22Features.Tables("M22_featurelist")
        End If
        ' Only models that have both a connection and a material feature are filtered.
        If cboFeatures(iConnection) Is Nothing Or cboFeatures(FEATURE_MATERIAL) Is Nothing Then Exit Sub
        Dim cboConnection As System.Windows.Forms.ComboBox = cboFeatures(iConnection)
        ' Kept so the earlier choice survives the refill if it is still allowed.
        Dim sChosen As String = cboConnection.Text
        Dim sMaterial As String = OrderCode(cboFeatures(FEATURE_MATERIAL))

        bLoading = True
        cboConnection.Items.Clear()
        ' A choice is dropped if any ASME or DIN limit row for this material and flange has a
        ' minimum above the application's minimum temperature, converted to that table's unit. At
        ' −20 deg F, an ASME limit of −20 allows the flange and a limit of −10 drops it; a flange
        ' with no rows stays.
        For Each drChoice As DataRow In dtChoices.Select("FeatureNumber = " & iConnection, "Code")
            Dim sFlange As String = CStr(drChoice.Item("OrderCode"))
            Dim bAllowed As Boolean = True
            For Each sTable As String In New String() {"FlangeTests_ASME", "FlangeTests_DIN"}
                For Each drLimit As DataRow In dsgDataSetMeters.Tables(sTable).Select("Material = '" & sMaterial & "' AND Flange = '" & sFlange & "'")
                    If ConvertTemperatureTo(CStr(IIf(sTable = "FlangeTests_ASME", "deg F", "deg C")), cApplication.cProcessCondMin) < CDbl(drLimit.Item("MinimumTemp")) Then bAllowed = False
                Next
            Next
            If bAllowed Then cboConnection.Items.Add(sFlange & " - " & drChoice.Item("Description"))
        Next
        ' Setting Text reselects the earlier choice if it is still listed. Otherwise the first
        ' allowed item is picked, and if none is allowed the combo stays empty.
        cboConnection.Text = sChosen
        If cboConnection.SelectedIndex < 0 And cboConnection.Items.Count > 0 Then cboConnection.SelectedIndex = 0
        bLoading = False
        ' Selection changes during the refill were suppressed, so the model code is rebuilt here
        ' with the new connection.
        UpdateModelCode()
    End Sub

    Private Sub Feature_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If bLoading Then Exit Sub
        ' A material change refilters the connections, which rebuilds the model code; any other
        ' feature rebuilds it directly.
        If CInt(CType(sender, System.Windows.Forms.ComboBox).Tag) = FEATURE_MATERIAL Then
            SetupMeterFlange()
        Else
            UpdateModelCode()
        End If
        bApplicationChangesMade = True
    End Sub
#End Region

#Region " Meter "
    ''' <summary>
    ''' Starts a new meter from the sized meter's body.
    ''' </summary>
    Public Sub CopySelectedMeterData(ByRef cSelectedMeter As clsSizedMeters)
        ' MeterType "MODEL_M22" takes the M22 body, and any other value the M23 body.
        Dim cBody As clsSizedMeters.clsMeterBody = cSelectedMeter.cMeterM23
        If cSelectedMeter.MeterType = "MODEL_M22" Then cBody = cSelectedMeter.cMeterM22
        cMeter = New clsSpecifiedMeter
        bInline = cSelectedMeter.MeterType = "MODEL_M22"
        cMeter.MeterSizeName = cBody.MeterSizeName
        cMeter.InsideDiameter = cBody.MeterInsideDiameter
        cMeter.InsidiameterUnit = cBody.MeterInsideDiameterUnit
        ' The insertion pipe box shows the body's size and schedule.
        txtM23PipeSize.Text = cBody.MeterSizeName & " " & cBody.MeterSchedule
        bNewMeter = True
        ShowMeterFields()
    End Sub

    Public Sub AddToCollection()
        ' The collection is created on the first add.
        If colSpecifiedMeters Is Nothing Then colSpecifiedMeters = New Collection
        colSpecifiedMeters.Add(cMeter)
        bApplicationChangesMade = True
    End Sub

    ''' <summary>
    ''' Edits a meter already specified: shows its model's features as it has them. A feature
    ''' with no stored field (a meter read back from the database) takes its order code from the
    ''' stored model code, whose last parts are the features' order codes in feature order.
    ''' </summary>
    Public Sub SetupSpecifiedMeter(ByVal cSpecifiedMeter As clsSpecifiedMeter)
        Dim cboFeatures() As System.Windows.Forms.ComboBox
        Dim sOrderCodes() As String
        Dim iCode As Integer
        Dim iFeature As Integer
        Dim sValue As String

        cMeter = cSpecifiedMeter
        bNewMeter = False
        ' Whether the meter is in-line is judged by its stored model code's prefix, which also
        ' picks the group box and combo array.
        bInline = cMeter.ParentNumber.StartsWith(InlineModel)
        gbModelM22.Visible = bInline
        gbModelM23.Visible = Not bInline
        UpdateM22TextBoxes()
        UpdateM23TextBoxes()
        If bInline Then SetupMeterSize(cMeter.ProbeLength_MeterSize) Else txtM23PipeSize.Text = cMeter.MeterSizeName
        bLoading = True
        cboFeatures = FeatureCombos()
        ' The model code is split at "-", and iCode is set to the part count minus the number of
        ' feature combos, the index of the first feature code. "M-2-A-B-C" with three combos gives
        ' 5 − 3 = 2, pointing at A.
        sOrderCodes = Split(cMeter.ParentNumber, "-")
        iCode = sOrderCodes.Length
        For iFeature = 0 To cboFeatures.Length - 1
            If Not cboFeatures(iFeature) Is Nothing Then iCode = iCode - 1
        Next iFeature
        For iFeature = 0 To cboFeatures.Length - 1
            If Not cboFeatures(iFeature) Is Nothing Then
                sValue = CStr(CallByName(cMeter, sFeatureFields(iFeature), CallType.Get))
                ' A field with no stored value takes the part at iCode. While iCode is still
                ' negative, because there are more combos than code parts, the feature keeps its
                ' default.
                If sValue = "" And iCode >= 0 Then sValue = sOrderCodes(iCode)
                ' Advances for every feature combo, even one filled from its stored field, so the
                ' parts stay aligned with the features.
                iCode = iCode + 1
                For Each sItem As String In cboFeatures(iFeature).Items
                    ' Matches by order code. If no item matches, the combo keeps its default
                    ' selection.
                    If Split(sItem, " - ")(0) = sValue Then cboFeatures(iFeature).Text = sItem
                Next
            End If
        Next iFeature
        bLoading = False
        ShowMeterFields()
        ' Refilters the connections for the restored material; this also rebuilds the model code
        ' and writes the features back into the meter.
        SetupMeterFlange()
    End Sub

    Private Sub ShowMeterFields()
        bLoading = True
        txtTag.Text = cMeter.TagNumber
        txtSerialNumber.Text = cMeter.SerialNumber
        txtNotes.Text = cMeter.SpecialNotes
        chkDontPrint.Checked = cMeter.PrintInfo
        ' Bound to the meter's own table, so rows added or removed by the accessory buttons show
        ' at once.
        dgvSelected.DataSource = cMeter.SelectedAccessories.Tables(0)
        bLoading = False
    End Sub

    ''' <summary>
    ''' One handler serves all four controls and copies every field each time, whichever control
    ''' changed.
    ''' </summary>
    Private Sub MeterField_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTag.TextChanged, txtSerialNumber.TextChanged, txtNotes.TextChanged, chkDontPrint.CheckedChanged
        If bLoading Then Exit Sub
        cMeter.TagNumber = txtTag.Text
        cMeter.SerialNumber = txtSerialNumber.Text
        cMeter.SpecialNotes = txtNotes.Text
        cMeter.PrintInfo = chkDontPrint.Checked
        bApplicationChangesMade = True
    End Sub

    ''' <summary>
    ''' Cancel takes a new meter out of the collection again.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If bNewMeter Then
            ' Runs backwards over the 1-based Collection so a removal cannot shift an index not
            ' yet visited. It compares by reference, so only this meter object is removed.
            For i As Integer = colSpecifiedMeters.Count To 1 Step -1
                If colSpecifiedMeters(i) Is cMeter Then colSpecifiedMeters.Remove(i)
            Next
        End If
        Me.Close()
    End Sub
#End Region

#Region " Accessories "
    ''' <summary>
    ''' Lists the accessories, as "order code - description", that can be added to the meter.
    ''' </summary>
    Public Sub SetupMeterAccessories(ByVal sMeterType As String)
        lstAvailable.Items.Clear()
        For Each drAccessory As DataRow In dsgDataSetMeters.Tables("Accessories").Rows
            ' Items read "order code - description". RemoveAvailableAccessories and the Remove
            ' button rebuild the same text to find or restore an item.
            lstAvailable.Items.Add(drAccessory.Item("OrderCode") & " - " & drAccessory.Item("Description"))
        Next
    End Sub

    ''' <summary>
    ''' Takes the accessories a meter already has out of the available list.
    ''' </summary>
    Public Sub RemoveAvailableAccessories(ByVal cSpecifiedMeter As clsSpecifiedMeter)
        For Each drAccessory As DataRow In cSpecifiedMeter.SelectedAccessories.Tables(0).Rows
            ' Items.Remove matches the exact text, so a meter's accessory whose text differs from
            ' the list's is left in the list.
            lstAvailable.Items.Remove(drAccessory.Item("ordercode") & " - " & drAccessory.Item("description"))
        Next
    End Sub

    Private Sub btnAddAccessory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddAccessory.Click
        If lstAvailable.SelectedIndex < 0 Then Exit Sub
        Dim sItem As String = CStr(lstAvailable.SelectedItem)
        ' The split is at the first " - ": "AC1 - Cable - 10 m" gives order code "AC1" and
        ' description "Cable - 10 m". The values are added by position as quantity, order code,
        ' description.
        Dim iSplit As Integer = sItem.IndexOf(" - ")
        cMeter.SelectedAccessories.Tables(0).Rows.Add(CInt(nudQuantity.Value), sItem.Substring(0, iSplit), sItem.Substring(iSplit + 3))
        ' Removed from the list so the same accessory cannot be added twice.
        lstAvailable.Items.Remove(sItem)
        bApplicationChangesMade = True
    End Sub

    Private Sub btnRemoveAccessory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveAccessory.Click
        If dgvSelected.CurrentRow Is Nothing Then Exit Sub
        ' The grid row's index is used as the index into the meter's table.
        Dim drAccessory As DataRow = cMeter.SelectedAccessories.Tables(0).Rows(dgvSelected.CurrentRow.Index)
        ' The accessory returns to the end of the available list, not to its old place.
        lstAvailable.Items.Add(drAccessory.Item("ordercode") & " - " & drAccessory.Item("description"))
        drAccessory.Delete()
        ' AcceptChanges drops the deleted row from the table, so later row indexes and the
        ' printing loop see only the remaining rows.
        cMeter.SelectedAccessories.Tables(0).AcceptChanges()
        bApplicationChangesMade = True
    End Sub
#End Region
End Class
