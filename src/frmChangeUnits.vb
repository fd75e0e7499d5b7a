Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' Edits the unit conversion tables of units.mdb (abbreviation, factor, offset, key order): choose
''' a table, change, add or delete rows, and save. After a save the program's unit tables are read
''' again, so conversions use the new rows.
''' </summary>
Public Class frmChangeUnits
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTable As System.Windows.Forms.Label
    Friend WithEvents cboTable As System.Windows.Forms.ComboBox
    Friend WithEvents dgvUnits As System.Windows.Forms.DataGridView
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OleDbConUnits As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaUnits As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbDeleteCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' The table shown in the grid; it is replaced each time a table is chosen, and btnAdd_Click
    ''' and btnSave_Click both work on whichever table it holds then.
    ''' </summary>
    Friend dtUnits As DataTable

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' Setting the index raises SelectedIndexChanged, so the first table in the list ("flow")
        ' is loaded into the grid before the form is shown.
        Me.cboTable.SelectedIndex = 0
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblTable = New System.Windows.Forms.Label()
        Me.cboTable = New System.Windows.Forms.ComboBox()
        Me.dgvUnits = New System.Windows.Forms.DataGridView()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.OleDbConUnits = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDaUnits = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbDeleteCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.SuspendLayout()
        '
        'lblTable
        '
        Me.lblTable.Location = New System.Drawing.Point(8, 11)
        Me.lblTable.Name = "lblTable"
        Me.lblTable.Size = New System.Drawing.Size(64, 16)
        Me.lblTable.Text = "Table"
        '
        'cboTable
        '
        Me.cboTable.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTable.Items.AddRange(New Object() {"flow", "timebase", "temperature", "pressure", "density", "viscosity", "length", "mass"})
        Me.cboTable.Location = New System.Drawing.Point(80, 8)
        Me.cboTable.Name = "cboTable"
        Me.cboTable.Size = New System.Drawing.Size(160, 21)
        '
        'dgvUnits
        '
        Me.dgvUnits.AllowUserToAddRows = False
        Me.dgvUnits.Location = New System.Drawing.Point(8, 40)
        Me.dgvUnits.Name = "dgvUnits"
        Me.dgvUnits.Size = New System.Drawing.Size(416, 232)
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(168, 280)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(80, 24)
        Me.btnAdd.Text = "Add"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(256, 280)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(80, 24)
        Me.btnSave.Text = "Save"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(344, 280)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 24)
        Me.btnClose.Text = "Close"
        '
        'OleDbConUnits
        '
        Me.OleDbConUnits.ConnectionString = Global.VortexSizer.MySettings.Default.unitsConnectionString
        '
        'OleDbDaUnits
        '
        Me.OleDbDaUnits.DeleteCommand = Me.OleDbDeleteCommand1
        Me.OleDbDaUnits.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDaUnits.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDaUnits.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.Connection = Me.OleDbConUnits
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.Connection = Me.OleDbConUnits
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("abbrv", System.Data.OleDb.OleDbType.VarWChar, 50, "abbrv"), New System.Data.OleDb.OleDbParameter("factor", System.Data.OleDb.OleDbType.[Double], 0, "factor"), New System.Data.OleDb.OleDbParameter("offset", System.Data.OleDb.OleDbType.[Double], 0, "offset"), New System.Data.OleDb.OleDbParameter("keyorder", System.Data.OleDb.OleDbType.[Integer], 0, "keyorder")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConUnits
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("abbrv", System.Data.OleDb.OleDbType.VarWChar, 50, "abbrv"), New System.Data.OleDb.OleDbParameter("factor", System.Data.OleDb.OleDbType.[Double], 0, "factor"), New System.Data.OleDb.OleDbParameter("offset", System.Data.OleDb.OleDbType.[Double], 0, "offset"), New System.Data.OleDb.OleDbParameter("keyorder", System.Data.OleDb.OleDbType.[Integer], 0, "keyorder")})
        Me.OleDbUpdateCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Index", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Index", System.Data.DataRowVersion.Original, Nothing))
        '
        'OleDbDeleteCommand1
        '
        Me.OleDbDeleteCommand1.Connection = Me.OleDbConUnits
        Me.OleDbDeleteCommand1.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Index", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Index", System.Data.DataRowVersion.Original, Nothing))
        '
        'frmChangeUnits
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(432, 312)
        Me.Controls.Add(Me.lblTable)
        Me.Controls.Add(Me.cboTable)
        Me.Controls.Add(Me.dgvUnits)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmChangeUnits"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Units"
        Me.ResumeLayout(False)
    End Sub

    Private Sub cboTable_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTable.SelectedIndexChanged
        Dim dsUnits As New DataSet
        With OleDbDaUnits
            ' The one adapter serves all eight tables, so its commands are rebuilt for the chosen
            ' name before any fill or save. The "?" markers are positional: they take the
            ' adapter's parameters in the order they were added (abbrv, factor, offset, keyorder).
            .InsertCommand.CommandText = "INSERT INTO " & cboTable.Text & " (abbrv, factor, [offset], keyorder) VALUES (?, ?, ?, ?)"
            ' The last "?" takes Original_Index, which reads the Original version of the Index
            ' column, so a row is found by the Index it was loaded with.
            .UpdateCommand.CommandText = "UPDATE " & cboTable.Text & " SET abbrv = ?, factor = ?, [offset] = ?, keyorder = ? WHERE [Index] = ?"
            .DeleteCommand.CommandText = "DELETE FROM " & cboTable.Text & " WHERE [Index] = ?"
        End With
        ' The rows are read ordered by keyorder, and the filled table is found in dsUnits under
        ' the chosen name.
        GetSpecifiedTableData(OleDbConUnits, OleDbDaUnits, cboTable.Text, "ORDER BY keyorder", cboTable.Text, dsUnits)
        dtUnits = dsUnits.Tables(cboTable.Text)
        ' Index is the key that the update and delete commands match on, so the grid may not
        ' change it.
        dtUnits.Columns("Index").ReadOnly = True
        ' A new DataSet is built on every change of table, so unsaved edits to the table shown
        ' before are dropped.
        dgvUnits.DataSource = dtUnits
    End Sub

    ''' <summary>
    ''' Appends a row to the shown table (empty unit, factor 1, offset 0, next key order) and
    ''' moves to it, for the user to type the unit in and save.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim drUnit As DataRow = dtUnits.NewRow
        drUnit.Item("abbrv") = ""
        drUnit.Item("factor") = 1
        drUnit.Item("offset") = 0
        ' With 5 rows in the table, the new row gets key order 6.
        drUnit.Item("keyorder") = dtUnits.Rows.Count + 1
        dtUnits.Rows.Add(drUnit)
        dgvUnits.CurrentCell = dgvUnits.Rows(dgvUnits.Rows.Count - 1).Cells("abbrv")
        dgvUnits.Focus()
    End Sub

    ''' <summary>
    ''' Refuses an abbreviation that the program splits units on ("-" in pressure, "/" in flow,
    ''' time and length), an empty one, and a factor of zero; otherwise saves the table.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim sSplit As String = ""
        If cboTable.Text = "pressure" Then
            sSplit = "-"
        ElseIf cboTable.Text = "flow" Or cboTable.Text = "timebase" Or cboTable.Text = "length" Then
            sSplit = "/"
        End If
        ' Commits the cell being edited into dtUnits, so the checks below see its value.
        dgvUnits.EndEdit()
        ' CurrentRows leaves out rows the user deleted; they are not checked, but Update still
        ' deletes them.
        For Each drUnit As DataRow In dtUnits.Select("", "", DataViewRowState.CurrentRows)
            Dim sAbbrv As String = Trim(drUnit.Item("abbrv").ToString)
            ' For "flow", a trimmed abbreviation such as "m/s" contains "/" and is refused, as is
            ' an empty one. The first refused row stops the save before anything is written.
            If sAbbrv = "" Or (sSplit <> "" AndAlso InStr(sAbbrv, sSplit) > 0) Then
                MsgBox("The unit """ & sAbbrv & """ cannot be used" & IIf(sSplit = "", ".", ": a " & cboTable.Text & " unit may not contain """ & sSplit & """.").ToString, MsgBoxStyle.Critical, "Unit Error")
                Exit Sub
            End If
            If IsDBNull(drUnit.Item("factor")) OrElse CDbl(drUnit.Item("factor")) = 0 Then
                MsgBox("The factor of " & sAbbrv & " cannot be 0.", MsgBoxStyle.Critical, "Unit Error")
                Exit Sub
            End If
            If IsDBNull(drUnit.Item("offset")) Then drUnit.Item("offset") = 0
            ' A missing key order is set to the row count, which can equal another row's key
            ' order.
            If IsDBNull(drUnit.Item("keyorder")) Then drUnit.Item("keyorder") = dtUnits.Rows.Count
        Next
        Try
            ' Update runs the insert, update or delete command for each row by its state. On an
            ' error the message is shown and the edits stay in dtUnits unsaved.
            OleDbDaUnits.Update(dtUnits)
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.Message, MsgBoxStyle.Critical, "Table Update Error")
            Exit Sub
        End Try

        ' The conversions read the program's copy of the unit tables.
        LoadUnitTables(OleDbConUnits, OleDbDaUnits)
        ' Reloads the table from the database, so the grid shows each saved row with its Index and
        ' in key order.
        cboTable_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
