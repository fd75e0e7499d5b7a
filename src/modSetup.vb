''' <summary>
''' Start-up of the program: the user's defaults from defaults.mdb, the unit tables that the
''' conversions look up, and an empty application and customer.
''' </summary>
Module modSetup

    Public Sub LoadStartupData(ByRef oledbConDefaults As OleDb.OleDbConnection, ByRef oledbDaDefaults As OleDb.OleDbDataAdapter, _
                               ByRef oledbConUnits As OleDb.OleDbConnection, ByRef oledbDaUnits As OleDb.OleDbDataAdapter)
        Dim dsDefaults As New DataSet

        ' The defaults table holds one row whose columns carry the names of the clsDefaults
        ' properties.
        cDefaults = New clsDefaults
        GetAllDatabaseTableInfo(oledbConDefaults, oledbDaDefaults, dsDefaults, "defaults")
        With dsDefaults.Tables("defaults")
            For Each dcColumn As DataColumn In .Columns
                If dcColumn.ColumnName <> "Index" Then
                    CallByName(cDefaults, dcColumn.ColumnName, CallType.Let, .Rows(0).Item(dcColumn))
                End If
            Next
        End With
        dsDefaults.Dispose()

        LoadUnitTables(oledbConUnits, oledbDaUnits)

        cApplication = New clsApplicationInfo
        cCustomer = New clsCustomer
    End Sub
    ''' <summary>
    ''' Reads the unit tables into modGlobals.dsgDataSetUnits under the names the conversions use.
    ''' </summary>
    Public Sub LoadUnitTables(ByRef oledbConUnits As OleDb.OleDbConnection, ByRef oledbDaUnits As OleDb.OleDbDataAdapter)
        Dim dsUnits As New DataSet
        For Each sTable As String In New String() {"Density", "Viscosity", "Length", "TimeBase", "Temperature", "Pressure", "Flow", "mass"}
            GetAllDatabaseTableInfo(oledbConUnits, oledbDaUnits, dsUnits, sTable)
        Next
        dsgDataSetUnits = dsUnits
    End Sub
End Module
