Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' Adds a gas the user defines to fluids.mdb's othergas table, or edits one stored under the
''' same name: its name, viscosity in cP, compressibility z and specific gravity to air, which
''' modCalcIdealGas reads.
''' </summary>
Public Class frmOtherGas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The connection string comes from the application settings, and all three of the adapter's
    ''' commands share this one connection.
    ''' </summary>
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblViscosity As System.Windows.Forms.Label
    Friend WithEvents txtViscosity As System.Windows.Forms.TextBox
    Friend WithEvents lblCompressibility As System.Windows.Forms.Label
    Friend WithEvents txtCompressibility As System.Windows.Forms.TextBox
    Friend WithEvents lblSpecificGravity As System.Windows.Forms.Label
    Friend WithEvents txtSpecificGravity As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents OleDbConFluid As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaOtherGas As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbInsertCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbUpdateCommand1 As System.Data.OleDb.OleDbCommand

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblViscosity = New System.Windows.Forms.Label()
        Me.txtViscosity = New System.Windows.Forms.TextBox()
        Me.lblCompressibility = New System.Windows.Forms.Label()
        Me.txtCompressibility = New System.Windows.Forms.TextBox()
        Me.lblSpecificGravity = New System.Windows.Forms.Label()
        Me.txtSpecificGravity = New System.Windows.Forms.TextBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.OleDbConFluid = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDaOtherGas = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbInsertCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbUpdateCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(8, 16)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(136, 16)
        Me.lblName.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(152, 16)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(136, 20)
        Me.txtName.TabIndex = 0
        '
        'lblViscosity
        '
        Me.lblViscosity.Location = New System.Drawing.Point(8, 48)
        Me.lblViscosity.Name = "lblViscosity"
        Me.lblViscosity.Size = New System.Drawing.Size(136, 16)
        Me.lblViscosity.Text = "Viscosity (cP)"
        '
        'txtViscosity
        '
        Me.txtViscosity.Location = New System.Drawing.Point(152, 48)
        Me.txtViscosity.Name = "txtViscosity"
        Me.txtViscosity.Size = New System.Drawing.Size(136, 20)
        Me.txtViscosity.TabIndex = 1
        '
        'lblCompressibility
        '
        Me.lblCompressibility.Location = New System.Drawing.Point(8, 80)
        Me.lblCompressibility.Name = "lblCompressibility"
        Me.lblCompressibility.Size = New System.Drawing.Size(136, 16)
        Me.lblCompressibility.Text = "Compressibility (z)"
        '
        'txtCompressibility
        '
        Me.txtCompressibility.Location = New System.Drawing.Point(152, 80)
        Me.txtCompressibility.Name = "txtCompressibility"
        Me.txtCompressibility.Size = New System.Drawing.Size(136, 20)
        Me.txtCompressibility.TabIndex = 2
        '
        'lblSpecificGravity
        '
        Me.lblSpecificGravity.Location = New System.Drawing.Point(8, 112)
        Me.lblSpecificGravity.Name = "lblSpecificGravity"
        Me.lblSpecificGravity.Size = New System.Drawing.Size(136, 16)
        Me.lblSpecificGravity.Text = "Specific Gravity (air = 1)"
        '
        'txtSpecificGravity
        '
        Me.txtSpecificGravity.Location = New System.Drawing.Point(152, 112)
        Me.txtSpecificGravity.Name = "txtSpecificGravity"
        Me.txtSpecificGravity.Size = New System.Drawing.Size(136, 20)
        Me.txtSpecificGravity.TabIndex = 3
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(120, 152)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 24)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(208, 152)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        '
        'OleDbConFluid
        '
        Me.OleDbConFluid.ConnectionString = Global.VortexSizer.MySettings.Default.fluidsConnectionString
        '
        'OleDbDaOtherGas
        '
        Me.OleDbDaOtherGas.InsertCommand = Me.OleDbInsertCommand1
        Me.OleDbDaOtherGas.SelectCommand = Me.OleDbSelectCommand1
        Me.OleDbDaOtherGas.UpdateCommand = Me.OleDbUpdateCommand1
        '
        'OleDbSelectCommand1
        '
        Me.OleDbSelectCommand1.CommandText = "SELECT [Index], AppIndex, Name, Viscosity, ViscosityUnit, Z, Gs FROM othergas"
        Me.OleDbSelectCommand1.Connection = Me.OleDbConFluid
        '
        'OleDbInsertCommand1
        '
        Me.OleDbInsertCommand1.CommandText = "INSERT INTO othergas(AppIndex, Name, Viscosity, ViscosityUnit, Z, Gs) VALUES (?, ?, ?, ?, ?, ?)"
        Me.OleDbInsertCommand1.Connection = Me.OleDbConFluid
        Me.OleDbInsertCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("AppIndex", System.Data.OleDb.OleDbType.[Integer], 0, "AppIndex"), New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"), New System.Data.OleDb.OleDbParameter("Viscosity", System.Data.OleDb.OleDbType.[Double], 0, "Viscosity"), New System.Data.OleDb.OleDbParameter("ViscosityUnit", System.Data.OleDb.OleDbType.VarWChar, 50, "ViscosityUnit"), New System.Data.OleDb.OleDbParameter("Z", System.Data.OleDb.OleDbType.[Double], 0, "Z"), New System.Data.OleDb.OleDbParameter("Gs", System.Data.OleDb.OleDbType.[Double], 0, "Gs")})
        '
        'OleDbUpdateCommand1
        '
        Me.OleDbUpdateCommand1.CommandText = "UPDATE othergas SET Name = ?, Viscosity = ?, ViscosityUnit = ?, Z = ?, Gs = ? WHERE [Index] = ?"
        Me.OleDbUpdateCommand1.Connection = Me.OleDbConFluid
        Me.OleDbUpdateCommand1.Parameters.AddRange(New System.Data.OleDb.OleDbParameter() {New System.Data.OleDb.OleDbParameter("Name", System.Data.OleDb.OleDbType.VarWChar, 50, "Name"), New System.Data.OleDb.OleDbParameter("Viscosity", System.Data.OleDb.OleDbType.[Double], 0, "Viscosity"), New System.Data.OleDb.OleDbParameter("ViscosityUnit", System.Data.OleDb.OleDbType.VarWChar, 50, "ViscosityUnit"), New System.Data.OleDb.OleDbParameter("Z", System.Data.OleDb.OleDbType.[Double], 0, "Z"), New System.Data.OleDb.OleDbParameter("Gs", System.Data.OleDb.OleDbType.[Double], 0, "Gs"), New System.Data.OleDb.OleDbParameter("Index", System.Data.OleDb.OleDbType.[Integer], 0, "Index")})
        '
        'frmOtherGas
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(304, 192)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblViscosity)
        Me.Controls.Add(Me.txtViscosity)
        Me.Controls.Add(Me.lblCompressibility)
        Me.Controls.Add(Me.txtCompressibility)
        Me.Controls.Add(Me.lblSpecificGravity)
        Me.Controls.Add(Me.txtSpecificGravity)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOtherGas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Other Gas"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' Reads othergas into dsDataSet and returns the rows stored under the name in txtName.
    ''' </summary>
    Private Function FindStoredGas(ByVal dsDataSet As DataSet) As DataRow()
        ' Fill opens and closes the connection itself when it is closed, and puts the rows into
        ' Tables(0) of the set passed in.
        OleDbDaOtherGas.Fill(dsDataSet)
        ' Spaces are trimmed and single quotes doubled for the filter, so a typed " Mix'A "
        ' becomes Name = 'Mix''A'. The set's default case-insensitive comparison lets "argon"
        ' match a stored "Argon".
        Return dsDataSet.Tables(0).Select("Name = '" & Replace(Trim(txtName.Text), "'", "''") & "'")
    End Function

    ''' <summary>
    ''' A name already stored shows that gas's stored values, for OK to change.
    ''' </summary>
    Private Sub txtName_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.Leave
        Dim dsDataSet As New DataSet
        Dim drStored() As DataRow = FindStoredGas(dsDataSet)
        ' Only the first match is used. With no match, the boxes keep what the user typed.
        If drStored.Length > 0 Then
            ' A null field shows as an empty box, because DBNull.ToString gives an empty string.
            txtViscosity.Text = drStored(0).Item("Viscosity").ToString
            txtCompressibility.Text = drStored(0).Item("Z").ToString
            txtSpecificGravity.Text = drStored(0).Item("Gs").ToString
        End If
        dsDataSet.Dispose()
    End Sub

    ''' <summary>
    ''' Saves the gas, as a new row or over the one stored under its name, then reports OK and
    ''' closes. A missing name, a value that is not a number or a compressibility of zero is
    ''' refused and the dialog stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim dsDataSet As New DataSet

        If Trim(txtName.Text) = "" Then
            MsgBox("Enter a name for the gas.", MsgBoxStyle.Critical, "Other Gas")
            Exit Sub
        End If
        If Not IsNumeric(txtViscosity.Text) Or Not IsNumeric(txtCompressibility.Text) Or Not IsNumeric(txtSpecificGravity.Text) Then
            MsgBox("Viscosity, compressibility and specific gravity must be numbers.", MsgBoxStyle.Critical, "Other Gas")
            Exit Sub
        End If
        ' IsNumeric has passed above, so CDbl cannot fail here. Both "0.0" and "0e5" give 0 and
        ' are refused.
        If CDbl(txtCompressibility.Text) = 0 Then
            MsgBox("The compressibility cannot be zero.", MsgBoxStyle.Critical, "Other Gas")
            Exit Sub
        End If

        ' The table is read again instead of reusing what Leave found, so the row chosen matches
        ' the database at save time.
        Dim drStored() As DataRow = FindStoredGas(dsDataSet)
        Dim drTempRow As DataRow
        ' Editing a found row marks it Modified, so Update sends the UPDATE keyed on its [Index].
        ' A new row is marked Added and goes out through the INSERT.
        If drStored.Length > 0 Then
            drTempRow = drStored(0)
        Else
            drTempRow = dsDataSet.Tables(0).NewRow
            ' The UPDATE command never sets AppIndex, so an edited row keeps its stored value.
            drTempRow.Item("AppIndex") = 0
        End If
        drTempRow.Item("Name") = Trim(txtName.Text)
        drTempRow.Item("Viscosity") = CDbl(txtViscosity.Text)
        ' The form takes viscosity only in cP, so the unit is fixed here rather than read from a
        ' control.
        drTempRow.Item("ViscosityUnit") = "cP"
        drTempRow.Item("Z") = CDbl(txtCompressibility.Text)
        drTempRow.Item("Gs") = CDbl(txtSpecificGravity.Text)
        If drStored.Length = 0 Then dsDataSet.Tables(0).Rows.Add(drTempRow)
        ' OleDb binds the ? markers by position, so each command's parameter list must keep the
        ' same order as the columns in its SQL.
        OleDbDaOtherGas.Update(dsDataSet)
        dsDataSet.Dispose()

        txtName.Text = Trim(txtName.Text)
        btnOK.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
