' Lets the user view and edit unit and display defaults, saves them to the "defaults" table, and
' pushes the standard and normal conditions into cApplication. frmOptions_Load fills the unit
' lists from the unit tables and copies cDefaults into the controls, then clears bHasChanges.
' Edits set bHasChanges through Field_Changed and UpdateDefaultText. OK and Apply call
' ChangeDefaultValues only while that flag is set. ChangeDefaultValues first runs UpdateDefaults
' to copy the controls back into cDefaults and cApplication, then writes every column of row 0
' from the matching cDefaults property.
Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    '/--- "Private" scoped variables & constants

#Region " UpdateDefaults Method"
    '/-------------------------------------------------------------------------------------\
    Private Sub UpdateDefaults()
        '/-------------------------------------------------------------------------------------\

        '/--- Dim variables
        Dim cApp As clsApplicationInfo

        ' Copies the control texts into cDefaults as they are, so the condition values are stored
        ' as the typed text.
        cDefaults.OutputDensity = cboDensity.Text
        cDefaults.OutputViscosity = cboViscosity.Text
        cDefaults.OutputVelocityLength = cboVelocityLength.Text
        cDefaults.OutputVelocityTime = cboVelocityTime.Text
        cDefaults.OutputPressureDrop = cboPressureDrop.Text
        cDefaults.DisplayDigitsType = cboDigitsType.Text
        ' Only the format of the chosen value type is written. For example, if the type is "Mass",
        ' the format text goes into MassDisplayDigitsFormat. A type outside these twelve names
        ' changes no format.
        Select Case cDefaults.DisplayDigitsType
            Case "Flow Rate" : cDefaults.FlowRateDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Length" : cDefaults.LengthDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Mass" : cDefaults.MassDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Pressure" : cDefaults.PressureDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Temperature" : cDefaults.TemperatureDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Volume" : cDefaults.VolumeDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Area" : cDefaults.AreaDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Density" : cDefaults.DensityDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Velocity" : cDefaults.VelocityDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Viscosity" : cDefaults.ViscosityDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Unitless" : cDefaults.UnitlessDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Percentage" : cDefaults.PercentageDisplayDigitsFormat = cboDigitsFormat.Text
        End Select

        cDefaults.StandardCondTemperatureValue = txtStandardTemperature.Text
        cDefaults.StandardCondTemperatureUnit = cboStandardTemperature.Text
        cDefaults.StandardCondPressureValue = txtStandardPressure.Text
        cDefaults.StandardCondPressureUnit = cboStandardPressure.Text

        cDefaults.NormalCondTemperatureValue = txtNormalTemperature.Text
        cDefaults.NormalCondTemperatureUnit = cboNormalTemperature.Text
        cDefaults.NormalCondPressureValue = txtNormalPressure.Text
        cDefaults.NormalCondPressureUnit = cboNormalPressure.Text

        cDefaults.BarometricPressureValue = txtAveragePressure.Text
        cDefaults.BarometricPressureUnit = cboAveragePressure.Text

        ' Mirrors the saved standard and normal conditions into cApplication's condition objects
        ' through cApp. Both are always flagged "A", whatever the user chose.
        cApp = cApplication
        cApp.cStandardConditions.TemperatureValue = cDefaults.StandardCondTemperatureValue
        cApp.cStandardConditions.TemperatureUnit = cDefaults.StandardCondTemperatureUnit
        cApp.cStandardConditions.PressureValue = cDefaults.StandardCondPressureValue
        cApp.cStandardConditions.PressureUnit = cDefaults.StandardCondPressureUnit
        cApp.cStandardConditions.PressureGuageAbsolute = "A"

        cApp.cNormalConditions.TemperatureValue = cDefaults.NormalCondTemperatureValue
        cApp.cNormalConditions.TemperatureUnit = cDefaults.NormalCondTemperatureUnit
        cApp.cNormalConditions.PressureValue = cDefaults.NormalCondPressureValue
        cApp.cNormalConditions.PressureUnit = cDefaults.NormalCondPressureUnit
        cApp.cNormalConditions.PressureGuageAbsolute = "A"

        cApp = Nothing

    End Sub
#End Region

#Region "OK Button_Click"
    '/-------------------------------------------------------------------------------------
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' ChangeDefaultValues runs only after an edit has set bHasChanges.
        If bHasChanges Then ChangeDefaultValues()
        btnOK.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
#End Region

