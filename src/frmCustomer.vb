Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' The customers in newapps.mdb (customer and address): enter and save one, step through them,
''' delete one, or select the one shown for the application (into cCustomer).
''' </summary>
Public Class frmCustomer
    Inherits System.Windows.Forms.Form

    ' The customer shown, and its position in the Index-sorted list (-1 for one not in the list).
    Private cShown As New clsCustomer
    Private iPosition As Integer = -1

    Friend WithEvents lblCompanyName As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents lblIndustry As System.Windows.Forms.Label
    Friend WithEvents txtIndustry As System.Windows.Forms.TextBox
    Friend WithEvents lblContactType As System.Windows.Forms.Label
    Friend WithEvents txtContactType As System.Windows.Forms.TextBox
    Friend WithEvents lblFirstName As System.Windows.Forms.Label
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents lblLastName As System.Windows.Forms.Label
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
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
    Friend WithEvents lblExtension As System.Windows.Forms.Label
    Friend WithEvents txtExtension As System.Windows.Forms.TextBox
    Friend WithEvents lblFAX As System.Windows.Forms.Label
    Friend WithEvents txtFAX As System.Windows.Forms.TextBox
    Friend WithEvents chkPrintAddress As System.Windows.Forms.CheckBox
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnSelect As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    ''' <summary>
    ''' Only a select command is set on this adapter; every write goes through ExecuteCommand.
    ''' </summary>
    Friend WithEvents OleDbConNewApps As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaNewApps As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand

    ''' <summary>
    ''' sIndex "" opens a blank customer, "0" the start of the list (nextCustomer shows the
    ''' first), any other the customer with that Index. A customer that this database does not
    ''' hold (one loaded from a file) is shown from cCustomer.
    ''' </summary>
    Public Sub New(ByVal sIndex As String)
        MyBase.New()
        InitializeComponent()
        ' For "" and "0", iPosition stays -1 and cShown stays blank; with "0" the caller then
        ' steps to position 0 with nextCustomer.
        If sIndex <> "" And sIndex <> "0" Then
            ' The match is on text, so sIndex must equal the Index as ToString writes it.
            iPosition = FindPosition(sIndex)
            If iPosition >= 0 Then
                cShown.ReadCustomerInformation(OleDbConNewApps, OleDbDaNewApps, CInt(sIndex))
            Else
                ' An Index that the list does not hold shows the customer the application holds
                ' instead of reading one.
                cShown = cCustomer
            End If
        End If
        ShowCustomer()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.lblIndustry = New System.Windows.Forms.Label()
        Me.txtIndustry = New System.Windows.Forms.TextBox()
        Me.lblContactType = New System.Windows.Forms.Label()
        Me.txtContactType = New System.Windows.Forms.TextBox()
        Me.lblFirstName = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.lblLastName = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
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
        Me.lblExtension = New System.Windows.Forms.Label()
        Me.txtExtension = New System.Windows.Forms.TextBox()
        Me.lblFAX = New System.Windows.Forms.Label()
        Me.txtFAX = New System.Windows.Forms.TextBox()
        Me.chkPrintAddress = New System.Windows.Forms.CheckBox()
        Me.btnPrevious = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnSelect = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.OleDbConNewApps = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDaNewApps = New System.Data.OleDb.OleDbDataAdapter()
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
        Me.txtCompanyName.Size = New System.Drawing.Size(160, 20)
        Me.txtCompanyName.TabIndex = 0
        '
        'lblIndustry
        '
        Me.lblIndustry.Location = New System.Drawing.Point(8, 39)
        Me.lblIndustry.Name = "lblIndustry"
        Me.lblIndustry.Size = New System.Drawing.Size(96, 16)
        Me.lblIndustry.Text = "Industry"
        '
        'txtIndustry
        '
        Me.txtIndustry.Location = New System.Drawing.Point(112, 36)
        Me.txtIndustry.Name = "txtIndustry"
        Me.txtIndustry.Size = New System.Drawing.Size(160, 20)
        Me.txtIndustry.TabIndex = 1
        '
        'lblContactType
        '
        Me.lblContactType.Location = New System.Drawing.Point(8, 67)
        Me.lblContactType.Name = "lblContactType"
        Me.lblContactType.Size = New System.Drawing.Size(96, 16)
        Me.lblContactType.Text = "Contact Type"
        '
        'txtContactType
        '
        Me.txtContactType.Location = New System.Drawing.Point(112, 64)
        Me.txtContactType.Name = "txtContactType"
        Me.txtContactType.Size = New System.Drawing.Size(160, 20)
        Me.txtContactType.TabIndex = 2
        '
        'lblFirstName
        '
        Me.lblFirstName.Location = New System.Drawing.Point(8, 95)
        Me.lblFirstName.Name = "lblFirstName"
        Me.lblFirstName.Size = New System.Drawing.Size(96, 16)
        Me.lblFirstName.Text = "First Name"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(112, 92)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(160, 20)
        Me.txtFirstName.TabIndex = 3
        '
        'lblLastName
        '
        Me.lblLastName.Location = New System.Drawing.Point(8, 123)
        Me.lblLastName.Name = "lblLastName"
        Me.lblLastName.Size = New System.Drawing.Size(96, 16)
        Me.lblLastName.Text = "Last Name"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(112, 120)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(160, 20)
        Me.txtLastName.TabIndex = 4
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(8, 151)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(96, 16)
        Me.lblTitle.Text = "Title"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(112, 148)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(160, 20)
        Me.txtTitle.TabIndex = 5
        '
        'lblEmail
        '
        Me.lblEmail.Location = New System.Drawing.Point(8, 179)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(96, 16)
        Me.lblEmail.Text = "Email"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(112, 176)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(160, 20)
        Me.txtEmail.TabIndex = 6
        '
        'lblAddress0
        '
        Me.lblAddress0.Location = New System.Drawing.Point(8, 207)
        Me.lblAddress0.Name = "lblAddress0"
        Me.lblAddress0.Size = New System.Drawing.Size(96, 16)
        Me.lblAddress0.Text = "Address"
        '
        'txtAddress0
        '
        Me.txtAddress0.Location = New System.Drawing.Point(112, 204)
        Me.txtAddress0.Name = "txtAddress0"
        Me.txtAddress0.Size = New System.Drawing.Size(160, 20)
        Me.txtAddress0.TabIndex = 7
        '
        'lblAddress1
        '
        Me.lblAddress1.Location = New System.Drawing.Point(280, 11)
        Me.lblAddress1.Name = "lblAddress1"
        Me.lblAddress1.Size = New System.Drawing.Size(96, 16)
        Me.lblAddress1.Text = "Address 2"
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(384, 8)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(160, 20)
        Me.txtAddress1.TabIndex = 8
        '
        'lblCity
        '
        Me.lblCity.Location = New System.Drawing.Point(280, 39)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(96, 16)
        Me.lblCity.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(384, 36)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(160, 20)
        Me.txtCity.TabIndex = 9
        '
        'lblState
        '
        Me.lblState.Location = New System.Drawing.Point(280, 67)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(96, 16)
        Me.lblState.Text = "State/Province"
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(384, 64)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(160, 20)
        Me.txtState.TabIndex = 10
        '
        'lblPostalCode
        '
        Me.lblPostalCode.Location = New System.Drawing.Point(280, 95)
        Me.lblPostalCode.Name = "lblPostalCode"
        Me.lblPostalCode.Size = New System.Drawing.Size(96, 16)
        Me.lblPostalCode.Text = "Postal Code"
        '
        'txtPostalCode
        '
        Me.txtPostalCode.Location = New System.Drawing.Point(384, 92)
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.Size = New System.Drawing.Size(160, 20)
        Me.txtPostalCode.TabIndex = 11
        '
        'lblCountry
        '
        Me.lblCountry.Location = New System.Drawing.Point(280, 123)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(96, 16)
        Me.lblCountry.Text = "Country"
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(384, 120)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(160, 20)
        Me.txtCountry.TabIndex = 12
        '
        'lblTelephone
        '
        Me.lblTelephone.Location = New System.Drawing.Point(280, 151)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(96, 16)
        Me.lblTelephone.Text = "Telephone"
        '
        'txtTelephone
        '
        Me.txtTelephone.Location = New System.Drawing.Point(384, 148)
        Me.txtTelephone.Name = "txtTelephone"
        Me.txtTelephone.Size = New System.Drawing.Size(160, 20)
        Me.txtTelephone.TabIndex = 13
        '
        'lblExtension
        '
        Me.lblExtension.Location = New System.Drawing.Point(280, 179)
        Me.lblExtension.Name = "lblExtension"
        Me.lblExtension.Size = New System.Drawing.Size(96, 16)
        Me.lblExtension.Text = "Extension"
        '
        'txtExtension
        '
        Me.txtExtension.Location = New System.Drawing.Point(384, 176)
        Me.txtExtension.Name = "txtExtension"
        Me.txtExtension.Size = New System.Drawing.Size(160, 20)
        Me.txtExtension.TabIndex = 14
        '
        'lblFAX
        '
        Me.lblFAX.Location = New System.Drawing.Point(280, 207)
        Me.lblFAX.Name = "lblFAX"
        Me.lblFAX.Size = New System.Drawing.Size(96, 16)
        Me.lblFAX.Text = "Fax"
        '
        'txtFAX
        '
        Me.txtFAX.Location = New System.Drawing.Point(384, 204)
        Me.txtFAX.Name = "txtFAX"
        Me.txtFAX.Size = New System.Drawing.Size(160, 20)
        Me.txtFAX.TabIndex = 15
        '
        'chkPrintAddress
        '
        Me.chkPrintAddress.Location = New System.Drawing.Point(8, 236)
        Me.chkPrintAddress.Name = "chkPrintAddress"
        Me.chkPrintAddress.Size = New System.Drawing.Size(240, 20)
        Me.chkPrintAddress.TabIndex = 16
        Me.chkPrintAddress.Text = "Print the address on the data sheet"
        '
        'btnPrevious
        '
        Me.btnPrevious.Location = New System.Drawing.Point(8, 268)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(84, 24)
        Me.btnPrevious.TabIndex = 17
        Me.btnPrevious.Text = "< Previous"
        '
        'btnNext
        '
        Me.btnNext.Location = New System.Drawing.Point(98, 268)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(84, 24)
        Me.btnNext.TabIndex = 18
        Me.btnNext.Text = "Next >"
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(188, 268)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(84, 24)
        Me.btnSave.TabIndex = 19
        Me.btnSave.Text = "Save"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(278, 268)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(84, 24)
        Me.btnDelete.TabIndex = 20
        Me.btnDelete.Text = "Delete"
        '
        'btnSelect
        '
        Me.btnSelect.Location = New System.Drawing.Point(368, 268)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(84, 24)
        Me.btnSelect.TabIndex = 21
        Me.btnSelect.Text = "Select"
        '
        'btnClose
        '
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(458, 268)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(84, 24)
        Me.btnClose.TabIndex = 22
        Me.btnClose.Text = "Close"
        '
        'OleDbConNewApps
        '
        Me.OleDbConNewApps.ConnectionString = Global.VortexSizer.MySettings.Default.newappsConnectionString
        '
        'OleDbDaNewApps
        '
        Me.OleDbDaNewApps.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbSelectCommand1.Connection = Me.OleDbConNewApps
        '
        'frmCustomer
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(552, 300)
        Me.Controls.Add(Me.lblCompanyName)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.lblIndustry)
        Me.Controls.Add(Me.txtIndustry)
        Me.Controls.Add(Me.lblContactType)
        Me.Controls.Add(Me.txtContactType)
        Me.Controls.Add(Me.lblFirstName)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.lblLastName)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.txtEmail)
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
        Me.Controls.Add(Me.lblExtension)
        Me.Controls.Add(Me.txtExtension)
        Me.Controls.Add(Me.lblFAX)
        Me.Controls.Add(Me.txtFAX)
        Me.Controls.Add(Me.chkPrintAddress)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Customer"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' The Index values of the customers, in Index order.
    ''' </summary>
    Private Function CustomerIndexes() As ArrayList
        ' Each call reads the Customer table again, so the list and its count always reflect the
        ' latest inserts and deletes.
        Dim dsCustomers As New DataSet
        Dim lstIndexes As New ArrayList
        GetSpecifiedTableData(OleDbConNewApps, OleDbDaNewApps, "Customer", "ORDER BY [Index]", "Customer", dsCustomers)
        For Each drCustomer As DataRow In dsCustomers.Tables("Customer").Rows
            ' Indexes are kept as strings, so FindPosition can look up CustomerIndex as it is.
            lstIndexes.Add(drCustomer.Item("Index").ToString)
        Next
        Return lstIndexes
    End Function

    Private Function FindPosition(ByVal sIndex As String) As Integer
        ' Returns -1 when the Index is not in the list, including for "".
        Return CustomerIndexes().IndexOf(sIndex)
    End Function

    Private Sub ShowCustomer()
        txtCompanyName.Text = cShown.CompanyName
        txtIndustry.Text = cShown.Industry
        txtContactType.Text = cShown.ContactType
        txtFirstName.Text = cShown.FirstName
        txtLastName.Text = cShown.LastName
        txtTitle.Text = cShown.Title
        txtEmail.Text = cShown.Email
        txtAddress0.Text = cShown.Address0
        txtAddress1.Text = cShown.Address1
        txtCity.Text = cShown.City
        txtState.Text = cShown.State
        txtPostalCode.Text = cShown.PostalCode
        txtCountry.Text = cShown.Country
        txtTelephone.Text = cShown.Telephone
        txtExtension.Text = cShown.Extension
        txtFAX.Text = cShown.FAX
        chkPrintAddress.Checked = cShown.PrintAddress
        ' Only a customer that has an Index can be deleted.
        btnDelete.Enabled = cShown.CustomerIndex <> ""
    End Sub

    Private Sub ReadFields()
        ' Every field is trimmed on the way in; CustomerIndex is not touched here.
        cShown.CompanyName = Trim(txtCompanyName.Text)
        cShown.Industry = Trim(txtIndustry.Text)
        cShown.ContactType = Trim(txtContactType.Text)
        cShown.FirstName = Trim(txtFirstName.Text)
        cShown.LastName = Trim(txtLastName.Text)
        cShown.Title = Trim(txtTitle.Text)
        cShown.Email = Trim(txtEmail.Text)
        cShown.Address0 = Trim(txtAddress0.Text)
        cShown.Address1 = Trim(txtAddress1.Text)
        cShown.City = Trim(txtCity.Text)
        cShown.State = Trim(txtState.Text)
        cShown.PostalCode = Trim(txtPostalCode.Text)
        cShown.Country = Trim(txtCountry.Text)
        cShown.Telephone = Trim(txtTelephone.Text)
        cShown.Extension = Trim(txtExtension.Text)
        cShown.FAX = Trim(txtFAX.Text)
        cShown.PrintAddress = chkPrintAddress.Checked
    End Sub

    ''' <summary>
    ''' Steps to the next customer of the list; at the last one it stays.
    ''' </summary>
    Public Sub nextCustomer()
        ' From -1 (a blank customer, or the start of the list) this shows position 0, the first
        ' customer.
        ShowPosition(iPosition + 1)
    End Sub

    Private Sub ShowPosition(ByVal iNewPosition As Integer)
        ' A position outside the list leaves both iPosition and the shown customer unchanged; with
        ' 3 customers, positions -1 and 3 are ignored, and with none, every position is.
        If iNewPosition < 0 Or iNewPosition >= CustomerIndexes().Count Then Exit Sub
        iPosition = iNewPosition
        ' A fresh object, so no field of the customer shown before carries over.
        cShown = New clsCustomer
        cShown.ReadCustomerInformation(OleDbConNewApps, OleDbDaNewApps, cShown.GetCustomerIndex(OleDbConNewApps, OleDbDaNewApps, iPosition))
        ShowCustomer()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        nextCustomer()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        ' At position 0 the request for -1 is ignored, so the first customer stays shown.
        ShowPosition(iPosition - 1)
    End Sub

    ''' <summary>
    ''' The parameters get no names and are bound in the order given, which must match the order of
    ''' the "?" markers in sSQL. The connection is opened for this one command and closed in
    ''' Finally, even when the command throws.
    ''' </summary>
    Private Sub ExecuteCommand(ByVal sSQL As String, ByVal ParamArray oValues() As Object)
        Dim cmdCustomer As New OleDbCommand(sSQL, OleDbConNewApps)
        For Each oValue As Object In oValues
            cmdCustomer.Parameters.AddWithValue("", oValue)
        Next
        OleDbConNewApps.Open()
        Try
            cmdCustomer.ExecuteNonQuery()
        Finally
            OleDbConNewApps.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the customer shown: a new one gets the next Index, read back as the highest one,
    ''' and an address row with the same Index.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Fields are read first, so the check below sees the trimmed company name.
        ReadFields()
        If cShown.CompanyName = "" Then
            MsgBox("Enter the company name.", MsgBoxStyle.Critical, "Customer")
            Exit Sub
        End If
        Try
            ' A customer with no Index, or whose Index this database does not hold (one loaded
            ' from a file), is inserted as new; any other is updated.
            If cShown.CustomerIndex = "" Or FindPosition(cShown.CustomerIndex) < 0 Then
                ExecuteCommand("INSERT INTO Customer (CompanyName, IndustryCode) VALUES (?, ?)", cShown.CompanyName, cShown.Industry)
                Dim lstIndexes As ArrayList = CustomerIndexes()
                ' The list is sorted by Index, so its last entry is taken as the new row's Index;
                ' with Indexes 3, 7 and 9, a new row numbered 10 is read back as "10".
                cShown.CustomerIndex = CStr(lstIndexes(lstIndexes.Count - 1))
                ' The address row shares the customer's Index, so the address update below has a
                ' row to change.
                ExecuteCommand("INSERT INTO Address ([Index]) VALUES (?)", CInt(cShown.CustomerIndex))
            Else
                ExecuteCommand("UPDATE Customer SET CompanyName = ?, IndustryCode = ? WHERE [Index] = ?", cShown.CompanyName, cShown.Industry, CInt(cShown.CustomerIndex))
            End If
            With cShown
                ' Sixteen values for sixteen markers, in marker order: Title goes eleventh, for
                ' ContactTitle, and the Index goes last, for the WHERE.
                ExecuteCommand("UPDATE Address SET ContactType = ?, ContactFirstName = ?, ContactLastName = ?, EmailAddress = ?, Address = ?, Address1 = ?, City = ?, StateOrProvince = ?, PostalCode = ?, Country = ?, ContactTitle = ?, PhoneNumber = ?, Extension = ?, FaxNumber = ?, PrintFlag = ? WHERE [Index] = ?", _
                               .ContactType, .FirstName, .LastName, .Email, .Address0, .Address1, .City, .State, .PostalCode, .Country, .Title, .Telephone, .Extension, .FAX, .PrintAddress, CInt(.CustomerIndex))
            End With
        Catch err As Exception
            ' After a failure the code still goes on below, and the form shows whatever cShown
            ' holds then.
            MsgBox("Could not update data table." & vbCr & err.Message, MsgBoxStyle.Critical, "Table Update Error")
        End Try
        ' Finds the saved customer's place in the list again; a new customer's Index was just
        ' added to it.
        iPosition = FindPosition(cShown.CustomerIndex)
        ShowCustomer()
    End Sub

    ''' <summary>
    ''' Deletes the customer shown with its address; the applications stored with it, and the
    ''' one the application holds, are left without a customer.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        If cShown.CustomerIndex = "" Then Exit Sub
        If MsgBox("Delete " & cShown.CompanyName & "?", MsgBoxStyle.YesNo, "Delete Customer") <> MsgBoxResult.Yes Then Exit Sub
        ' The address goes first, then the customer. Applications that point to it are then set to
        ' CustomerID 0 with a name of one space.
        ExecuteCommand("DELETE FROM Address WHERE [Index] = ?", CInt(cShown.CustomerIndex))
        ExecuteCommand("DELETE FROM Customer WHERE [Index] = ?", CInt(cShown.CustomerIndex))
        ExecuteCommand("UPDATE Application SET CustomerID = 0, CustomerName = ' ' WHERE CustomerID = ?", CInt(cShown.CustomerIndex))
        ' When the deleted customer is the one the application holds, the application is given a
        ' blank customer.
        If cCustomer.CustomerIndex = cShown.CustomerIndex Then cCustomer = New clsCustomer
        cShown = New clsCustomer
        ShowCustomer()
        ' The list is now one shorter; with 4 customers and the last (position 3) deleted,
        ' position 2 is shown. When none are left, the position becomes -1, ShowPosition ignores
        ' it, and the blank customer stays shown.
        If iPosition >= CustomerIndexes().Count Then iPosition = CustomerIndexes().Count - 1
        ShowPosition(iPosition)
    End Sub

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        ReadFields()
        ' The application takes the customer with the edits typed in, saved or not; selecting does
        ' not write to the database.
        cCustomer = cShown
        bApplicationChangesMade = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Close is also the form's CancelButton, so Escape closes it too.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
