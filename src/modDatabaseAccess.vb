''' <summary>
''' Saves the current application held in cApplication into database tables through caller-supplied
''' OleDb connections and adapters: the application row, its pipe, the process conditions, fluid
''' properties, the specified meters and their accessories. It also reads whole or filtered tables
''' and the stored specified meters back. UpdateApplicationTable inserts the application row and
''' reads its new Index back into cApplication.ApplicationIndex, and the later saves stamp that
''' value as appIndex, so it has to run before them. SaveSpecifiedMeters writes each meter's new
''' Index into MeterIndex, and SaveSpecifiedAccessories writes that value as meterindex, so meters
''' must be saved before their accessories. Each save fills a DataSet from the adapter's current
''' select command to get the table layout, adds a row, and calls Update. Failures are shown in a
''' message box and are not raised to the caller.
''' </summary>
Module modDatabaseAccess

    '*****************************************************************************
    'This subroutine searches the specified database and table for the specified
    'data.  It returns the data in a dataset.
    '*****************************************************************************

    Public Sub GetAllDatabaseTableInfo(ByRef oledbConnection As OleDb.OleDbConnection, _
                                        ByRef oledbDataAdapter As OleDb.OleDbDataAdapter, _
                                        ByRef dsDataSet As DataSet, _
                                        ByVal sTableName As String)
        Try
            ' The adapter's select text is overwritten here, so any later Fill on the same adapter
            ' runs this query until the text is set again.
            oledbDataAdapter.SelectCommand.CommandText = "SELECT * FROM " & sTableName
            ' An open connection is closed and reopened rather than reused, so every routine
            ' starts from a freshly opened connection. The same pattern is repeated in each
            ' routine below.
            If oledbConnection.State = ConnectionState.Closed Then
                oledbConnection.Open()
            Else
                oledbConnection.Close()
                oledbConnection.Open()
            End If
            ' The rows land in a DataTable named after sTableName. If dsDataSet already holds a
            ' table of that name, Fill adds to its rows, because unlike GetSpecifiedTableData this
            ' routine does not clear it first.
            oledbDataAdapter.Fill(dsDataSet, sTableName)
        Catch err As Exception
            ' An error from opening or filling is only displayed, so the caller carries on with
            ' whatever dsDataSet holds, which may be nothing for this table.
            MsgBox("Error opening database " & sTableName & vbCr & err.Message, MsgBoxStyle.Critical, sTableName & "Data Table Error ")
        End Try
        ' This sits outside the Try, so the connection is closed after both a successful fill and
        ' a caught error.
        oledbConnection.Close()
    End Sub

    ''' <summary>
    ''' Builds "SELECT * FROM " plus sTableName plus a space plus sConstraint, then loads the result
    ''' into the DataTable named sDataTableName. For example, "pipe" and "WHERE appindex = 5" give
    ''' "SELECT * FROM pipe WHERE appindex = 5". There is no Try here, so open and fill errors reach
    ''' the caller.
    ''' </summary>
    Public Sub GetSpecifiedTableData(ByRef oledbConnection As OleDb.OleDbConnection, _
                                     ByRef oledbDataAdapter As OleDb.OleDbDataAdapter, _
                                     ByVal sTableName As String, _
                                     ByVal sConstraint As String, _
                                     ByVal sDataTableName As String, _
                                     ByRef dsDataSet As DataSet)

        With oledbDataAdapter.SelectCommand
            .CommandText = "SELECT * FROM " & sTableName
            .CommandText = .CommandText & " " & sConstraint
        End With
        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        ' Clearing the old rows first makes the table hold only this query's result, instead of
        ' adding to rows from an earlier call with another constraint.
        If Not dsDataSet.Tables(sDataTableName) Is Nothing Then
            dsDataSet.Tables(sDataTableName).Clear()
        End If
        oledbDataAdapter.Fill(dsDataSet, sDataTableName)
        Dim iRowCount As Integer = dsDataSet.Tables(sDataTableName).Rows.Count
        oledbConnection.Close()
    End Sub

    '*****************************************************************************
    'This subroutine updates the application table in the database
    '*****************************************************************************
    Public Sub UpdateApplicationTable(ByRef oledbConnection As OleDb.OleDbConnection, _
                                        ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)

        ' This DataSet exists only inside this call. It is used to get the table layout for the
        ' new row and then to read back the Index the database assigned.
        Dim dsDataSet As New DataSet
        Dim dvDataView As New DataView

        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        ' With no table name given, Fill names the table "Table", which is why the code addresses
        ' it as Tables(0). The adapter's select command decides which table this is.
        oledbDataAdapter.Fill(dsDataSet)
        '
        'Fill the temp row in the application table
        '
        Dim drTempRow As DataRow = dsDataSet.Tables(0).NewRow

        drTempRow.Item("title") = cApplication.ApplicationName.ToString
        ' Converting today's short date string back through CDate stores today's date with a
        ' midnight time part.
        drTempRow.Item("creationdate") = CDate(Date.Today.ToShortDateString.ToString)
        drTempRow.Item("fluidtype") = cApplication.ApplicationFluidType.ToString
        drTempRow.Item("fluid") = cApplication.ApplicationFluid
        drTempRow.Item("pipetype") = cApplication.cPipeData.ApplicationPipeType.ToString
        ' An empty CustomerIndex means no customer is linked. The row then stores "0" as the id
        ' and a single space as the name, so neither column is left empty.
        If cCustomer.CustomerIndex = "" Then
            drTempRow.Item("CustomerId") = CStr(0)
            drTempRow.Item("customername") = " "
        Else
            drTempRow.Item("CustomerId") = cCustomer.CustomerIndex.ToString
            drTempRow.Item("customername") = cCustomer.CompanyName.ToString
        End If

        '
        'Add a row and update the database
        '
        Try
            ' The Add is inside the Try, so an error from either adding the row or writing it to
            ' the database is shown in a message box rather than ending the routine.
            dsDataSet.Tables(0).Rows.Add(drTempRow)
            ' Update sends the added row to the database through the adapter's insert command. Any
            ' Index value is assigned by the database, not by this code.
            oledbDataAdapter.Update(dsDataSet)
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.ToString, MsgBoxStyle.Critical, "Table Update Error")
        End Try

        ' The cached rows are cleared so that the refill below holds only what the database now
        ' contains, including the row just inserted.
        dsDataSet.Tables(0).Clear()
        oledbConnection.Close()
        ' The connection was closed just before this call, and Fill opens and closes a closed
        ' connection by itself.
        oledbDataAdapter.Fill(dsDataSet)
        ' Fill the Application Index
        dvDataView.Table = dsDataSet.Tables(0)
        ' Sorting by Index ascending puts the highest Index last. The code takes that row as the
        ' one just inserted.
        dvDataView.Sort = "Index ASC"
        Dim iTotal As Integer = dsDataSet.Tables(0).Rows.Count
        iTotal = iTotal - 1
        ' For example, stored Index values 3, 7 and 12 give a count of 3, so iTotal is 2 and
        ' ApplicationIndex becomes 12. If the table came back empty, iTotal would be -1 and this
        ' lookup would throw.
        cApplication.ApplicationIndex = dvDataView.Item(iTotal).Item("Index")

        dsDataSet.Dispose()
        dvDataView.Dispose()
        oledbConnection.Close()
    End Sub

    '*****************************************************************************
    'This subroutine updates the Pipe Table in the database
    '*****************************************************************************
    Public Sub UpdatePipeTable(ByRef oledbConnection As OleDb.OleDbConnection, _
                                        ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)

        ' This is used as in UpdateApplicationTable: the fill only provides a row of the right
        ' layout, and the insert goes out through Update.
        Dim dsDataSet As New DataSet

        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        oledbDataAdapter.Fill(dsDataSet)
        '
        'Fill the temp row in the pipe table
        '
        Dim drTempRow As DataRow = dsDataSet.Tables(0).NewRow
        drTempRow.Item("pipetype") = cApplication.cPipeData.ApplicationPipeType.ToString
        ' Only the three pipe types listed fill the type-specific columns. Each case puts 0 or "0"
        ' into the columns its type does not use. Any other pipe type leaves those columns at the
        ' new row's defaults, and only pipetype and appIndex are set.
        Select Case cApplication.cPipeData.ApplicationPipeType.ToString
            Case "ANSI Pipe"
                drTempRow.Item("nominalod") = cApplication.cPipeData.ApplicationPipeOD.ToString
                drTempRow.Item("schedule") = cApplication.cPipeData.ApplicationPipeSchedule.ToString
                ' The inside diameter is turned into text and then parsed with CDbl, so the
                ' conversion follows the current culture's number format.
                drTempRow.Item("InsideDia") = CDbl(cApplication.cPipeData.PipeInsideDiameter.ToString)
                drTempRow.Item("units") = cApplication.cPipeData.ApplicationPipeUnits.ToString
                drTempRow.Item("DNNumber") = 0
                drTempRow.Item("wall") = 0.0
            Case "DIN Pipe"
                ' A DIN pipe is described by its DN number and inside diameter. Its nominal OD,
                ' schedule and wall columns get zero values.
                drTempRow.Item("DNNumber") = CInt(cApplication.cPipeData.DIN_Number.ToString)
                drTempRow.Item("InsideDia") = CDbl(cApplication.cPipeData.PipeInsideDiameter.ToString)
                drTempRow.Item("units") = cApplication.cPipeData.ApplicationPipeUnits.ToString
                drTempRow.Item("nominalod") = CStr(0)
                drTempRow.Item("schedule") = CStr(0)
                drTempRow.Item("wall") = 0.0
            Case "Other"
                ' The "Other" case stores the outside diameter as text, while the wall thickness
                ' is stored as a Double.
                drTempRow.Item("nominalod") = cApplication.cPipeData.AppOtherOutsideDia.ToString
                drTempRow.Item("wall") = CDbl(cApplication.cPipeData.AppOtherWallThick.ToString)
                drTempRow.Item("InsideDia") = CDbl(cApplication.cPipeData.PipeInsideDiameter.ToString)
                drTempRow.Item("units") = cApplication.cPipeData.ApplicationPipeUnits.ToString
                drTempRow.Item("DNNumber") = 0
                drTempRow.Item("schedule") = CStr(0)
        End Select
        ' appIndex ties this pipe row to the application row whose Index UpdateApplicationTable
        ' stored in ApplicationIndex.
        drTempRow.Item("appIndex") = CLng(cApplication.ApplicationIndex)
        '
        'Add a row and update the database
        '
        Try
            dsDataSet.Tables(0).Rows.Add(drTempRow)
            oledbDataAdapter.Update(dsDataSet)
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.ToString, MsgBoxStyle.Critical, "Table Update Error")
        End Try

        dsDataSet.Dispose()
        oledbConnection.Close()
    End Sub

    '*****************************************************************************
    'This subroutine updates the Process Parameters Table in the database
    '*****************************************************************************
    Public Sub UpdateProcessParametersFlowRate(ByRef oledbConnection As OleDb.OleDbConnection, _
                                        ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)

        ' The flow-rate, temperature and pressure routines share this pattern. Each writes one row
        ' holding minimum, nominal and maximum values from the three condition objects.
        Dim dsDataSet As New DataSet

        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        oledbDataAdapter.Fill(dsDataSet)
        '
        'Fill the temp row in the process parameters table
        '
        Dim drTempRow As DataRow = dsDataSet.Tables(0).NewRow
        ' AppIndex links the row to the saved application, so UpdateApplicationTable must have set
        ' ApplicationIndex before this runs.
        drTempRow.Item("AppIndex") = CLng(cApplication.ApplicationIndex)
        drTempRow.Item("minimum") = CDbl(cApplication.cProcessCondMin.FlowRateValue)
        drTempRow.Item("nominal") = CDbl(cApplication.cProcessCondNom.FlowRateValue)
        drTempRow.Item("maximum") = CDbl(cApplication.cProcessCondMax.FlowRateValue)
        ' The units are read only from the maximum condition object, so all three values in the
        ' row are stored under the maximum condition's units.
        drTempRow.Item("unit0") = cApplication.cProcessCondMax.FlowRateUnit.ToString
        ' unit1 holds the flow-rate time part, kept in its own column next to the volume or mass
        ' unit in unit0.
        drTempRow.Item("unit1") = cApplication.cProcessCondMax.FlowRateTime.ToString
        '
        'Add a row and update the database
        '
        Try
            dsDataSet.Tables(0).Rows.Add(drTempRow)
            oledbDataAdapter.Update(dsDataSet)
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.ToString, MsgBoxStyle.Critical, "Table Update Error")
        End Try


        dsDataSet.Dispose()
        oledbConnection.Close()
    End Sub

    '*****************************************************************************
    'This subroutine updates the Process Parameters table in the database
    ' *****************************************************************************
    Public Sub UpdateProcessParametersTemperature(ByRef oledbConnection As OleDb.OleDbConnection, _
                                            ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)
        ' Writes one process-parameters row for temperature. Only unit0 is set here, so unit1
        ' keeps the new row's default value.
        Dim dsDataSet As New DataSet

        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        oledbDataAdapter.Fill(dsDataSet)
        '
        'Fill the temp row in the process parameters table
        '
        Dim drTempRow As DataRow = dsDataSet.Tables(0).NewRow
        drTempRow.Item("AppIndex") = CLng(cApplication.ApplicationIndex)
        drTempRow.Item("minimum") = CDbl(cApplication.cProcessCondMin.TemperatureValue)
        drTempRow.Item("nominal") = CDbl(cApplication.cProcessCondNom.TemperatureValue)
        drTempRow.Item("maximum") = CDbl(cApplication.cProcessCondMax.TemperatureValue)
        ' As with flow rate, the unit comes from the maximum condition object and applies to all
        ' three values.
        drTempRow.Item("unit0") = cApplication.cProcessCondMax.TemperatureUnit.ToString
        '
        'Add a row and update the database
        '
        Try
            dsDataSet.Tables(0).Rows.Add(drTempRow)
            oledbDataAdapter.Update(dsDataSet)
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.ToString, MsgBoxStyle.Critical, "Table Update Error")
        End Try

        dsDataSet.Dispose()
        oledbConnection.Close()
    End Sub
    ''' <summary>
    ''' Writes one process-parameters row for pressure in the same shape as the flow-rate row. unit1
    ''' holds the maximum condition's gauge-or-absolute setting.
    ''' </summary>
    Public Sub UpdateProcessParametersPressure(ByRef oledbConnection As OleDb.OleDbConnection, _
                                          ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)
        Dim dsDataSet As New DataSet

        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        oledbDataAdapter.Fill(dsDataSet)
        '
        'Fill the temp row in the process parameters table
        '
        Dim drTempRow As DataRow = dsDataSet.Tables(0).NewRow
        drTempRow.Item("AppIndex") = CLng(cApplication.ApplicationIndex)
        drTempRow.Item("minimum") = CDbl(cApplication.cProcessCondMin.PressureValue)
        drTempRow.Item("nominal") = CDbl(cApplication.cProcessCondNom.PressureValue)
        drTempRow.Item("maximum") = CDbl(cApplication.cProcessCondMax.PressureValue)
        drTempRow.Item("unit0") = cApplication.cProcessCondMax.PressureUnit.ToString
        ' This pairs unit0 with the gauge-or-absolute setting, so a reader can tell how the three
        ' stored pressures are referenced.
        drTempRow.Item("unit1") = cApplication.cProcessCondMax.PressureGuageAbsolute.ToString
        '
        'Add a row and update the database
        '
        Try
            dsDataSet.Tables(0).Rows.Add(drTempRow)
            oledbDataAdapter.Update(dsDataSet)
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.ToString, MsgBoxStyle.Critical, "Table Update Error")
        End Try

        dsDataSet.Dispose()
        oledbConnection.Close()
    End Sub

    '*****************************************************************************
    'This subroutine updates the Other gas table in the database
    '*****************************************************************************
    Public Sub UpdateOtherGasParameters(ByRef oledbConnection As OleDb.OleDbConnection, _
                ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)

        ' Writes one row of fluid properties for the current application. The fluid name comes
        ' from ApplicationFluid.
        Dim dsDataSet As New DataSet
        Dim dvDataView As New DataView

        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        oledbDataAdapter.Fill(dsDataSet)
        '
        'Fill the temp row in the other gas table
        '
        Dim drTempRow As DataRow = dsDataSet.Tables(0).NewRow
        drTempRow.Item("appIndex") = CLng(cApplication.ApplicationIndex)
        drTempRow.Item("name") = cApplication.ApplicationFluid.ToString
        ' The viscosity, its unit, the compressibility (z) and the specific gravity (gs) come from
        ' the helper functions named here, called with no arguments.
        drTempRow.Item("viscosity") = GetOtherGasViscosity
        drTempRow.Item("viscosityunit") = GetOtherGasViscosityUnit
        drTempRow.Item("z") = GetOtherGasCompressibility
        drTempRow.Item("gs") = GetOtherGasSpecificGravity
        '
        'Add a row and update the database
        '
        Try
            dsDataSet.Tables(0).Rows.Add(drTempRow)
            oledbDataAdapter.Update(dsDataSet)
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.ToString, MsgBoxStyle.Critical, "Table Update Error")
        End Try

        dsDataSet.Dispose()
        ' The DataView is only created and disposed here, and no sorting or lookup is done with it
        ' in this routine.
        dvDataView.Dispose()
        oledbConnection.Close()
    End Sub

    '*****************************************************************************
    'This subroutine updates the Liquified table in the database
    '*****************************************************************************
    Public Sub UpdateLiquifiedGasParameters(ByRef oledbConnection As OleDb.OleDbConnection, _
                ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)

        ' Writes one row of fluid properties for the current application. It has the same shape as
        ' the other-gas routine, but stores density and viscosity, each with its unit.
        Dim dsDataSet As New DataSet
        Dim dvDataView As New DataView

        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        oledbDataAdapter.Fill(dsDataSet)
        '
        'Fill the temp row in the liquified gas table
        '
        Dim drTempRow As DataRow = dsDataSet.Tables(0).NewRow
        drTempRow.Item("appIndex") = CLng(cApplication.ApplicationIndex)
        drTempRow.Item("name") = cApplication.ApplicationFluid.ToString
        ' The density and viscosity values and units come from the helper functions named here.
        ' This routine only copies what they return into the row.
        drTempRow.Item("density") = GetLiquifiedGasDensityValue
        drTempRow.Item("densityunit") = GetLiquifiedGasDensityUnit
        drTempRow.Item("viscosity") = GetLiquifiedGasViscosityValue
        drTempRow.Item("viscosityunit") = GetLiquifiedGasViscosityUnit
        '
        'Add a row and update the database
        '
        Try
            dsDataSet.Tables(0).Rows.Add(drTempRow)
            oledbDataAdapter.Update(dsDataSet)
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.ToString, MsgBoxStyle.Critical, "Table Update Error")
        End Try

        dsDataSet.Dispose()
        dvDataView.Dispose()
        oledbConnection.Close()
    End Sub

    '*****************************************************************************
    'This subroutine updates the Other Liquid table in the database
    '*****************************************************************************
    Public Sub UpdateOtherLiquidParameters(ByRef oledbConnection As OleDb.OleDbConnection, _
                ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)

        ' Writes one row of fluid properties for the current application. It has the same shape as
        ' the liquified-gas routine, but takes its values from the other-liquid helper functions.
        Dim dsDataSet As New DataSet
        Dim dvDataView As New DataView

        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        oledbDataAdapter.Fill(dsDataSet)
        '
        'Fill the temp row in the other liquid table
        '
        Dim drTempRow As DataRow = dsDataSet.Tables(0).NewRow
        drTempRow.Item("appIndex") = CLng(cApplication.ApplicationIndex)
        drTempRow.Item("name") = cApplication.ApplicationFluid.ToString
        ' These four helpers supply density, density unit, viscosity and viscosity unit. The fluid
        ' name comes from ApplicationFluid.
        drTempRow.Item("density") = GetOtherLiquidDensityValue
        drTempRow.Item("densityunit") = GetOtherLiquidDensityUnit
        drTempRow.Item("viscosity") = GetOtherLiquidViscosityValue
        drTempRow.Item("viscosityunit") = GetOtherLiquidViscosityUnit
        '
        'Add a row and update the database
        '
        Try
            dsDataSet.Tables(0).Rows.Add(drTempRow)
            oledbDataAdapter.Update(dsDataSet)
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.ToString, MsgBoxStyle.Critical, "Table Update Error")
        End Try

        dsDataSet.Dispose()
        dvDataView.Dispose()
        oledbConnection.Close()
    End Sub

    '*****************************************************************************
    'This Sub routine updates the Specified Meter table in the database
    '*****************************************************************************
    Public Sub SaveSpecifiedMeters(ByRef oledbConnection As OleDb.OleDbConnection, _
                ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)
        '
        '
        Dim dsDataSet_SpecMeters As New DataSet
        ' The select text set below stays on the adapter, and the refill inside the loop depends
        ' on it.
        Dim sSQL As String
        '
        '***************************************************************************
        'First save the state specific data to the specified meter table in the db
        '***************************************************************************
        '
        sSQL = "SELECT * FROM specmeters"
        ' Setting the select text here means every refill in the loop reads the whole specmeters
        ' table back from this same query.
        oledbDataAdapter.SelectCommand.CommandText = sSQL
        '
        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        ' This first fill only supplies a table of the right layout for the first new row. Each
        ' pass of the loop then refills a fresh DataSet.
        oledbDataAdapter.Fill(dsDataSet_SpecMeters)
        '
        For Each oMeter As clsSpecifiedMeter In colSpecifiedMeters
            Dim drTempRow As DataRow = dsDataSet_SpecMeters.Tables(0).NewRow

            ' Every specified meter row carries the current application's index.
            ' GetSpecifiedMeterInformation later reads meters back by this value.
            drTempRow.Item("appIndex") = CLng(cApplication.ApplicationIndex)
            drTempRow.Item("tag") = oMeter.TagNumber.ToString
            drTempRow.Item("metersize") = oMeter.MeterSizeName.ToString
            drTempRow.Item("InsideDiameter") = CDbl(oMeter.InsideDiameter)
            drTempRow.Item("diameterunits") = oMeter.InsidiameterUnit.ToString
            drTempRow.Item("parentnumber") = oMeter.ParentNumber.ToString
            drTempRow.Item("processfluid") = oMeter.ProcessFluid.ToString
            drTempRow.Item("electronicsmounting") = oMeter.ElectronicsMounting.ToString
            drTempRow.Item("displayoptions") = oMeter.DisplayOptions.ToString
            drTempRow.Item("InputPower") = oMeter.InputPower.ToString
            drTempRow.Item("outputsignal") = oMeter.OutputSignal.ToString
            drTempRow.Item("processtemperature") = oMeter.ProcessTemperature.ToString
            drTempRow.Item("pressuretransducer") = oMeter.PressureTransducer.ToString
            drTempRow.Item("processconnection") = oMeter.ProcessConnection_Flange.ToString
            drTempRow.Item("probelen_metersize") = oMeter.ProbeLength_MeterSize.ToString
            ' PrintInfo is stored without ToString, unlike the text fields around it, so the
            ' printflag column receives the value as it is.
            drTempRow.Item("printflag") = oMeter.PrintInfo
            drTempRow.Item("serialnumber") = oMeter.SerialNumber.ToString
            drTempRow.Item("meternotes") = oMeter.SpecialNotes.ToString
            '
            'Add a row and update the database
            '
            Try
                dsDataSet_SpecMeters.Tables(0).Rows.Add(drTempRow)
                ' Updating inside the loop puts each meter's row in the database before its Index
                ' is read back. A failure is only displayed, and the loop goes on.
                oledbDataAdapter.Update(dsDataSet_SpecMeters)
            Catch err As Exception
                MsgBox("Could not update data table." & vbCr & err.ToString, MsgBoxStyle.Critical, "Table Update Error")
            End Try
            '
            'Now store the index of the meter in the collection of specified meters
            '
            oledbConnection.Close()
            ' A new DataSet is used for the refill, so the table read back holds only current
            ' database rows and not the row just added on the client.
            dsDataSet_SpecMeters.Dispose()
            dsDataSet_SpecMeters = New DataSet
            oledbConnection.Open()
            oledbDataAdapter.Fill(dsDataSet_SpecMeters)
            '
            Dim iCount As Integer = dsDataSet_SpecMeters.Tables(0).Rows.Count
            ' The count is reused to hold the Index of the last row returned, which is taken as
            ' the meter just inserted. For example, 5 rows gives Rows(4), and that row's Index
            ' becomes this meter's MeterIndex.
            iCount = dsDataSet_SpecMeters.Tables(0).Rows(iCount - 1).Item("Index")
            ' SaveSpecifiedAccessories writes this MeterIndex into each accessory row, so meters
            ' must be saved before their accessories.
            oMeter.MeterIndex = iCount
            drTempRow = Nothing
        Next
        dsDataSet_SpecMeters.Dispose()
        oledbConnection.Close()
    End Sub
    '*****************************************************************************
    'This Sub routine updates the Accessory table in the database
    '*****************************************************************************
    Public Sub SaveSpecifiedAccessories(ByRef oledbConnection As OleDb.OleDbConnection, _
                ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)


        ' Each variable gets its own new DataSet. The accessories one is replaced inside the loop
        ' by each meter's SelectedAccessories.
        Dim dsDataSet_SpecMeters, dsDataSet_Accessories As New DataSet

        '***************************************************************************
        'Save the accessories into the specified meter accessory array
        '***************************************************************************
        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        ' The fill uses whatever select text the adapter already carries. Its first table supplies
        ' the layout for the accessory rows added below, which need the columns meterindex, qty,
        ' ordercode and description.
        oledbDataAdapter.Fill(dsDataSet_SpecMeters)

        For Each oMeter As clsSpecifiedMeter In colSpecifiedMeters
            ' Table 0 of the meter's SelectedAccessories holds one row per chosen accessory. Each
            ' of those rows is copied into a new database row below.
            dsDataSet_Accessories = oMeter.SelectedAccessories
            Dim iRowCount As Integer = dsDataSet_Accessories.Tables(0).Rows.Count
            ' A meter with no accessories adds no rows and skips Update.
            If iRowCount > 0 Then
                For i As Integer = 0 To iRowCount - 1 Step 1
                    Dim drTempRow As DataRow = dsDataSet_SpecMeters.Tables(0).NewRow
                    ' meterindex carries the Index read back in SaveSpecifiedMeters. Without that
                    ' earlier save, MeterIndex would hold whatever value the meter had before.
                    drTempRow.Item("meterindex") = oMeter.MeterIndex
                    ' qty is converted with CInt and ordercode and description with CStr, so the
                    ' copied values take the types expected by the database columns.
                    drTempRow.Item("qty") = CInt(dsDataSet_Accessories.Tables(0).Rows(i).Item("qty"))
                    drTempRow.Item("ordercode") = CStr(dsDataSet_Accessories.Tables(0).Rows(i).Item("ordercode"))
                    drTempRow.Item("description") = CStr(dsDataSet_Accessories.Tables(0).Rows(i).Item("description"))
                    dsDataSet_SpecMeters.Tables(0).Rows.Add(drTempRow)
                    drTempRow = Nothing
                Next
                '
                'Add a row and update the database
                '
                Try
                    ' One Update per meter writes all of that meter's new rows together. Rows
                    ' written for an earlier meter are already accepted by then and are not sent
                    ' again.
                    oledbDataAdapter.Update(dsDataSet_SpecMeters)
                Catch err As Exception
                    MsgBox("Could not update data table." & vbCr & err.ToString, MsgBoxStyle.Critical, "Table Update Error")
                End Try

            End If
        Next
        ' This disposes the last meter's SelectedAccessories DataSet, which the variable now
        ' refers to.
        dsDataSet_SpecMeters.Dispose()
        dsDataSet_Accessories.Dispose()
        oledbConnection.Close()
    End Sub
    '*****************************************************************************
    'This Sub routine retrieves the specified meter and accessory information from 
    'database
    '*****************************************************************************
    Public Sub GetSpecifiedMeterInformation(ByRef oledbConnection As OleDb.OleDbConnection, _
                    ByRef oledbDataAdapterMeter As OleDb.OleDbDataAdapter, _
                    ByRef oledbDataAdapterAccessory As OleDb.OleDbDataAdapter)
        '
        Dim oSpecMeter As clsSpecifiedMeter
        Dim dsDataSet As New DataSet
        Dim sSQL As String
        '
        '**************************************************************
        'Retrieve the specified meter information 
        '**************************************************************
        sSQL = "SELECT * FROM specmeters "
        ' Only meters saved under the current ApplicationIndex are read. The index is converted
        ' with CLng and inserted as digits into the WHERE clause.
        sSQL = sSQL & "WHERE (appindex = " & CLng(cApplication.ApplicationIndex).ToString & ")"
        oledbDataAdapterMeter.SelectCommand.CommandText = sSQL
        '
        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        '
        oledbDataAdapterMeter.Fill(dsDataSet)
        ' With no saved meters for this application, colSpecifiedMeters is set to Nothing, so no
        ' meters of an application loaded before stay.
        If dsDataSet.Tables(0).Rows.Count > 0 Then
            If colSpecifiedMeters Is Nothing Then
                ' Both branches end with a new, empty collection, so meters from an earlier load
                ' are not mixed with this application's meters.
                colSpecifiedMeters = New Collection
            Else
                colSpecifiedMeters = Nothing
                colSpecifiedMeters = New Collection
            End If
            '
            'Copy the data from the table into the specified meter array
            '
            For i As Integer = 0 To dsDataSet.Tables(0).Rows.Count - 1 Step 1
                ' A new meter object is built for each stored row, and every saved field is copied
                ' back onto it.
                oSpecMeter = New clsSpecifiedMeter
                oSpecMeter.TagNumber = dsDataSet.Tables(0).Rows(i).Item("tag")
                oSpecMeter.MeterSizeName = dsDataSet.Tables(0).Rows(i).Item("metersize")
                oSpecMeter.InsideDiameter = dsDataSet.Tables(0).Rows(i).Item("InsideDiameter")
                oSpecMeter.InsidiameterUnit = dsDataSet.Tables(0).Rows(i).Item("diameterunits")
                oSpecMeter.ParentNumber = dsDataSet.Tables(0).Rows(i).Item("parentnumber")
                oSpecMeter.ProcessFluid = dsDataSet.Tables(0).Rows(i).Item("processfluid")
                oSpecMeter.ElectronicsMounting = dsDataSet.Tables(0).Rows(i).Item("electronicsmounting")
                oSpecMeter.DisplayOptions = dsDataSet.Tables(0).Rows(i).Item("displayoptions")
                oSpecMeter.InputPower = dsDataSet.Tables(0).Rows(i).Item("Inputpower")
                oSpecMeter.OutputSignal = dsDataSet.Tables(0).Rows(i).Item("outputsignal")
                oSpecMeter.ProcessTemperature = dsDataSet.Tables(0).Rows(i).Item("processtemperature")
                oSpecMeter.PressureTransducer = dsDataSet.Tables(0).Rows(i).Item("pressuretransducer")
                oSpecMeter.ProcessConnection_Flange = dsDataSet.Tables(0).Rows(i).Item("processconnection")
                oSpecMeter.ProbeLength_MeterSize = dsDataSet.Tables(0).Rows(i).Item("probelen_metersize")
                oSpecMeter.PrintInfo = dsDataSet.Tables(0).Rows(i).Item("printflag")
                oSpecMeter.SerialNumber = dsDataSet.Tables(0).Rows(i).Item("serialnumber")
                oSpecMeter.SpecialNotes = dsDataSet.Tables(0).Rows(i).Item("meternotes")
                ' MeterIndex is restored from the row's Index so that the accessory query below
                ' can match accessories by meterindex.
                oSpecMeter.MeterIndex = dsDataSet.Tables(0).Rows(i).Item("Index")

                colSpecifiedMeters.Add(oSpecMeter)
                oSpecMeter = Nothing
            Next
            ' The connection is closed here because each pass of the accessory loop opens and
            ' closes it again.
            oledbConnection.Close()
            dsDataSet.Dispose()
            dsDataSet = New DataSet
            '
            '**************************************************************
            'Retrieve the specified meter accessory information 
            '**************************************************************
            For Each oSpecMeter In colSpecifiedMeters
                sSQL = "SELECT * FROM accessories "
                ' Each meter's accessories are selected by its own MeterIndex with a separate
                ' query. For example, a meter with Index 8 gives "SELECT * FROM accessories WHERE
                ' (meterindex = 8)".
                sSQL = sSQL & "WHERE (meterindex = " & oSpecMeter.MeterIndex.ToString & ")"
                oledbDataAdapterAccessory.SelectCommand.CommandText = sSQL
                oledbConnection.Open()
                oledbDataAdapterAccessory.Fill(dsDataSet)
                ' Copy gives the meter its own DataSet, which stays valid after the working
                ' DataSet is disposed on the next line.
                oSpecMeter.SelectedAccessories = dsDataSet.Copy
                dsDataSet.Dispose()
                ' A new DataSet for each meter keeps one meter's accessory rows from adding to the
                ' next meter's rows.
                dsDataSet = New DataSet
                oledbConnection.Close()

            Next
        Else
            colSpecifiedMeters = Nothing
        End If

        ' This disposes whichever working DataSet is current: the one from the meter query if no
        ' rows were found, or the last empty one from the accessory loop.
        dsDataSet.Dispose()
        oledbConnection.Close()
        oSpecMeter = Nothing
    End Sub



End Module
