Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' The header printed on the data sheet: the user's company and address, kept in newapps.mdb's
''' UserInfo table. It shows the stored header, or the program's company values when none is
''' stored; OK saves, Cancel discards.
''' </summary>
Public Class frmPrintPreferences
    Inherits System.Windows.Forms.Form

    ' The UserInfo columns, in the order of Fields(), and the values shown when no header is stored.
    Private ReadOnly sColumns() As String = {"CompanyName", "Address0", "Address1", "City", "State", "PostalCode", "Country", "Telephone", "Fax"}
    ''' <summary>
    ''' Default values, index-aligned with sColumns and Fields(). The constructor and btnOK pair all
    ''' three arrays by index, so they must keep the same order and length.
    ''' </summary>
    Private ReadOnly sConstants() As String = {ZENDETEC_NAME, ZENDETEC_ADDRESS0, ZENDETEC_ADDRESS1, ZENDETEC_CITY, ZENDETEC_STATE, ZENDETEC_POSTAL_CODE, ZENDETEC_COUNTRY, ZENDETEC_TELEPHONE, ZENDETEC_FAX}
    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress0 As System.Windows.Forms.Label
    Friend WithEvents txtAddress0 As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress1 As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents lblPostalCode As System.Windows.Forms.Label
    Friend WithEvents txtPostalCode As System.Windows.Forms.TextBox
    Friend WithEvents lblCountry As System.Windows.Forms.Label
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents lblTelephone As System.Windows.Forms.Label
    Friend WithEvents txtTelephone As System.Windows.Forms.TextBox
    Friend WithEvents lblFax As System.Windows.Forms.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents OleDbConNewApps As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaUserInfo As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Holds UserInfo as read in the constructor. Only row 0 is used, and whether a row exists
    ''' decides between UPDATE and INSERT in btnOK.
    ''' </summary>
    Private dsUserInfo As New DataSet

    Public Sub New()
        MyBase.New()
        InitializeComponent()

        ' Fields() is in sColumns order, so index i ties a text box to its column and its default.
        Dim txtFields() As System.Windows.Forms.TextBox = Fields()
        ' The table is loaded before the boxes are filled, so the row count below reflects what is
        ' stored.
        GetAllDatabaseTableInfo(OleDbConNewApps, OleDbDaUserInfo, dsUserInfo, "UserInfo")
        For i As Integer = 0 To sColumns.Length - 1
            ' With a stored row, each box shows that row's column; with an empty table, each shows
            ' the matching default.
            If dsUserInfo.Tables("UserInfo").Rows.Count > 0 Then
                txtFields(i).Text = CStr(dsUserInfo.Tables("UserInfo").Rows(0).Item(sColumns(i)))
            Else
                txtFields(i).Text = sConstants(i)
            End If
        Next
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.lblAddress0 = New System.Windows.Forms.Label()
        Me.txtAddress0 = New System.Windows.Forms.TextBox()
        Me.lblAddress1 = New System.Windows.Forms.Label()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.lblCity = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblState = New System.Windows.Forms.Label()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.lblPostalCode = New System.Windows.Forms.Label()
        Me.txtPostalCode = New System.Windows.Forms.TextBox()
        Me.lblCountry = New System.Windows.Forms.Label()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.lblTelephone = New System.Windows.Forms.Label()
        Me.txtTelephone = New System.Windows.Forms.TextBox()
        Me.lblFax = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.OleDbConNewApps = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDaUserInfo = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.SuspendLayout()
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Location = New System.Drawing.Point(8, 11)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.Size(96, 16)
        Me.lblCompanyName.Text = "Company"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Location = New System.Drawing.Point(112, 8)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(216, 20)
        Me.txtCompanyName.TabIndex = 0
        '
        'lblAddress0
        '
        Me.lblAddress0.Location = New System.Drawing.Point(8, 39)
        Me.lblAddress0.Name = "lblAddress0"
        Me.lblAddress0.Size = New System.Drawing.Size(96, 16)
        Me.lblAddress0.Text = "Address"
        '
        'txtAddress0
        '
        Me.txtAddress0.Location = New System.Drawing.Point(112, 36)
        Me.txtAddress0.Name = "txtAddress0"
        Me.txtAddress0.Size = New System.Drawing.Size(216, 20)
        Me.txtAddress0.TabIndex = 1
        '
        'lblAddress1
        '
        Me.lblAddress1.Location = New System.Drawing.Point(8, 67)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(96, 16)
        Me.lblAddress1.Text = "Address 2"
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(112, 64)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(216, 20)
        Me.txtAddress1.TabIndex = 2
        '
        'lblCity
        '
        Me.lblCity.Location = New System.Drawing.Point(8, 95)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(96, 16)
        Me.lblCity.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(112, 92)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(216, 20)
        Me.txtCity.TabIndex = 3
        '
        'lblState
        '
        Me.lblState.Location = New System.Drawing.Point(8, 123)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(96, 16)
        Me.lblState.Text = "State"
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(112, 120)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(216, 20)
        Me.txtState.TabIndex = 4
        '
        'lblPostalCode
        '
        Me.lblPostalCode.Location = New System.Drawing.Point(8, 151)
        Me.lblPostalCode.Name = "lblPostalCode"
        Me.lblPostalCode.Size = New System.Drawing.Size(96, 16)
        Me.lblPostalCode.Text = "Postal Code"
        '
        'txtPostalCode
        '
        Me.txtPostalCode.Location = New System.Drawing.Point(112, 148)
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.Size = New System.Drawing.Size(216, 20)
        Me.txtPostalCode.TabIndex = 5
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(8, 179)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(96, 16)
        Me.lblCountry.Text = "Country"
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(112, 176)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(216, 20)
        Me.txtCountry.TabIndex = 6
        '
        'lblTelephone
        '
        Me.lblTelephone.Location = New System.Drawing.Point(8, 207)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(96, 16)
        Me.lblTelephone.Text = "Telephone"
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(112, 204)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(216, 20)
        Me.txtTelephone.TabIndex = 7
        '
        'lblFax
        '
        Me.lblFax.Location = New System.Drawing.Point(8, 235)
        Me.lblFax.Name = "lblFax"
        Me.lblFax.Size = New System.Drawing.Size(96, 16)
        Me.lblFax.Text = "Fax"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(112, 232)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(216, 20)
        Me.txtFax.TabIndex = 8
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(160, 264)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 24)
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(248, 264)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel.Text = "Cancel"
        '
        'OleDbConNewApps
        '
        Me.OleDbConNewApps.ConnectionString = Global.VortexSizer.MySettings.Default.newappsConnectionString
        '
        'OleDbDaUserInfo
        '
        Me.OleDbDaUserInfo.SelectCommand = Me.OleDbSelectCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT * FROM UserInfo"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConNewApps
        '
        'frmPrintPreferences
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(336, 296)
        Me.Controls.Add(Me.lblCompanyName)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.lblAddress0)
        Me.Controls.Add(Me.txtAddress0)
        Me.Controls.Add(Me.lblAddress1)
        Me.Controls.Add(Me.txtAddress1)
        Me.Controls.Add(Me.lblCity)
        Me.Controls.Add(Me.txtCity)
        Me.Controls.Add(Me.lblState)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.lblPostalCode)
        Me.Controls.Add(Me.txtPostalCode)
        Me.Controls.Add(Me.lblCountry)
        Me.Controls.Add(Me.txtCountry)
        Me.Controls.Add(Me.lblTelephone)
        Me.Controls.Add(Me.txtTelephone)
        Me.Controls.Add(Me.lblFax)
        Me.Controls.Add(Me.txtFax)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrintPreferences"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Print Header"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' The header's text boxes, in the order of sColumns.
    ''' </summary>
    Private Function Fields() As System.Windows.Forms.TextBox()
        ' This order must match sColumns and sConstants, and btnOK binds its positional parameters
        ' in this order.
        Return New System.Windows.Forms.TextBox() {txtCompanyName, txtAddress0, txtAddress1, txtCity, txtState, txtPostalCode, txtCountry, txtTelephone, txtFax}
    End Function

    ''' <summary>
    ''' The header lines to print: the stored header, or the program's company values.
    ''' </summary>
    Public Function HeaderLines() As ArrayList
        ' Reads the boxes as they stand, so on an unshown form it returns the constructor's
        ' values. Empty boxes are left out, so a header without a fax prints one line fewer.
        Dim lstLines As New ArrayList
        For Each txtField As System.Windows.Forms.TextBox In Fields()
            If txtField.Text <> "" Then lstLines.Add(txtField.Text)
        Next
        Return lstLines
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim cmdSave As OleDbCommand
        ' With columns A and B, the UPDATE reads "UPDATE UserInfo SET A = ?, B = ? WHERE [Index] =
        ' ?". The INSERT puts one "?" per column, built from n − 1 commas each replaced by ", ?",
        ' so 3 columns give "(?, ?, ?)".
        If dsUserInfo.Tables("UserInfo").Rows.Count > 0 Then
            cmdSave = New OleDbCommand("UPDATE UserInfo SET " & String.Join(" = ?, ", sColumns) & " = ? WHERE [Index] = ?", OleDbConNewApps)
        Else
            cmdSave = New OleDbCommand("INSERT INTO UserInfo (" & String.Join(", ", sColumns) & ") VALUES (?" & New String(","c, sColumns.Length - 1).Replace(",", ", ?") & ")", OleDbConNewApps)
        End If
        For Each txtField As System.Windows.Forms.TextBox In Fields()
            ' OleDb parameters bind by position, not name, so they are added in column order, with
            ' the Index value added last for the WHERE.
            cmdSave.Parameters.AddWithValue("", Trim(txtField.Text))
        Next
        If dsUserInfo.Tables("UserInfo").Rows.Count > 0 Then cmdSave.Parameters.AddWithValue("Index", dsUserInfo.Tables("UserInfo").Rows(0).Item("Index"))
        ' A failed save shows a message, and the form still closes below.
        OleDbConNewApps.Open()
        Try
            cmdSave.ExecuteNonQuery()
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.Message, MsgBoxStyle.Critical, "Table Update Error")
        End Try
        OleDbConNewApps.Close()
        ' btnOK has no DialogResult from the designer, unlike btnCancel; it is set here, after the
        ' save.
        btnOK.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
