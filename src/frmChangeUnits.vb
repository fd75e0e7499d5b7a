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
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents OleDbConUnits As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaUnits As System.Data.OleDb.OleDbDataAdapter
    Friend dtUnits As DataTable

    Public Sub New()
        MyBase.New()
        Me.lblTable = New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(8, 11), .Size = New System.Drawing.Size(64, 16), .Text = "Table"}
        Me.cboTable = New System.Windows.Forms.ComboBox With {.Location = New System.Drawing.Point(80, 8), .Size = New System.Drawing.Size(160, 21), .DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList, .Name = "cboTable"}
        Me.dgvUnits = New System.Windows.Forms.DataGridView With {.Location = New System.Drawing.Point(8, 40), .Size = New System.Drawing.Size(416, 232), .Name = "dgvUnits"}
        Me.btnSave = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(256, 280), .Size = New System.Drawing.Size(80, 24), .Text = "Save", .Name = "btnSave"}
        Me.btnClose = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(344, 280), .Size = New System.Drawing.Size(80, 24), .Text = "Close", .Name = "btnClose", .DialogResult = System.Windows.Forms.DialogResult.Cancel}
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblTable, Me.cboTable, Me.dgvUnits, Me.btnSave, Me.btnClose})
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(432, 312)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Units"

        Me.OleDbConUnits = New System.Data.OleDb.OleDbConnection(Global.VortexSizer.MySettings.Default.unitsConnectionString)
        Me.OleDbDaUnits = New System.Data.OleDb.OleDbDataAdapter(New OleDbCommand("", Me.OleDbConUnits))
        Me.OleDbDaUnits.InsertCommand = New OleDbCommand("", Me.OleDbConUnits)
        Me.OleDbDaUnits.UpdateCommand = New OleDbCommand("", Me.OleDbConUnits)
        Me.OleDbDaUnits.DeleteCommand = New OleDbCommand("", Me.OleDbConUnits)
        For Each cmdUnits As OleDbCommand In New OleDbCommand() {Me.OleDbDaUnits.InsertCommand, Me.OleDbDaUnits.UpdateCommand}
            cmdUnits.Parameters.AddRange(New OleDbParameter() {New OleDbParameter("abbrv", OleDbType.VarWChar, 50, "abbrv"), New OleDbParameter("factor", OleDbType.[Double], 0, "factor"), New OleDbParameter("offset", OleDbType.[Double], 0, "offset"), New OleDbParameter("keyorder", OleDbType.[Integer], 0, "keyorder")})
        Next
        For Each cmdUnits As OleDbCommand In New OleDbCommand() {Me.OleDbDaUnits.UpdateCommand, Me.OleDbDaUnits.DeleteCommand}
            cmdUnits.Parameters.Add(New OleDbParameter("Original_Index", OleDbType.[Integer], 0, ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Index", DataRowVersion.Original, Nothing))
        Next
        Me.cboTable.Items.AddRange(New Object() {"flow", "timebase", "temperature", "pressure", "density", "viscosity", "length", "mass"})
        Me.cboTable.SelectedIndex = 0
    End Sub

    Private Sub cboTable_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTable.SelectedIndexChanged
        Dim dsUnits As New DataSet
        With OleDbDaUnits
            .InsertCommand.CommandText = "INSERT INTO " & cboTable.Text & " (abbrv, factor, [offset], keyorder) VALUES (?, ?, ?, ?)"
            .UpdateCommand.CommandText = "UPDATE " & cboTable.Text & " SET abbrv = ?, factor = ?, [offset] = ?, keyorder = ? WHERE [Index] = ?"
            .DeleteCommand.CommandText = "DELETE FROM " & cboTable.Text & " WHERE [Index] = ?"
        End With
        GetSpecifiedTableData(OleDbConUnits, OleDbDaUnits, cboTable.Text, "ORDER BY keyorder", cboTable.Text, dsUnits)
        dtUnits = dsUnits.Tables(cboTable.Text)
        dtUnits.Columns("Index").ReadOnly = True
        dgvUnits.DataSource = dtUnits
    End Sub

    ''' <summary>
    ''' Refuses an abbreviation that the program splits units on ("-" in pressure, "/" in flow,
    ''' time and length), an empty one, and a factor of zero; otherwise saves the table.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim sSplit As String = If(cboTable.Text = "pressure", "-", If(cboTable.Text = "flow" Or cboTable.Text = "timebase" Or cboTable.Text = "length", "/", ""))
        dgvUnits.EndEdit()
        For Each drUnit As DataRow In dtUnits.Select("", "", DataViewRowState.CurrentRows)
            Dim sAbbrv As String = If(IsDBNull(drUnit.Item("abbrv")), "", Trim(CStr(drUnit.Item("abbrv"))))
            If sAbbrv = "" Or (sSplit <> "" AndAlso sAbbrv.Contains(sSplit)) Then
                MsgBox("The unit """ & sAbbrv & """ cannot be used" & If(sSplit = "", ".", ": a " & cboTable.Text & " unit may not contain """ & sSplit & """."), MsgBoxStyle.Critical, "Unit Error")
                Exit Sub
            End If
            If IsDBNull(drUnit.Item("factor")) OrElse CDbl(drUnit.Item("factor")) = 0 Then
                MsgBox("The factor of " & sAbbrv & " cannot be 0.", MsgBoxStyle.Critical, "Unit Error")
                Exit Sub
            End If
            If IsDBNull(drUnit.Item("offset")) Then drUnit.Item("offset") = 0
            If IsDBNull(drUnit.Item("keyorder")) Then drUnit.Item("keyorder") = dtUnits.Rows.Count
        Next
        Try
            OleDbDaUnits.Update(dtUnits)
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.Message, MsgBoxStyle.Critical, "Table Update Error")
            Exit Sub
        End Try

        ' The conversions read the program's copy of the unit tables.
        LoadUnitTables(OleDbConUnits, OleDbDaUnits)
        cboTable_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