#Region " Text Change Methods"
    '/-------------------------------------------------------------------------------------\
    Private Sub cboDigitsFormat_TextChanged(sender As Object, e As EventArgs) Handles cboDigitsFormat.TextChanged
        ' Runs on every text change, including one made by code when
        ' cboDigitsType_SelectedIndexChanged loads a format.
        UpdateDefaultText()
    End Sub

    ''' <summary>
    ''' Stores the shown format under the currently selected value type and marks the form as
    ''' changed. An empty format box returns before either step.
    ''' </summary>
    Private Sub UpdateDefaultText()

        '/--- Exit method if still initializing
        If cboDigitsFormat.Text.Length <= 0 Then Exit Sub

        Select Case cboDigitsType.Text
            Case "Flow Rate" : cDefaults.FlowRateDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Length" : cDefaults.LengthDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Mass" : cDefaults.MassDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Pressure" : cDefaults.PressureDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Temperature" : cDefaults.TemperatureDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Volume" : cDefaults.VolumeDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Area" : cDefaults.AreaDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Density" : cDefaults.DensityDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Velocity" : cDefaults.VelocityDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Viscosity" : cDefaults.ViscosityDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Unitless" : cDefaults.UnitlessDisplayDigitsFormat = cboDigitsFormat.Text
            Case "Percentage" : cDefaults.PercentageDisplayDigitsFormat = cboDigitsFormat.Text
        End Select
        bHasChanges = True

    End Sub

    Private Sub cboDigitsFormat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboDigitsFormat.KeyPress
        ' Any other key is marked Handled, so it never reaches the box. For example, typing "1"
        ' does nothing. Keys.Back is 8, the backspace character code, so Chr gives the character
        ' that key sends.
        If e.KeyChar.ToString <> "#" And e.KeyChar.ToString <> "," And e.KeyChar.ToString <> "." And e.KeyChar.ToString <> "0" And e.KeyChar.ToString <> Chr(Keys.Back) Then
            '/--- Allow ONLY "#", ",", ".", "0" and the "Backspace" (BSP) in case user makes a mistake
            e.Handled = True
        End If
    End Sub

#End Region

