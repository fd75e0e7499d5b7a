Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' The list dialog for stored applications, customers and user fluids. The caller binds
''' DataGrid1 to one of the dataset tables; the dialog fills that table when it loads. With
''' btnOpen captioned "Delete" it deletes the chosen row and stays open; otherwise btnOpen reports
''' OK for the chosen row.
''' </summary>
Public Class frmDataBaseOpen
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGrid
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents OleDbConNewApps As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaNewApps As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand1 As System.Data.OleDb.OleDbCommand
    Friend WithEvents OleDbConFluid As System.Data.OleDb.OleDbConnection
    Friend WithEvents OleDbDaFluid As System.Data.OleDb.OleDbDataAdapter
    Friend WithEvents OleDbSelectCommand2 As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' The five data sets are created empty here. FillBoundTable fills whichever one owns the table
    ''' the caller bound to DataGrid1.
    ''' </summary>
    Friend dsAppOpenOnly As newappsDataSet
    Friend dsApplicationReview As newappsDataSet
    Friend dsDataSetCustomer As newappsDataSet
    Friend dsOtherGas As newappsDataSet
    Friend dsOtherLiquid As newappsDataSet

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.DataGrid1 = New System.Windows.Forms.DataGrid()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.OleDbConNewApps = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDaNewApps = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand1 = New System.Data.OleDb.OleDbCommand()
        Me.OleDbConFluid = New System.Data.OleDb.OleDbConnection()
        Me.OleDbDaFluid = New System.Data.OleDb.OleDbDataAdapter()
        Me.OleDbSelectCommand2 = New System.Data.OleDb.OleDbCommand()
        Me.dsAppOpenOnly = New newappsDataSet()
        Me.dsApplicationReview = New newappsDataSet()
        Me.dsDataSetCustomer = New newappsDataSet()
        Me.dsOtherGas = New newappsDataSet()
        Me.dsOtherLiquid = New newappsDataSet()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowSorting = False
        Me.DataGrid1.DataMember = ""
        Me.DataGrid1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.DataGrid1.Location = New System.Drawing.Point(8, 8)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.Size = New System.Drawing.Size(576, 296)
        Me.DataGrid1.TabIndex = 0
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(416, 312)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(80, 24)
        Me.btnOpen.TabIndex = 1
        Me.btnOpen.Text = "Open"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(504, 312)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 24)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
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
        'OleDbConFluid
        '
        Me.OleDbConFluid.ConnectionString = Global.VortexSizer.MySettings.Default.fluidsConnectionString
        '
        'OleDbDaFluid
        '
        Me.OleDbDaFluid.SelectCommand = Me.OleDbSelectCommand2
        Me.OleDbSelectCommand2.Connection = Me.OleDbConFluid
        '
        'frmDataBaseOpen
        '
        Me.AcceptButton = Me.btnOpen
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(592, 344)
        Me.Controls.Add(Me.DataGrid1)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnCancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDataBaseOpen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Open From Database"
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
    End Sub

    ''' <summary>
    ''' Fills the bound table in Index order, the order the callers' readers count rows in.
    ''' </summary>
    Private Sub FillBoundTable()
        ' The caller must set DataSource to a DataTable before Load. If the source is Nothing, the
        ' TableName read below throws.
        Dim dtBound As DataTable = CType(DataGrid1.DataSource, DataTable)
        ' Unbound while it is filled, so the grid lets the user move off the first row.
        DataGrid1.DataSource = Nothing
        ' The fluid tables are read over the fluids connection from their lowercase source tables,
        ' then filled into tables named OtherGas and OtherLiquid. Any other table, for example
        ' Application, is read from the newapps connection under its own name.
        Select Case dtBound.TableName
            Case "OtherGas"
                GetSpecifiedTableData(OleDbConFluid, OleDbDaFluid, "othergas", "ORDER BY [Index]", "OtherGas", dtBound.DataSet)
            Case "OtherLiquid"
                GetSpecifiedTableData(OleDbConFluid, OleDbDaFluid, "otherLiquid", "ORDER BY [Index]", "OtherLiquid", dtBound.DataSet)
            Case Else
                GetSpecifiedTableData(OleDbConNewApps, OleDbDaNewApps, dtBound.TableName, "ORDER BY [Index]", dtBound.TableName, dtBound.DataSet)
        End Select
        ' Bound again without the new-row line, so the grid counts the rows just read and draws an empty list.
        dtBound.DefaultView.AllowNew = False
        DataGrid1.DataSource = dtBound
    End Sub

    Private Sub frmDataBaseOpen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillBoundTable()
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Dim dtBound As DataTable = CType(DataGrid1.DataSource, DataTable)
        ' CurrentRowIndex is -1 when there is no current row. Because AllowNew is off there is no
        ' new-row line to select. With 3 rows, indexes 0 to 2 pass and 3 exits.
        If DataGrid1.CurrentRowIndex < 0 Or DataGrid1.CurrentRowIndex >= dtBound.Rows.Count Then Exit Sub

        If btnOpen.Text = "Delete" Then
            ' The grid position is used directly as the row position in the table. Refilling then
            ' drops the deleted row while the dialog stays open.
            DeleteRow(dtBound.TableName, CInt(dtBound.Rows(DataGrid1.CurrentRowIndex).Item("Index")))
            FillBoundTable()
        Else
            btnOpen.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Deletes a user fluid, or an application with every row stored for it.
    ''' </summary>
    Private Sub DeleteRow(ByVal sTable As String, ByVal iIndex As Integer)
        Dim sStatements() As String
        ' The newapps connection is the default. Only the two fluid cases switch to the fluids
        ' connection.
        Dim cConnection As OleDbConnection = OleDbConNewApps

        Select Case sTable
            Case "Application"
                ' Accessories goes first because its subquery finds meters through SpecMeters rows
                ' that must still exist. The Application row goes last, after everything that
                ' refers to it by AppIndex.
                sStatements = New String() {"DELETE FROM Accessories WHERE MeterIndex IN (SELECT [Index] FROM SpecMeters WHERE AppIndex = ?)", _
                                            "DELETE FROM SpecMeters WHERE AppIndex = ?", "DELETE FROM Pipe WHERE AppIndex = ?", _
                                            "DELETE FROM ProcessParams WHERE AppIndex = ?", "DELETE FROM OtherGas WHERE AppIndex = ?", _
                                            "DELETE FROM OtherLiquid WHERE AppIndex = ?", "DELETE FROM LiquifiedGas WHERE AppIndex = ?", _
                                            "DELETE FROM Application WHERE [Index] = ?"}
            Case "OtherGas"
                sStatements = New String() {"DELETE FROM othergas WHERE [Index] = ?"}
                cConnection = OleDbConFluid
            Case "OtherLiquid"
                sStatements = New String() {"DELETE FROM otherLiquid WHERE [Index] = ?"}
                cConnection = OleDbConFluid
            ' Any other table, such as the customer list, deletes nothing, yet the caller still
            ' refills it.
            Case Else
                Exit Sub
        End Select

        ' Open is outside the Try, so a failure to open reaches the caller as an exception and no
        ' statement runs.
        cConnection.Open()
        Try
            For Each sStatement As String In sStatements
                Dim cmdDelete As New OleDbCommand(sStatement, cConnection)
                ' OleDb placeholders are matched by position, not by name. Each statement has
                ' exactly one placeholder, so each gets one parameter.
                cmdDelete.Parameters.AddWithValue("Index", iIndex)
                cmdDelete.ExecuteNonQuery()
            Next
        Catch err As Exception
            ' A failing statement stops the remaining ones. The statements run without a
            ' transaction, so earlier deletes stay done, and the connection is still closed below.
            MsgBox("Could not delete from the database." & vbCr & err.Message, MsgBoxStyle.Critical, "Delete Error")
        End Try
        cConnection.Close()
    End Sub
End Class
