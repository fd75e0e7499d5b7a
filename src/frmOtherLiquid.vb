Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' Adds a liquid the user defines to a fluids.mdb table (otherLiquid here, liquifiedgas in
''' frmLiquifiedGas), or edits one stored under the same name: its name, density and viscosity
''' with their units from the unit tables, which modConversion converts from.
''' </summary>
Public Class frmOtherLiquid
    Inherits System.Windows.Forms.Form

    ' The fluids.mdb table the dialog saves into.
    Protected sFluidTable As String = "otherLiquid"

    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblDensity As System.Windows.Forms.Label
    Friend WithEvents txtDensity As System.Windows.Forms.TextBox
    Friend WithEvents cboDensityUnit As System.Windows.Forms.ComboBox
    Friend WithEvents lblViscosity As System.Windows.Forms.Label
    Friend WithEvents txtViscosity As System.Windows.Forms.TextBox
    Friend WithEvents cboViscosityUnit As System.Windows.Forms.ComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents OleDbConFluid As System.Data.OleDb.OleDbConnection
    ''' <summary>
    ''' The adapter's commands get no SQL in InitializeComponent. FindStoredFluid and btnOK_Click
    ''' write it from sFluidTable before each use.
    ''' </summary>
    Friend WithEvents OleDbDaFluid As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The combos are filled only after InitializeComponent has created them, from the Density
        ' and Viscosity tables of dsgDataSetUnits.
        SetupUnitCombo(cboDensityUnit, "Density")
        SetupUnitCombo(cboViscosityUnit, "Viscosity")
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblDensity = New System.Windows.Forms.Label()
        Me.txtDensity = New System.Windows.Forms.TextBox()
        Me.cboDensityUnit = New System.Windows.Forms.ComboBox()
        Me.lblViscosity = New System.Windows.Forms.Label()
        Me.txtViscosity = New System.Windows.Forms.TextBox()
        Me.cboViscosityUnit = New System.Windows.Forms.ComboBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.OleDbConFluid = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDaFluid = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(8, 16)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(72, 16)
        Me.lblName.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(88, 16)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(200, 20)
        Me.txtName.TabIndex = 0
        '
        'lblDensity
        '
        Me.lblDensity.Location = New System.Drawing.Point(8, 48)
        Me.lblDensity.Name = "lblDensity"
        Me.lblDensity.Size = New System.Drawing.Size(72, 16)
        Me.lblDensity.Text = "Density"
        '
        'txtDensity
        '
        Me.txtDensity.Location = New System.Drawing.Point(88, 48)
        Me.txtDensity.Name = "txtDensity"
        Me.txtDensity.Size = New System.Drawing.Size(96, 20)
        Me.txtDensity.TabIndex = 1
        '
        'cboDensityUnit
        '
        Me.cboDensityUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDensityUnit.Location = New System.Drawing.Point(192, 48)
        Me.cboDensityUnit.Name = "cboDensityUnit"
        Me.cboDensityUnit.Size = New System.Drawing.Size(96, 21)
        Me.cboDensityUnit.TabIndex = 2
        '
        'lblViscosity
        '
        Me.lblViscosity.Location = New System.Drawing.Point(8, 80)
        Me.lblViscosity.Name = "lblViscosity"
        Me.lblViscosity.Size = New System.Drawing.Size(72, 16)
        Me.lblViscosity.Text = "Viscosity"
        '
        'txtViscosity
        '
        Me.txtViscosity.Location = New System.Drawing.Point(88, 80)
        Me.txtViscosity.Name = "txtViscosity"
        Me.txtViscosity.Size = New System.Drawing.Size(96, 20)
        Me.txtViscosity.TabIndex = 3
        '
        'cboViscosityUnit
        '
        Me.cboViscosityUnit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboViscosityUnit.Location = New System.Drawing.Point(192, 80)
        Me.cboViscosityUnit.Name = "cboViscosityUnit"
        Me.cboViscosityUnit.Size = New System.Drawing.Size(96, 21)
        Me.cboViscosityUnit.TabIndex = 4
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(120, 120)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 24)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(208, 120)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        '
        'OleDbConFluid
        '
        Me.OleDbConFluid.ConnectionString = Global.VortexSizer.MySettings.Default.fluidsConnectionString
        '
        'OleDbDaFluid
        '
        Me.OleDbDaFluid.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDaFluid.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDaFluid.UpdateCommand = Me.OleDbUpdateCommand1
        Me.OleDbSelectCommand1.Connection = Me.OleDbConFluid
        Me.OleDbInsertCommand1.Connection = Me.OleDbConFluid
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AppIndex", System.Data.OleDb.OleDbType.[Integer], 0, "AppIndex"), New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"), New System.Data.OleDb.OleDbParameter("Density", System.Data.OleDb.OleDbType.[Double], 0, "Density"), New System.Data.OleDb.OleDbParameter("DensityUnit", System.Data.OleDb.OleDbType.VarWChar, 50, "DensityUnit"), New System.Data.OleDb.OleDbParameter("Viscosity", System.Data.OleDb.OleDbType.[Double], 0, "Viscosity"), New System.Data.OleDb.OleDbParameter("ViscosityUnit", System.Data.OleDb.OleDbType.VarWChar, 50, "ViscosityUnit")})
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConFluid
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"), New System.Data.OleDb.OleDbParameter("Density", System.Data.OleDb.OleDbType.[Double], 0, "Density"), New System.Data.OleDb.OleDbParameter("DensityUnit", System.Data.OleDb.OleDbType.VarWChar, 50, "DensityUnit"), New System.Data.OleDb.OleDbParameter("Viscosity", System.Data.OleDb.OleDbType.[Double], 0, "Viscosity"), New System.Data.OleDb.OleDbParameter("ViscosityUnit", System.Data.OleDb.OleDbType.VarWChar, 50, "ViscosityUnit"), New System.Data.OleDb.OleDbParameter("Index", System.Data.OleDb.OleDbType.[Integer], 0, "Index")})
        '
        'frmOtherLiquid
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(304, 160)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblDensity)
        Me.Controls.Add(Me.txtDensity)
        Me.Controls.Add(Me.cboDensityUnit)
        Me.Controls.Add(Me.lblViscosity)
        Me.Controls.Add(Me.txtViscosity)
        Me.Controls.Add(Me.cboViscosityUnit)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOtherLiquid"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Other Liquid"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Lists the abbreviations of one unit table, in key order, and selects the first.
    ''' </summary>
    Private Sub SetupUnitCombo(ByVal cboUnit As System.Windows.Forms.ComboBox, ByVal sTable As String)
        Dim dvUnits As New DataView(dsgDataSetUnits.Tables(sTable))
        ' The keyorder column, not the abbreviation, decides the order of the list.
        dvUnits.Sort = "keyorder ASC"
        For i As Integer = 0 To dvUnits.Count - 1
            cboUnit.Items.Add(dvUnits.Item(i).Item("abbrv"))
        Next
        ' An empty unit table leaves the combo with no selection, so its Text is empty.
        If cboUnit.Items.Count > 0 Then cboUnit.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Reads the dialog's table into dsDataSet and returns the rows stored under the name in txtName.
    ''' </summary>
    Private Function FindStoredFluid(ByVal dsDataSet As DataSet) As DataRow()
        ' The SQL is rebuilt on every call, so a derived form that sets sFluidTable before the
        ' dialog is used reads its own table.
        OleDbSelectCommand1.CommandText = "SELECT [Index], AppIndex, Name, Density, DensityUnit, Viscosity, ViscosityUnit FROM " & sFluidTable
        OleDbDaFluid.Fill(dsDataSet)
        ' Spaces are trimmed and single quotes doubled for the filter, so " Mix'A " becomes Name =
        ' 'Mix''A'. Matching ignores case by default.
        Return dsDataSet.Tables(0).Select("Name = '" & Replace(Trim(txtName.Text), "'", "''") & "'")
    End Function

    ''' <summary>
    ''' A name already stored shows that fluid's stored values, for OK to change.
    ''' </summary>
    Private Sub txtName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.Leave
        Dim dsDataSet As New DataSet
        Dim drStored() As DataRow = FindStoredFluid(dsDataSet)
        ' Only the first match fills the boxes. With no match, whatever the user typed is left as
        ' it was.
        If drStored.Length > 0 Then
            txtDensity.Text = drStored(0).Item("Density").ToString
            ' Setting Text on a DropDownList combo selects the listed abbreviation equal to the
            ' stored unit.
            cboDensityUnit.Text = drStored(0).Item("DensityUnit").ToString
            txtViscosity.Text = drStored(0).Item("Viscosity").ToString
            cboViscosityUnit.Text = drStored(0).Item("ViscosityUnit").ToString
        End If
        dsDataSet.Dispose()
    End Sub

    ''' <summary>
    ''' Saves the liquid, as a new row or over the one stored under its name, then reports OK
    ''' and closes. A missing name or a value that is not a number is refused and the dialog
    ''' stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim dsDataSet As New DataSet

        If Trim(txtName.Text) = "" Then
            MsgBox("Enter a name for the fluid.", MsgBoxStyle.Critical, Me.Text)
            Exit Sub
        End If
        ' This check is what keeps the CDbl calls below from failing. Unlike the gas dialog, a
        ' value of zero is accepted.
        If Not IsNumeric(txtDensity.Text) Or Not IsNumeric(txtViscosity.Text) Then
            MsgBox("Density and viscosity must be numbers.", MsgBoxStyle.Critical, Me.Text)
            Exit Sub
        End If

        ' Both commands name the table at save time, like the SELECT. Their column orders must
        ' match the positional parameter lists built in InitializeComponent.
        OleDbInsertCommand1.CommandText = "INSERT INTO " & sFluidTable & "(AppIndex, Name, Density, DensityUnit, Viscosity, ViscosityUnit) VALUES (?, ?, ?, ?, ?, ?)"
        OleDbUpdateCommand1.CommandText = "UPDATE " & sFluidTable & " SET Name = ?, Density = ?, DensityUnit = ?, Viscosity = ?, ViscosityUnit = ? WHERE [Index] = ?"
        Dim drStored() As DataRow = FindStoredFluid(dsDataSet)
        Dim drTempRow As DataRow
        ' A found row is edited and marked Modified, so Update sends the UPDATE keyed on [Index].
        ' Otherwise a new row with AppIndex 0 is added and sent by the INSERT.
        If drStored.Length > 0 Then
            drTempRow = drStored(0)
        Else
            drTempRow = dsDataSet.Tables(0).NewRow
            drTempRow.Item("AppIndex") = 0
        End If
        drTempRow.Item("Name") = Trim(txtName.Text)
        drTempRow.Item("Density") = CDbl(txtDensity.Text)
        ' The unit is saved as the combo's abbreviation text, which txtName_Leave later matches
        ' back against the list.
        drTempRow.Item("DensityUnit") = cboDensityUnit.Text
        drTempRow.Item("Viscosity") = CDbl(txtViscosity.Text)
        drTempRow.Item("ViscosityUnit") = cboViscosityUnit.Text
        If drStored.Length = 0 Then dsDataSet.Tables(0).Rows.Add(drTempRow)
        OleDbDaFluid.Update(dsDataSet)
        dsDataSet.Dispose()

        ' The box is left holding the exact trimmed name that was saved.
        txtName.Text = Trim(txtName.Text)
        btnOK.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