#Region " Load, Apply and Save"
    ''' <summary>
    ''' Fills the unit lists from units.mdb and shows the current defaults.
    ''' </summary>
    Private Sub frmOptions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each call reads one unit table and appends its abbreviations to every combo passed in.
        FillUnitCombos("density", cboDensity)
        FillUnitCombos("viscosity", cboViscosity)
        FillUnitCombos("length", cboVelocityLength)
        FillUnitCombos("timebase", cboVelocityTime)
        ' The five pressure lists share one read of the "pressure" table.
        FillUnitCombos("pressure", cboPressureDrop, cboStandardPressure, cboNormalPressure, cboAveragePressure)
        FillUnitCombos("temperature", cboStandardTemperature, cboNormalTemperature)
        ' These names must match the Select Case labels in UpdateDefaults and UpdateDefaultText.
        ' With spaces removed, they must also match the cDefaults property prefixes used in
        ' cboDigitsType_SelectedIndexChanged.
        cboDigitsType.Items.AddRange(New Object() {"Flow Rate", "Length", "Mass", "Pressure", "Temperature", "Volume", "Area", "Density", "Velocity", "Viscosity", "Unitless", "Percentage"})
        ' These are .NET custom numeric formats. For example, "#,##0.00" shows 1234.5 as
        ' "1,234.50" and "0.0" shows it as "1234.5".
        cboDigitsFormat.Items.AddRange(New Object() {"0", "0.0", "0.00", "0.000", "0.0000", "#,##0", "#,##0.00"})

        ' Setting a combo's text to a listed item can raise SelectedIndexChanged and so set
        ' bHasChanges through Field_Changed.
        cboDensity.Text = cDefaults.OutputDensity
        cboViscosity.Text = cDefaults.OutputViscosity
        cboVelocityLength.Text = cDefaults.OutputVelocityLength
        cboVelocityTime.Text = cDefaults.OutputVelocityTime
        cboPressureDrop.Text = cDefaults.OutputPressureDrop
        txtStandardTemperature.Text = cDefaults.StandardCondTemperatureValue
        cboStandardTemperature.Text = cDefaults.StandardCondTemperatureUnit
        txtStandardPressure.Text = cDefaults.StandardCondPressureValue
        cboStandardPressure.Text = cDefaults.StandardCondPressureUnit
        txtNormalTemperature.Text = cDefaults.NormalCondTemperatureValue
        cboNormalTemperature.Text = cDefaults.NormalCondTemperatureUnit
        txtNormalPressure.Text = cDefaults.NormalCondPressureValue
        cboNormalPressure.Text = cDefaults.NormalCondPressureUnit
        txtAveragePressure.Text = cDefaults.BarometricPressureValue
        cboAveragePressure.Text = cDefaults.BarometricPressureUnit
        ' Selecting the type raises cboDigitsType_SelectedIndexChanged. That fills the format box,
        ' whose TextChanged sets bHasChanges, so the reset must come after this line.
        cboDigitsType.Text = cDefaults.DisplayDigitsType
        ' Showing the current values is no change.
        bHasChanges = False
    End Sub

    ''' <summary>
    ''' Appends the "abbrv" column of the table, ordered by "keyorder", to each combo. Calling it
    ''' twice for the same combo would list each unit twice.
    ''' </summary>
    Private Sub FillUnitCombos(ByVal sTable As String, ByVal ParamArray cboUnits() As System.Windows.Forms.ComboBox)
        Dim dsUnits As New DataSet
        Dim dvUnits As New DataView

        GetAllDatabaseTableInfo(OleDbConUnits, OleDbDaUnits, dsUnits, sTable)
        dvUnits.Table = dsUnits.Tables(sTable)
        ' Sorting the view, not the table, gives the list order without changing the loaded rows.
        dvUnits.Sort = "keyorder ASC"
        For Each cboUnit As System.Windows.Forms.ComboBox In cboUnits
            For i As Integer = 0 To dvUnits.Count - 1
                cboUnit.Items.Add(dvUnits.Item(i).Item("abbrv"))
            Next
        Next
        dsUnits.Dispose()
    End Sub

    ''' <summary>
    ''' Takes the values into cDefaults and cApplication, then writes them to the defaults row of
    ''' defaults.mdb, so the next start reads them.
    ''' </summary>
    Private Sub ChangeDefaultValues()
        Dim dsDefaults As New DataSet
        Dim sColumns As New List(Of String)

        ' Must run first, so that cDefaults holds the form's values before they are read back by
        ' column name.
        UpdateDefaults()

        GetAllDatabaseTableInfo(OleDbConDefaults, OleDbDaDefaults, dsDefaults, "defaults")
        With dsDefaults.Tables("defaults")
            ' The same command object is rebuilt on every save. Clearing it stops parameters from
            ' earlier saves from piling up.
            OleDbUpdateCommand2.Parameters.Clear()
            For Each dcColumn As DataColumn In .Columns
                If dcColumn.ColumnName <> "Index" Then
                    ' Every column except Index must have a readable cDefaults property with the
                    ' same name; otherwise CallByName throws here. Only the first row is written.
                    .Rows(0).Item(dcColumn) = CallByName(cDefaults, dcColumn.ColumnName, CallType.Get)
                    sColumns.Add(dcColumn.ColumnName & " = ?")
                    ' OleDb parameters are positional. Each one is added in the same loop and
                    ' order as its "?" in the SET list, and each reads its value from the column
                    ' of the same name.
                    OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter(dcColumn.ColumnName, System.Data.OleDb.OleDbType.VarWChar, 50, dcColumn.ColumnName))
                End If
            Next
            ' Added last to match the trailing "?" in the WHERE clause. It takes the row's
            ' original Index value, so the update targets the row that was read.
            OleDbUpdateCommand2.Parameters.Add(New System.Data.OleDb.OleDbParameter("Original_Index", System.Data.OleDb.OleDbType.[Integer], 0, System.Data.ParameterDirection.Input, False, CType(0, Byte), CType(0, Byte), "Index", System.Data.DataRowVersion.Original, Nothing))
            OleDbUpdateCommand2.CommandText = "UPDATE defaults SET " & String.Join(", ", sColumns.ToArray()) & " WHERE ([Index] = ?)"
        End With
        Try
            ' A failed update is reported in a message box. The flag below is cleared either way.
            OleDbDaDefaults.Update(dsDefaults, "defaults")
        Catch err As Exception
            MsgBox("Could not update data table." & vbCr & err.Message, MsgBoxStyle.Critical, "Table Update Error")
        End Try
        dsDefaults.Dispose()
        bHasChanges = False
    End Sub

    Private Sub btnApply_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApply.Click
        If bHasChanges Then
            ChangeDefaultValues()
            ' Saved, so the main window refreshes its unit labels even after Cancel.
            btnOK.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The three defaults buttons put back the values stored in defaults.mdb.
    ''' </summary>
    Private Function ReadStoredDefaults() As DataRow
        ' Reads the table fresh on each click, so the values come from the file, not from
        ' cDefaults. Only the first row is returned.
        Dim dsDefaults As New DataSet
        GetAllDatabaseTableInfo(OleDbConDefaults, OleDbDaDefaults, dsDefaults, "defaults")
        Return dsDefaults.Tables("defaults").Rows(0)
    End Function

    Private Sub btnStandardDefault_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStandardDefault.Click
        Dim drStored As DataRow = ReadStoredDefaults()
        ' Only the controls change here. Their TextChanged events mark the form as changed, and
        ' cDefaults takes the values on OK or Apply.
        txtStandardTemperature.Text = drStored.Item("StandardCondTemperatureValue")
        cboStandardTemperature.Text = drStored.Item("StandardCondTemperatureUnit")
        txtStandardPressure.Text = drStored.Item("StandardCondPressureValue")
        cboStandardPressure.Text = drStored.Item("StandardCondPressureUnit")
    End Sub

    Private Sub btnNormalDefaults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNormalDefaults.Click
        Dim drStored As DataRow = ReadStoredDefaults()
        ' Fills the normal-condition controls from the stored row. cDefaults is left unchanged
        ' until OK or Apply.
        txtNormalTemperature.Text = drStored.Item("NormalCondTemperatureValue")
        cboNormalTemperature.Text = drStored.Item("NormalCondTemperatureUnit")
        txtNormalPressure.Text = drStored.Item("NormalCondPressureValue")
        cboNormalPressure.Text = drStored.Item("NormalCondPressureUnit")
    End Sub

    Private Sub btnAvgPressureDefaults_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAvgPressureDefaults.Click
        Dim drStored As DataRow = ReadStoredDefaults()
        ' Fills the barometric pressure controls from the stored row. As with the other defaults
        ' buttons, nothing is saved until OK or Apply.
        txtAveragePressure.Text = drStored.Item("BarometricPressureValue")
        cboAveragePressure.Text = drStored.Item("BarometricPressureUnit")
    End Sub
