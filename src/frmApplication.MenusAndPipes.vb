' Handles the main form's menus, toolbar and startup, and keeps the fluid and pipe selection
' controls consistent. Exit, Open, New and the toolbar share the bApplicationChangesMade flag:
' when it is set, the user is offered StoreToDatabase before the current application is replaced
' or the process ends. Choosing a fluid type or a pipe type refills the combo boxes that depend on
' it. The pipe lists come from OleDbDaPipes, one adapter whose command text and parameters are
' rewritten for each query, so each query opens oledbConnPipes before its Fill and closes it
' afterwards. For the "Other" pipe type, the Validating handlers derive the outside diameter as
' the inside diameter plus twice the wall.
Partial Public Class frmApplication
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The End statement ends the process at once, so this prompt is the only chance to keep
    ''' unsaved work; answering No discards it.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Dim iResponse As MsgBoxResult

        If bApplicationChangesMade Then
            iResponse = MsgBox("Changes have been made to the application data." & vbCr & "Do you want to save the changes?", MsgBoxStyle.YesNo, "Save Application")
            If iResponse = MsgBoxResult.Yes Then StoreToDatabase()
        End If

        End
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        ' The menu reuses the button handler, so both exits share the save prompt.
        btnExit_Click(sender, e)
    End Sub

    Private Sub mnuOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOpen.Click
        ' The filter limits the dialog to .vta sizing files.
        OpenFileDialog1.Filter = "Sizing Files (*.vta)|*.vta"
        Dim iResponse As MsgBoxResult

        ' The save prompt runs before the dialog, so the user can save and then cancel the dialog
        ' and keep the current application loaded.
        If bApplicationChangesMade Then
            iResponse = MsgBox("The application has changes." & vbCr & "Save these changes to the database?", MsgBoxStyle.YesNo, "Save Changes")
            If iResponse = MsgBoxResult.Yes Then StoreToDatabase()
        End If

        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            Try
                ' The loaded data is pushed to the form before the calculated values are
                ' refreshed.
                LoadApplicationData(OpenFileDialog1.FileName.ToString())
                UpdateFormWithApp()
                UpdateCalculatedData()
                ' The form now matches the file, so the change flag is cleared and the database
                ' save button and toolbar button 6 are disabled along with it.
                bApplicationChangesMade = False
                btnDatabaseStore.Enabled = False
                ToolBar1.Buttons(6).Enabled = False
                SetupSpecifyForm()
            Catch
                ' Any exception from the load or refresh steps resets the form to a new
                ' application rather than leaving it partly loaded, and the cursor is set back to
                ' the arrow.
                ResetForNewApplication()
                Me.Cursor = Cursors.Arrow
            End Try
        End If
    End Sub

    Private Sub mnuSaveFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSaveFile.Click

        ' The required fields depend on the fluid. For Steam at saturated pressure only flow and
        ' pressure are checked, and at saturated temperature only flow and temperature, so Steam
        ' at saturated pressure with empty temperature boxes still saves.
        If cboFluidType.Text = "Steam" Then
            Select Case cboFluid.Text
                Case "Saturated Pressure"
                    ' The test is for empty text only, so a box holding spaces or non-numeric text
                    ' passes.
                    If txtFlowRateMin.Text = "" Or txtFlowRateNom.Text = "" Or txtFlowRateMax.Text = "" Or txtPressureMin.Text = "" Or txtPressureNom.Text = "" Or txtPressureMax.Text = "" Then
                        MsgBox("Not all of the process parameters have been entered." & vbCr & "Enter all of the process parameters.", MsgBoxStyle.Critical, "Process Parameter Error")
                        Exit Sub
                    End If

                Case "Saturated Temperature"
                    If txtFlowRateMin.Text = "" Or txtFlowRateNom.Text = "" Or txtFlowRateMax.Text = "" Or txtTemperatureMin.Text = "" Or txtTemperatureNom.Text = "" Or txtTemperatureMax.Text = "" Then
                        MsgBox("Not all of the process parameters have been entered." & vbCr & "Enter all of the process parameters.", MsgBoxStyle.Critical, "Process Parameter Error")
                        Exit Sub
                    End If

                ' Case Else covers "Superheated" and any other text in cboFluid, and needs all
                ' nine boxes.
                Case Else
                    If txtFlowRateMin.Text = "" Or txtFlowRateNom.Text = "" Or txtFlowRateMax.Text = "" Or txtTemperatureMin.Text = "" Or txtTemperatureNom.Text = "" Or txtTemperatureMax.Text = "" Or txtPressureMin.Text = "" Or txtPressureNom.Text = "" Or txtPressureMax.Text = "" Then
                        MsgBox("Not all of the process parameters have been entered." & vbCr & "Enter all of the process parameters.", MsgBoxStyle.Critical, "Process Parameter Error")
                        Exit Sub
                    End If
            End Select
        Else
            ' Every non-steam fluid type, Water included, needs all nine flow, temperature and
            ' pressure boxes.
            If txtFlowRateMin.Text = "" Or txtFlowRateNom.Text = "" Or txtFlowRateMax.Text = "" Or txtTemperatureMin.Text = "" Or txtTemperatureNom.Text = "" Or txtTemperatureMax.Text = "" Or txtPressureMin.Text = "" Or txtPressureNom.Text = "" Or txtPressureMax.Text = "" Then
                MsgBox("Not all of the process parameters have been entered." & vbCr & "Enter all of the process parameters.", MsgBoxStyle.Critical, "Process Parameter Error")
                Exit Sub
            End If
        End If

        SaveFileDialog1.Filter = "Sizing Files (*.vta)|*.vta"
        ' The file is written only when the dialog returns OK.
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then StoreApplicationData(SaveFileDialog1.FileName.ToString())
    End Sub

    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        ' Buttons are told apart by their Tag string, and a tag that matches no case does nothing.
        Dim sButtonTag As String = CStr(e.Button.Tag)
        Dim iResponse As MsgBoxResult
        Dim frmGas As frmOtherGas
        Dim frmLiquid As frmOtherLiquid
        Dim frmLiqGas As frmLiquifiedGas

        Select Case sButtonTag
            Case "New"
                If bApplicationChangesMade Then
                    iResponse = MsgBox("The application has changes." & vbCr & "Save these changes to the database?", MsgBoxStyle.YesNo, "Save Changes")
                    If iResponse = MsgBoxResult.Yes Then StoreToDatabase()
                End If
                ' The reset runs whatever the answer, so answering No drops the changes.
                ResetForNewApplication()

            Case "OpenFile"
                ' The toolbar event arguments are passed on as plain EventArgs, so the toolbar and
                ' the menu share one path for prompting and validation.
                mnuOpen_Click(sender, e)

            Case "SaveFile"
                mnuSaveFile_Click(sender, e)

            Case "Fluid"
                ' An editor opens only for the three user-defined fluid types, the same three for
                ' which cboFluidType_SelectedIndexChanged enables btnAddEditFluid and toolbar
                ' button 12.
                Select Case cboFluidType.Text
                    Case "Other Gas"
                        frmGas = New frmOtherGas
                        frmGas.ShowDialog()
                        ' A modal form is hidden, not destroyed, when ShowDialog returns, so its
                        ' txtName can still be read here before Dispose; the name is copied
                        ' however the dialog was closed.
                        cboFluid.Text = frmGas.txtName.Text
                        frmGas.Dispose()

                    Case "Other Liquid"
                        frmLiquid = New frmOtherLiquid
                        frmLiquid.ShowDialog()
                        cboFluid.Text = frmLiquid.txtName.Text
                        frmLiquid.Dispose()

                    Case "Liquified Gas"
                        frmLiqGas = New frmLiquifiedGas
                        frmLiqGas.ShowDialog()
                        cboFluid.Text = frmLiqGas.txtName.Text
                        frmLiqGas.Dispose()
                End Select

            Case "DatabaseLoad"
                LoadApplicationFromDatabase()

            Case "DatabaseSave"
                StoreToDatabase()

            Case "Cut"
                CutText()

            Case "Copy"
                CopyText()

            Case "Paste"
                PasteText()

            Case "SizerHelp"
                MessageBox.Show("Help files are not currently available.")
        End Select
    End Sub

    Private Sub frmApplication_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starting tmrSplash here leaves the splash handling to its Tick handler.
        tmrSplash.Enabled = True
        mnuSizingHelp.Text = "Lansato Sizer Help..."

        ' Each image is loaded from the Icons folder under the startup path, and a missing file
        ' makes the constructor throw, so the rest of Load does not run.
        Dim sIconPath As String = Application.StartupPath & "\Icons\SpecifyMeter.ico"
        ' Backslashes become forward slashes for the Bitmap loads, while the form icon below is
        ' built from the unconverted path.
        Dim bmpIcon As Bitmap = New Bitmap(sIconPath.Replace("\", "/"))
        btnSpecifyMeter.Image = bmpIcon

        sIconPath = Application.StartupPath & "\Icons\SizeMeter.ico"
        bmpIcon = New Bitmap(sIconPath.Replace("\", "/"))
        btnSizeMeters.Image = bmpIcon

        Me.Icon = New System.Drawing.Icon(Application.StartupPath & "\Icons\MeterSmall.ico")

        sIconPath = Application.StartupPath & "\Icons\MeterSmall.ico"
        bmpIcon = New Bitmap(sIconPath.Replace("\", "/"))
        ' RemoveAt needs at least eleven images, and Add appends. With fifteen images, the new one
        ' lands at index 14 and the old image at 11 moves down to 10.
        ImageList1.Images.RemoveAt(10)
        ImageList1.Images.Add(bmpIcon)
    End Sub

    Private Sub SetupProcessControls()
        ' Any failure while laying out or labelling these controls shows a message and ends the
        ' process with End.
        Try
            With gbProcessConditions
                .Left = 8
                .Top = 184
                ' The process group takes the piping group's width so the two line up.
                .Width = gbPipingConfiguration.Width
                .Height = 208
                .Visible = True
            End With

            gbSizedMeters.Visible = False

            lblDensityUnits.Text = cDefaults.OutputDensity.ToString()
            lblViscosityUnits.Text = cDefaults.OutputViscosity.ToString()
            ' Velocity units are shown as the default length unit and time unit joined with a
            ' slash.
            lblPipeVelocityUnits.Text = cDefaults.OutputVelocityLength.ToString() & "/" & cDefaults.OutputVelocityTime.ToString()
        Catch
            MsgBox("Too many errors opening the application." & vbCr & "The application will be terminated.", MsgBoxStyle.Critical, "Error Opening Application")
            End
        End Try
    End Sub

    'This form setups the pipe schedule combo box
    '--------------------------------------------------
    Private Sub SetupPipeTypeCombo()
        cboTypeOfPipe.Items.Add("ANSI Pipe")
        cboTypeOfPipe.Items.Add("DIN Pipe")
        cboTypeOfPipe.Items.Add("Other")

        ' Setting Text to an existing item selects it, and if the selection changes this raises
        ' SelectedIndexChanged, which runs SetupPipeTypes.
        cboTypeOfPipe.Text = "ANSI Pipe"

    End Sub

    'This form setups the fluid type combo box
    '--------------------------------------------------
    Private Sub SetupFluidTypeCombo()
        cboFluidType.Items.Add("Gas")
        cboFluidType.Items.Add("Steam")
        cboFluidType.Items.Add("Other Gas")
        cboFluidType.Items.Add("Liquid")
        cboFluidType.Items.Add("Water")
        cboFluidType.Items.Add("Other Liquid")
        cboFluidType.Items.Add("Liquified Gas")

        ' As with the pipe combo, this selection runs cboFluidType_SelectedIndexChanged, which
        ' fills cboFluid with the steam states.
        cboFluidType.Text = "Steam"
    End Sub

    'This event handles the selection of fluid type form the fluid type combo box
    '----------------------------------------------------------------------------
    Private Sub cboFluidType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFluidType.SelectedIndexChanged
        Dim sSelectedFluid As String

        ' Clearing first stops names from the previous fluid type mixing into the new list.
        cboFluid.Items.Clear()

        sSelectedFluid = cboFluidType.Text

        Select Case sSelectedFluid

            Case "Gas"
                LoadRealGasData()
                btnAddEditFluid.Enabled = False
                ToolBar1.Buttons(12).Enabled = False
                cboFluid.Enabled = True

            Case "Steam"
                cboFluid.Items.Add("Saturated Pressure")
                cboFluid.Items.Add("Saturated Temperature")
                cboFluid.Items.Add("Superheated")
                cboFluid.Text = "Saturated Pressure"
                btnAddEditFluid.Enabled = False
                ToolBar1.Buttons(12).Enabled = False
                cboFluid.Enabled = True

            Case "Other Gas"
                SetupIdealGas()
                btnAddEditFluid.Enabled = True
                ToolBar1.Buttons(12).Enabled = True
                cboFluid.Enabled = True

            Case "Liquid"
                SetupLiquidsData()
                btnAddEditFluid.Enabled = False
                ToolBar1.Buttons(12).Enabled = False
                cboFluid.Enabled = True
            Case "Water"
                ' Only the Water case turns the temperature and pressure inputs back on in this
                ' handler; the fluid list is disabled and blanked because it has no entries for
                ' Water.
                cboFluid.Enabled = False
                cboFluid.Text = ""
                btnAddEditFluid.Enabled = False
                ToolBar1.Buttons(12).Enabled = False
                cboTemperatureUnits.Enabled = True
                lblTemperature.Enabled = True
                txtTemperatureMin.Enabled = True
                txtTemperatureNom.Enabled = True
                txtTemperatureMax.Enabled = True
                lblPressure.Enabled = True
                txtPressureMin.Enabled = True
                txtPressureNom.Enabled = True
                txtPressureMax.Enabled = True

            Case "Other Liquid"
                SetupOtherLiquid()
                btnAddEditFluid.Enabled = True
                ToolBar1.Buttons(12).Enabled = True
                cboFluid.Enabled = True

            Case "Liquified Gas"
                SetupLiquifiedGas()
                btnAddEditFluid.Enabled = True
                ToolBar1.Buttons(12).Enabled = True
                cboFluid.Enabled = True

            Case Else
                ' Reached when the combo text matches none of the seven names added in
                ' SetupFluidTypeCombo.
                MsgBox("Incorrect Fluid Type Chosen", MsgBoxStyle.Critical, "Fluid Error")
        End Select

    End Sub

    Private Sub mnuAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        Dim frmAboutBox As New frmAbout
        frmAboutBox.ShowDialog()
    End Sub

    'This event handles the selection of the DIP/DIN pipe types
    '----------------------------------------------------------
    Private Sub cboTypeOfPipe_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypeOfPipe.SelectedIndexChanged

        SetupPipeTypes()

    End Sub

    'This section handles the choice of pipe types
    '----------------------------------------------
    Private Sub SetupPipeTypes()
        Dim sSelectedType As String

        ' DIN and Other move their own controls onto the positions of cboPipeOD, cboPipeSchedule
        ' and txtInsideDiameter, so the three layouts share the same slots. cboPipeUnit is locked
        ' for ANSI and DIN and left editable for Other.
        sSelectedType = cboTypeOfPipe.Text
        Select Case sSelectedType
            Case "ANSI Pipe"

                cboPipeOD.Visible = True
                cboPipeSchedule.Visible = True
                lblSchedule.Text = "Schedule"
                lblSchedule.Visible = True

                cboDIN_Number.Visible = False
                txtOtherWallThickness.Visible = False
                txtOtherOutsideDia.Visible = False
                txtOtherInsideDiameter.Visible = False

                cboPipeUnit.Enabled = False

                lblPipeOD.Text = "Nominal Size"
                lblInsideDiameter.Text = "Inside Diam."

                PopulateANSI_Information()

                ' The unit is set after the populate call, which fills the unit combos itself, so
                ' "in" is the last value applied.
                cboPipeUnit.Text = "in"

            Case "DIN Pipe"

                With cboDIN_Number
                    .Top = cboPipeOD.Top
                    .Left = cboPipeOD.Left
                End With

                cboDIN_Number.Visible = True
                cboPipeOD.Visible = False
                cboPipeSchedule.Visible = False
                lblSchedule.Visible = False

                txtOtherWallThickness.Visible = False
                txtOtherOutsideDia.Visible = False
                txtOtherInsideDiameter.Visible = False


                cboPipeUnit.Enabled = False

                lblPipeOD.Text = "DN Number"
                lblInsideDiameter.Text = "Inside Diam."

                ' PopulateDIN_Information sets the unit to "mm" itself, after filling the unit
                ' combos.
                PopulateDIN_Information()

            Case "Other"
                cboPipeOD.Visible = False
                cboPipeSchedule.Visible = False
                cboDIN_Number.Visible = False

                cboPipeUnit.Enabled = True

                With txtOtherInsideDiameter
                    .Top = cboPipeOD.Top
                    .Left = cboPipeOD.Left
                    .Visible = True
                End With

                With txtOtherWallThickness
                    .Top = cboPipeSchedule.Top
                    .Left = cboPipeSchedule.Left
                    .Visible = True
                End With

                With txtOtherOutsideDia
                    .Top = txtInsideDiameter.Top
                    .Left = txtInsideDiameter.Left
                    .Visible = True
                End With

                lblSchedule.Text = "Wall"
                lblSchedule.Visible = True

                lblPipeOD.Text = "Inside Dia."
                lblInsideDiameter.Text = "Outside Diam."

                ' These defaults are shown to one decimal place. The Validating formula turns them
                ' into an outside diameter of 28.5 + 2 × 0.5 = 29.5.
                txtOtherInsideDiameter.Text = FormatNumber(28.5, 1, True)
                txtOtherWallThickness.Text = FormatNumber(0.5, 1, True)

                PopulateOtherInformation()

                ' Selects the third unit item, so cboPipeUnit must already hold at least three
                ' items or this line throws.
                cboPipeUnit.Text = cboPipeUnit.Items.Item(2)
        End Select

    End Sub

    ''' <summary>
    ''' Non-numeric text makes CDbl or CSng throw into the Catch, as does a value below 0.5. Setting
    ''' e.Cancel keeps focus in the box, which is marked yellow until a valid entry clears it.
    ''' </summary>
    Private Sub txtOtherInsideDiameter_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtOtherInsideDiameter.Validating
        Dim sOD As Single
        Dim sID As Single
        Dim sWT As Single

        ''Calculate and store the calculation results
        Try
            ' Err.Raise sends the bound check to the same Catch as a conversion error, so 0.5 is
            ' accepted and 0.49 is rejected.
            If CDbl(txtOtherInsideDiameter.Text) < 0.5 Then
                Err.Raise(1001)
            End If

            sID = CSng(txtOtherInsideDiameter.Text)
            ' The wall box is converted too, so invalid wall text also fails here and is reported
            ' as an inside diameter error.
            sWT = CSng(txtOtherWallThickness.Text)

            ' For example, an inside diameter of 28.5 with a 0.5 wall gives 29.5.
            sOD = sID + (2 * sWT)

            txtOtherOutsideDia.Text = sOD
            e.Cancel = False
            txtOtherInsideDiameter.BackColor = Color.White
        Catch
            MsgBox("Invalid Inside Diameter Entry", MsgBoxStyle.Critical, "Value Entry Error")
            e.Cancel = True
            txtOtherInsideDiameter.BackColor = Color.Yellow
            Exit Sub
        End Try
    End Sub

    Private Sub txtOtherWallThickness_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtOtherWallThickness.Validating
        Dim sOD As Single
        Dim sID As Single
        Dim sWT As Single

        ''Calculate and store the calculation results
        Try
            ' A zero or negative wall is rejected here; the outside diameter is recomputed only when
            ' the wall converts.
            If CDbl(txtOtherWallThickness.Text) <= 0 Then
                Err.Raise(1001)
            End If

            ' An unconvertible inside diameter also lands in this Catch and is reported as a wall
            ' error.
            sID = CSng(txtOtherInsideDiameter.Text)
            sWT = CSng(txtOtherWallThickness.Text)
            ' For example, an inside diameter of 28.5 with a 1.25 wall gives 31.
            sOD = sID + (2 * sWT)

            txtOtherOutsideDia.Text = sOD
            e.Cancel = False
            txtOtherWallThickness.BackColor = Color.White
        Catch
            MsgBox("Incorrect Wall Thickness Entry", MsgBoxStyle.Critical, "Value Entry Error")
            e.Cancel = True
            txtOtherWallThickness.BackColor = Color.Yellow
            Exit Sub
        End Try
    End Sub

    'This sections populates the ANSI pipe inside diameter, OD and wall thickness data
    '----------------------------------------------------------------------------
    Private Sub PopulateANSI_Information()

        ' Runs two queries through the shared adapter: nominal sizes ordered by KeyOrder, then the
        ' schedules for the first size. If either table comes back empty, the Item(0) reads throw.
        Dim dsInfo As New DataSet
        Dim dvInfo As New DataView
        Dim i As Integer
        Dim iRecords As Integer

        'Get Nominal size (OD) data first
        OleDbDaPipes.SelectCommand.CommandText = "SELECT KeyOrder, NomOD, trueOD FROM PipeSize"
        If oledbConnPipes.State = ConnectionState.Closed Then oledbConnPipes.Open()

        OleDbDaPipes.Fill(dsInfo)

        dvInfo.Table = dsInfo.Tables.Item(0)
        dvInfo.Sort = "KeyOrder ASC"
        iRecords = dvInfo.Count

        cboPipeOD.Items.Clear()
        For i = 0 To iRecords - 1
            cboPipeOD.Items.Add(dvInfo.Item(i).Item("NomOD"))
        Next

        ' Selecting the first size may raise cboPipeOD_SelectedIndexChanged, which runs its own
        ' schedule query and recalculation before this method repeats the query.
        cboPipeOD.Text = CType(dvInfo.Item(0).Item("NomOD"), String)

        ' The tables are cleared so that the second Fill into the same DataSet leaves only
        ' schedule rows in Tables(0).
        dsInfo.Tables.Clear()
        dvInfo.Table.Clear()
        oledbConnPipes.Close()

        'Get pipe schedule data now
        OleDbDaPipes.SelectCommand.CommandText = "SELECT pipeschedule.* FROM pipeschedule WHERE nominalod = ?"
        ' OleDb binds parameters by position to the "?" placeholder, so after the clear the single
        ' added value is the only one used and its name is just a label.
        OleDbDaPipes.SelectCommand.Parameters.Clear()
        OleDbDaPipes.SelectCommand.Parameters.AddWithValue("@nominalod", cboPipeOD.Text)
        oledbConnPipes.Open()

        OleDbDaPipes.Fill(dsInfo)
        ' Clearing after the Fill keeps later queries on this adapter, such as the DIN query with
        ' no placeholder, from carrying the value along.
        OleDbDaPipes.SelectCommand.Parameters.Clear()

        dvInfo.Table = dsInfo.Tables.Item(0)
        ' Sorted by ascending wall thickness, index 0 is the thinnest-walled schedule, and its
        ' Diameter becomes the default inside diameter.
        dvInfo.Sort = "wallthickness ASC"
        iRecords = dvInfo.Count
        cboPipeSchedule.Items.Clear()
        For i = 0 To iRecords - 1
            cboPipeSchedule.Items.Add(dvInfo.Item(i).Item("Schedule"))
        Next

        cboPipeSchedule.Text = cboPipeSchedule.Items.Item(0)
        txtInsideDiameter.Text = CStr(dvInfo.Item(0).Item("Diameter"))

        SetupPipeUnitsCombos()

        dsInfo.Dispose()
        dvInfo.Dispose()
        oledbConnPipes.Close()
    End Sub

    'This section populates the DIN pipe data
    '-----------------------------------------
    Private Sub PopulateDIN_Information()
        ' Fills the DN list ordered by keyorder and takes the first row's DN and InsideDia as the
        ' defaults; an empty table makes the Item(0) reads throw.
        Dim dsInfo As New DataSet
        Dim dvInfo As New DataView
        Dim iRecords As Integer
        Dim i As Integer

        OleDbDaPipes.SelectCommand.CommandText = "SELECT pipesdin.* FROM pipesdin"

        ' An open connection is closed and reopened, so each Fill starts on a freshly opened
        ' connection.
        If oledbConnPipes.State = ConnectionState.Closed Then
            oledbConnPipes.Open()
        Else
            oledbConnPipes.Close()
            oledbConnPipes.Open()
        End If

        OleDbDaPipes.Fill(dsInfo)

        dvInfo.Table = dsInfo.Tables.Item(0)
        dvInfo.Sort = "keyorder ASC"
        iRecords = dvInfo.Count

        cboDIN_Number.Items.Clear()

        For i = 0 To iRecords - 1
            cboDIN_Number.Items.Add(dvInfo.Item(i).Item("DN"))
        Next

        cboDIN_Number.Text = CType(dvInfo.Item(0).Item("DN"), String)
        txtInsideDiameter.Text = CType(dvInfo.Item(0).Item("InsideDia"), String)

        SetupPipeUnitsCombos()

        cboPipeUnit.Text = "mm"

        dsInfo.Dispose()
        dvInfo.Dispose()
        oledbConnPipes.Close()
    End Sub

    'This section handles the setup based on selected NPS, actual OD and schedule combo box
    '--------------------------------------------------------------------------------------
    Private Sub cboPipeOD_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPipeOD.SelectedIndexChanged
        ' Reloads the schedules for the newly chosen nominal size in the same way as the second
        ' query in PopulateANSI_Information.
        Dim dsInfo As New DataSet
        Dim dvInfo As New DataView
        Dim iRecords As Integer
        Dim i As Integer

        'Get pipe schedule data now
        OleDbDaPipes.SelectCommand.CommandText = "SELECT pipeschedule.* FROM pipeschedule WHERE nominalod = ?"
        OleDbDaPipes.SelectCommand.Parameters.Clear()
        OleDbDaPipes.SelectCommand.Parameters.AddWithValue("@nominalod", cboPipeOD.Text)

        If oledbConnPipes.State = ConnectionState.Closed Then
            oledbConnPipes.Open()
        Else
            oledbConnPipes.Close()
            oledbConnPipes.Open()
        End If

        OleDbDaPipes.Fill(dsInfo)
        OleDbDaPipes.SelectCommand.Parameters.Clear()

        dvInfo.Table = dsInfo.Tables.Item(0)
        dvInfo.Sort = "wallthickness ASC"
        iRecords = dvInfo.Count
        cboPipeSchedule.Items.Clear()
        For i = 0 To iRecords - 1
            cboPipeSchedule.Items.Add(dvInfo.Item(i).Item("Schedule"))
        Next

        cboPipeSchedule.Text = CType(dvInfo.Item(0).Item("Schedule"), String)
        ' The thinnest schedule's diameter is written before the recalculation below, so the
        ' calculation sees the new pipe.
        txtInsideDiameter.Text = CType(dvInfo.Item(0).Item("Diameter"), String)

        dsInfo.Dispose()
        dvInfo.Dispose()
        oledbConnPipes.Close()

        ' The recalculation runs after the connection is closed, once the new inside diameter is
        ' on the form.
        Call UpdateCalculatedData()

    End Sub

End Class
