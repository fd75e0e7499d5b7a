Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' The header printed on the data sheet: the user's company and address, kept in newapps.mdb's
''' UserInfo table. It shows the stored header, or the program's company values when none is
''' stored; OK saves, Cancel discards.
''' </summary>
Public Class frmPrintPreferences
    Inherits System.Windows.Forms.Form

    ' The UserInfo columns, each with its text box and the value shown when no header is stored.
    Private ReadOnly sColumns() As String = {"CompanyName", "Address0", "Address1", "City", "State", "PostalCode", "Country", "Telephone", "Fax"}
    Private ReadOnly sLabels() As String = {"Company", "Address", "Address 2", "City", "State", "Postal Code", "Country", "Telephone", "Fax"}
    Private ReadOnly sConstants() As String = {ZENDETEC_NAME, ZENDETEC_ADDRESS0, ZENDETEC_ADDRESS1, ZENDETEC_CITY, ZENDETEC_STATE, ZENDETEC_POSTAL_CODE, ZENDETEC_COUNTRY, ZENDETEC_TELEPHONE, ZENDETEC_FAX}
    Friend txtFields As New List(Of System.Windows.Forms.TextBox)
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents OleDbConNewApps As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaUserInfo As System.Data.OleDb.OleDbDataAdapter
    Private dsUserInfo As New DataSet

    Public Sub New()
        MyBase.New()
        Me.OleDbConNewApps = New System.Data.OleDb.OleDbConnection(Global.VortexSizer.MySettings.Default.newappsConnectionString)
        Me.OleDbDaUserInfo = New System.Data.OleDb.OleDbDataAdapter(New System.Data.OleDb.OleDbCommand("SELECT * FROM UserInfo", Me.OleDbConNewApps))
        Me.btnOK = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(160, 264), .Size = New System.Drawing.Size(80, 24), .Text = "OK", .Name = "btnOK"}
        Me.btnCancel = New System.Windows.Forms.Button With {.Location = New System.Drawing.Point(248, 264), .Size = New System.Drawing.Size(80, 24), .Text = "Cancel", .Name = "btnCancel", .DialogResult = System.Windows.Forms.DialogResult.Cancel}
        For i As Integer = 0 To sColumns.Length - 1
            Me.Controls.Add(New System.Windows.Forms.Label With {.Location = New System.Drawing.Point(8, 11 + i * 28), .Size = New System.Drawing.Size(96, 16), .Text = sLabels(i)})
            txtFields.Add(New System.Windows.Forms.TextBox With {.Location = New System.Drawing.Point(112, 8 + i * 28), .Size = New System.Drawing.Size(216, 20), .Name = "txt" & sColumns(i), .TabIndex = i})
            Me.Controls.Add(txtFields(i))
        Next
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(336, 296)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Header"

        GetAllDatabaseTableInfo(OleDbConNewApps, OleDbDaUserInfo, dsUserInfo, "UserInfo")
        For i As Integer = 0 To sColumns.Length - 1
            txtFields(i).Text = If(dsUserInfo.Tables("UserInfo").Rows.Count > 0, CStr(dsUserInfo.Tables("UserInfo").Rows(0).Item(sColumns(i))), sConstants(i))
        Next
    End Sub

    ''' <summary>
    ''' The header lines to print: the stored header, or the program's company values.
    ''' </summary>
    Public Function HeaderLines() As List(Of String)
        Dim lstLines As New List(Of String)
        For i As Integer = 0 To sColumns.Length - 1
            If txtFields(i).Text <> "" Then lstLines.Add(txtFields(i).Text)
        Next
        Return lstLines
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim cmdSave As OleDbCommand
        If dsUserInfo.Tables("UserInfo").Rows.Count > 0 Then
            cmdSave = New OleDbCommand("UPDATE UserInfo SET " & String.Join(" = ?, ", sColumns) & " = ? WHERE [Index] = ?", OleDbConNewApps)
        Else
            cmdSave = New OleDbCommand("INSERT INTO UserInfo (" & String.Join(", ", sColumns) & ") VALUES (?" & New String(","c, sColumns.Length - 1).Replace(",", ", ?") & ")", OleDbConNewApps)
        End If
        For Each txtField As System.Windows.Forms.TextBox In txtFields
            cmdSave.Parameters.AddWithValue("", Trim(txtField.Text))
        Next
        If dsUserInfo.Tables("UserInfo").Rows.Count > 0 Then cmdSave.Parameters.AddWithValue("Index", dsUserInfo.Tables("UserInfo").Rows(0).Item("Index"))
        OleDbConNewApps.Open()
        Try
            cmdSave.ExecuteNonQuery()
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.Message, MsgBoxStyle.Critical, "Table Update Error")
        End Try
        OleDbConNewApps.Close()
        btnOK.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