#End Region

#Region " Change and Validation Methods"
    ''' <summary>
    ''' The format box shows the format of the value type chosen.
    ''' </summary>
    Private Sub cboDigitsType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDigitsType.SelectedIndexChanged
        ' Builds the property name from the type text. For example, "Flow Rate" becomes
        ' "FlowRateDisplayDigitsFormat". A type with no matching property would make CallByName
        ' throw.
        cboDigitsFormat.Text = CallByName(cDefaults, Replace(cboDigitsType.Text, " ", "") & "DisplayDigitsFormat", CallType.Get)
    End Sub

    Private Sub Field_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDensity.SelectedIndexChanged, cboDigitsFormat.SelectedIndexChanged, cboPressureDrop.SelectedIndexChanged, cboStandardTemperature.SelectedIndexChanged, cboVelocityLength.SelectedIndexChanged, cboVelocityTime.SelectedIndexChanged, cboViscosity.SelectedIndexChanged, txtAveragePressure.TextChanged, txtNormalPressure.TextChanged, txtNormalTemperature.TextChanged, txtStandardPressure.TextChanged, txtStandardTemperature.TextChanged
        ' Any listed selection or text change marks the form as unsaved. OK and Apply check this
        ' before writing.
        bHasChanges = True
    End Sub

    ''' <summary>
    ''' A value that is not a number is refused, as on the main form.
    ''' </summary>
    Private Sub Value_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtAveragePressure.Validating, txtNormalPressure.Validating, txtNormalTemperature.Validating, txtStandardPressure.Validating, txtStandardTemperature.Validating
        ' Shared by the five value boxes, so the sender identifies which box to check.
        Dim txtValue As System.Windows.Forms.TextBox = CType(sender, System.Windows.Forms.TextBox)
        ' IsNumeric accepts text such as "12.5" or "-3" and refuses "abc" or an empty box.
        If IsNumeric(txtValue.Text) Then
            txtValue.BackColor = Color.White
        Else
            MsgBox("The value must be a number.", MsgBoxStyle.Critical, "Value Error")
            ' Cancelling keeps focus in the box until it holds a number. Yellow marks the box, and
            ' a later valid entry turns it back to white.
            e.Cancel = True
            txtValue.BackColor = Color.Yellow
        End If
    End Sub
#End Region

End Class
