' Moves application data between the cApplication object and the form's controls, checks and
' stores it to the database, and runs meter sizing. UpdateFormWithApp copies the object into the
' controls. CollectApplicationData copies the controls back into the object, but only while
' bApplicationChangesMade is True; the handlers at the end of the file set that flag.
' StoreToDatabase and the sizing handler both call CollectApplicationData first, so their checks
' and database writes see the latest input. A completed store clears the flag and disables the
' store buttons until another change is flagged.
Option Strict Off
Option Explicit On

Partial Public Class frmApplication
	Inherits System.Windows.Forms.Form
	
	
	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	' Procedure : UpdateFormWithApp
	' Purpose   : Updates the form with the appplication data
	''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
	'
	Sub UpdateFormWithApp()
		
		' The nine process-condition boxes are emptied here; all of them are filled again from the
		' three process-condition objects after the pipe section.
		txtFlowRateMin.Clear()
		txtFlowRateNom.Clear()
		txtFlowRateMax.Clear()

		txtTemperatureMin.Clear()
		txtTemperatureNom.Clear()
		txtTemperatureMax.Clear()

		txtPressureMin.Clear()
		txtPressureNom.Clear()
		txtPressureMax.Clear()
		
		'Update all of the directory items
		txtApplicationName.Text = cApplication.ApplicationName
		cboFluidType.Text = cApplication.ApplicationFluidType
		cboFluid.Text = cApplication.ApplicationFluid

		'Determine the type of pipe
		Select Case cApplication.cPipeData.ApplicationPipeType
			' ANSI pipe is shown by outside diameter and schedule; the stored inside diameter is
			' displayed as saved and is not recalculated here.
			Case "ANSI Pipe"
				cboTypeOfPipe.Text = cApplication.cPipeData.ApplicationPipeType
				cboPipeOD.Text = cApplication.cPipeData.ApplicationPipeOD
				cboPipeSchedule.Text = cApplication.cPipeData.ApplicationPipeSchedule
				txtInsideDiameter.Text = cApplication.cPipeData.PipeInsideDiameter
				cboPipeUnit.Text = cApplication.cPipeData.ApplicationPipeUnits
				
				
			' DIN pipe is shown by its DN number plus the stored inside diameter.
			Case "DIN Pipe"
				cboTypeOfPipe.Text = cApplication.cPipeData.ApplicationPipeType
				cboDIN_Number.Text = cApplication.cPipeData.DIN_Number
				txtInsideDiameter.Text = cApplication.cPipeData.PipeInsideDiameter
				cboPipeUnit.Text = cApplication.cPipeData.ApplicationPipeUnits
				
				
			' For Other pipe the stored inside diameter goes into both the Other box and the
			' shared inside-diameter box.
			Case "Other"
				cboTypeOfPipe.Text = cApplication.cPipeData.ApplicationPipeType
				txtOtherInsideDiameter.Text = cApplication.cPipeData.PipeInsideDiameter
				txtOtherWallThickness.Text = cApplication.cPipeData.AppOtherWallThick
				txtOtherOutsideDia.Text = cApplication.cPipeData.AppOtherOutsideDia
				txtInsideDiameter.Text = cApplication.cPipeData.PipeInsideDiameter
				cboPipeUnit.Text = cApplication.cPipeData.ApplicationPipeUnits
				
		End Select
		
		txtFlowRateMin.Text = cApplication.cProcessCondMin.FlowRateValue
		txtFlowRateNom.Text = cApplication.cProcessCondNom.FlowRateValue
        txtFlowRateMax.Text = cApplication.cProcessCondMax.FlowRateValue
		
		' Flow unit and time are read from the Max object only; CollectApplicationData writes one
		' combo value into all three objects, so they match when the data came from there.
		cboFlowRateUnit.Text = cApplication.cProcessCondMax.FlowRateUnit
		
		cboFlowRateTime.Text = cApplication.cProcessCondMax.FlowRateTime

        txtTemperatureMin.Text = cApplication.cProcessCondMin.TemperatureValue
        txtTemperatureNom.Text = cApplication.cProcessCondNom.TemperatureValue
        txtTemperatureMax.Text = cApplication.cProcessCondMax.TemperatureValue

        ' Temperature unit is also read from Max, for the same reason.
        cboTemperatureUnits.Text = cApplication.cProcessCondMax.TemperatureUnit

        txtPressureMin.Text = cApplication.cProcessCondMin.PressureValue
        txtPressureNom.Text = cApplication.cProcessCondNom.PressureValue
        txtPressureMax.Text = cApplication.cProcessCondMax.PressureValue

        ' Pressure unit and the gauge/absolute choice are read from Nom; CollectApplicationData
        ' gives all three objects the same value.
        cboPressureUnit.Text = cApplication.cProcessCondNom.PressureUnit

        cboAbsoluteGuage.Text = cApplication.cProcessCondNom.PressureGuageAbsolute

	End Sub
	
	''' <summary>
	''' Both the button and this handler only delegate to StoreToDatabase.
	''' </summary>
	Private Sub btnDatabaseStore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDatabaseStore.Click
		StoreToDatabase()
	End Sub
	
	''' <summary>
	''' Steps run in a fixed order: collect input, check required fields, make sure there is a name,
	''' offer to link a customer, then write the tables. A failed check exits before any table is
	''' written.
	''' </summary>
	Private Sub StoreToDatabase()
		
		'Collect the application data
		CollectApplicationData()
		
		' For Steam the required fields depend on the fluid. Saturated Pressure needs flow and
		' pressure, Saturated Temperature needs flow and temperature, and every other case needs
		' all nine. Example: Steam with Saturated Pressure and empty temperature boxes passes this
		' check.
		If cboFluidType.Text = "Steam" Then
			Select Case cboFluid.Text
				
				Case "Saturated Pressure"
					If txtFlowRateMin.Text = "" Or txtFlowRateNom.Text = "" Or txtFlowRateMax.Text = "" Or txtPressureMin.Text = "" Or txtPressureNom.Text = "" Or txtPressureMax.Text = "" Then
						MsgBox("Not all of the process parameters have been entered." & vbCr & "Enter all of the process parameters.", MsgBoxStyle.Critical, "Process Parameter Error")
						Exit Sub
					End If
				Case "Saturated Temperature"
					If txtFlowRateMin.Text = "" Or txtFlowRateNom.Text = "" Or txtFlowRateMax.Text = "" Or txtTemperatureMin.Text = "" Or txtTemperatureNom.Text = "" Or txtTemperatureMax.Text = "" Then
						MsgBox("Not all of the process parameters have been entered." & vbCr & "Enter all of the process parameters.", MsgBoxStyle.Critical, "Process Parameter Error")
						Exit Sub
					End If
				Case Else
					If txtFlowRateMin.Text = "" Or txtFlowRateNom.Text = "" Or txtFlowRateMax.Text = "" Or txtTemperatureMin.Text = "" Or txtTemperatureNom.Text = "" Or txtTemperatureMax.Text = "" Or txtPressureMin.Text = "" Or txtPressureNom.Text = "" Or txtPressureMax.Text = "" Then
						MsgBox("Not all of the process parameters have been entered." & vbCr & "Enter all of the process parameters.", MsgBoxStyle.Critical, "Process Parameter Error")
						Exit Sub
					End If
			End Select
		Else
			If txtFlowRateMin.Text = "" Or txtFlowRateNom.Text = "" Or txtFlowRateMax.Text = "" Or txtTemperatureMin.Text = "" Or txtTemperatureNom.Text = "" Or txtTemperatureMax.Text = "" Or txtPressureMin.Text = "" Or txtPressureNom.Text = "" Or txtPressureMax.Text = "" Then
				MsgBox("Not all of the process parameters have been entered." & vbCr & "Enter all of the process parameters.", MsgBoxStyle.Critical, "Process Parameter Error")
				Exit Sub
			End If
		End If
		
		
		'Verify Application Name has been entered or stored
		If cApplication.ApplicationIndex.ToString = "" Then
			' Asks for a name only when the application has no index. InputBox returns an empty
			' string on Cancel, so cancelling reaches the error below and nothing is saved.
			cApplication.ApplicationName = InputBox("Please Enter An Application Name", "Application Name")
			txtApplicationName.Text = cApplication.ApplicationName.ToString
			If cApplication.ApplicationName.ToString = "" Then
				MsgBox("Cannot save application data without an Application Name", MsgBoxStyle.Critical, "Input Error")
				Exit Sub
			End If
		End If
		
		'Verify that a customer record is associated with this application
		If cCustomer.CustomerIndex = "" Then
			' Linking a customer is optional. Answering No, or closing the dialog without the OK
			' result, still goes on to save with no customer.
			Dim r As MsgBoxResult = MsgBox("A customer is not associatied with this application." & Chr(13) & "Associate a customer?", MsgBoxStyle.YesNo, "Associate a customer")
			If r = vbYes Then
				Dim frmCustDlg As New frmDataBaseOpen
				frmCustDlg.DataGrid1.DataSource = frmCustDlg.dsDataSetCustomer.Customer
				frmCustDlg.ShowDialog()
				If frmCustDlg.btnOpen.DialogResult = Windows.Forms.DialogResult.OK Then
					' The grid's current row index is turned into a customer index, and that
					' customer record is then read into cCustomer.
					Dim iRowSelected As Integer = cCustomer.GetCustomerIndex(OleDbConNewApps, OleDbDaNewApps, frmCustDlg.DataGrid1.CurrentRowIndex)
					cCustomer.ReadCustomerInformation(OleDbConNewApps, OleDbDaNewApps, iRowSelected)
				End If
				' A form shown with ShowDialog is not disposed when it closes, so it is disposed
				' here.
				frmCustDlg.Dispose()
			End If
		End If

        ' Create new application information records in the database
		UpdateApplicationTable(OleDbConNewAppUpdate, OleDbDaApplication)
		' All writes use the OleDbConNewAppUpdate connection. The three process-parameter writes
		' share one adapter and run one after another.
		UpdatePipeTable(OleDbConNewAppUpdate, OleDbDaAppPipes)
		UpdateProcessParametersFlowRate(OleDbConNewAppUpdate, OleDbDaProcessParams)
		UpdateProcessParametersTemperature(OleDbConNewAppUpdate, OleDbDaProcessParams)
		UpdateProcessParametersPressure(OleDbConNewAppUpdate, OleDbDaProcessParams)
		' At most one fluid-specific table is written, chosen by fluid type; any other fluid type
		' writes none.
		If cboFluidType.Text = "Other Gas" Then
			UpdateOtherGasParameters(OleDbConNewAppUpdate, OleDbDaOtherGas)
		ElseIf cboFluidType.Text = "Other Liquid" Then 
			UpdateOtherLiquidParameters(OleDbConNewAppUpdate, OleDbDaOtherLiquids)
		ElseIf cboFluidType.Text = "Liquified Gas" Then 
			UpdateLiquifiedGasParameters(OleDbConNewAppUpdate, OleDbDaLiquifiedGas)
		End If
        ' Create a new set of specified meters records for this application
        If Not colSpecifiedMeters Is Nothing Then
            ' Specified meters and their accessories are saved only when the collection exists and
            ' holds at least one item.
            If colSpecifiedMeters.Count > 0 Then
                SaveSpecifiedMeters(OleDbConNewAppUpdate, OleDbDaSpecMeters)
                SaveSpecifiedAccessories(OleDbConNewAppUpdate, OleDbDaAccessories)
            End If
        End If

		' With the flag cleared, later calls to CollectApplicationData return without reading the
		' controls until a change handler sets it again.
		bApplicationChangesMade = False
        btnDatabaseStore.Enabled = False
        ToolBar1.Buttons(6).Enabled = False

    End Sub

    ''' <summary>
    ''' Reuses the open dialog with relabelled buttons, bound to the application review table. This
    ''' method deletes nothing itself; it only shows the dialog and disposes it.
    ''' </summary>
    Private Sub mnuDeleteApplication_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteApplication.Click

        Dim frmCustDlg As New frmDataBaseOpen
        frmCustDlg.btnOpen.Text = "Delete"
        frmCustDlg.btnCancel.Text = "Close"
        frmCustDlg.Text = "Delete From Database"
        frmCustDlg.DataGrid1.PreferredColumnWidth = 100
        frmCustDlg.DataGrid1.DataSource = frmCustDlg.dsApplicationReview.Application
        frmCustDlg.DataGrid1.CaptionText = "Applications"
        frmCustDlg.ShowDialog()
        frmCustDlg.Dispose()

    End Sub

    ''' <summary>
    ''' Handles both the button and the menu item.
    ''' </summary>
    Private Sub btnSizeMeters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSizeMeters.Click, mnuSizeMeters.Click

        Try
            CollectApplicationData()
            ' Each of the three temperatures is converted to deg F and compared with
            ' MAXIMUM_TEMPERATURE; if any one is above it, sizing is blocked.
            If ConvertTemperatureTo("deg F", cApplication.cProcessCondMin) > MAXIMUM_TEMPERATURE Or ConvertTemperatureTo("deg F", cApplication.cProcessCondNom) > MAXIMUM_TEMPERATURE Or ConvertTemperatureTo("deg F", cApplication.cProcessCondMax) > MAXIMUM_TEMPERATURE Then
                MsgBox("Temperature value cannot exceed 750.0°F (398.88°C)" & vbCrLf & "Change the maximum temperature input to less than 750.0°F (398.88°C)", MsgBoxStyle.Critical, "Temperature Input Error")
            Else
                SizeMeters()
            End If
        Catch Ex As Exception
            ' Any exception from collecting input, converting temperatures or sizing ends up here,
            ' with its message appended.
            MsgBox("Unknown error in meter inputs." & vbCrLf & "Check meter specification inputs." & vbCrLf & Ex.Message, MsgBoxStyle.Critical, "Meter Input Error")
        End Try

        ' The arrow cursor is restored here as well, because SizeMeters sets the wait cursor and
        ' an exception would skip its own reset.
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Builds a fresh result collection, runs the insertion and inline meter lookups, sizes the
    ''' meters, fills the grid, then rearranges the form to show the results.
    ''' </summary>
    Private Sub SizeMeters()

        Me.Cursor = Cursors.WaitCursor

        'Create the collection class for the sized meters
        If colSizedMeters Is Nothing Then
            ' A new collection is created on every run, so results from an earlier sizing do not
            ' pile up.
            colSizedMeters = New Collection
        Else
            colSizedMeters = Nothing
            colSizedMeters = New Collection
        End If

        'Determine the possible insertion meter options
        GetInsertionMeter(oledbConnPipes, OleDbDaPipes)
        'Determine the applicable inline meter body sizes
        GetInlineMeter(OleDbConMeters, OleDbDaMeters)
        'Size the meters
        DoSizing()
        'Fill the gridview control on frmDataEntry - gbSizedMeters
        FillDataGrid(dgvSizedMeters, colSizedMeters)

        ' The process-conditions group moves up to the name label's position, and the results
        ' group sits 5 pixels below it and fills down to 5 pixels above the status bar. Example:
        ' group top 40 and height 200 give a results top of 245; with the status bar at 600 its
        ' height is 600-245-5 = 350, and the grid inside is 330 high.
        gbProcessConditions.Top = lblApplicationName.Top
        gbProcessConditions.Left = gbPipingConfiguration.Left

        gbSizedMeters.Top = gbProcessConditions.Top + gbProcessConditions.Height + 5
        gbSizedMeters.Left = gbProcessConditions.Left
        gbSizedMeters.Width = gbProcessConditions.Width
        gbSizedMeters.Height = sbStatus.Top - gbSizedMeters.Top - 5

        With dgvSizedMeters
            .Width = gbSizedMeters.Width - 20
            .Height = gbSizedMeters.Height - 30
            .Top = 20
            .Left = 10
        End With

        gbSizedMeters.Visible = True
        lblApplicationName.Visible = False
        txtApplicationName.Visible = False

        btnAddEditFluid.Text = "Application"
        ' The Add/Edit button is relabelled Application and given an icon loaded from the Icons
        ' folder under the startup path. FromFile throws if the file is missing, and the caller's
        ' Catch reports it.
        btnAddEditFluid.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/Icons/application.ico")
        btnAddEditFluid.Enabled = True

        btnCustomer.Visible = False

        ' Status panel 0 describes the pipe; for any other pipe type it keeps its previous text.
        Select Case cApplication.cPipeData.ApplicationPipeType
            Case "ANSI Pipe"
                sbStatus.Panels(0).Text = cApplication.cPipeData.ApplicationPipeOD.ToString & " "
                sbStatus.Panels(0).Text = sbStatus.Panels(0).Text & "Schedule " & cApplication.cPipeData.ApplicationPipeSchedule.ToString
            Case "DIN Pipe"
                sbStatus.Panels(0).Text = "DN " & CStr(cApplication.cPipeData.DIN_Number) & " "
                sbStatus.Panels(0).Text = sbStatus.Panels(0).Text & "Inside Diameter = " & CStr(cApplication.cPipeData.PipeInsideDiameter)
            Case "Other"
                sbStatus.Panels(0).Text = "Other Pipe, Inside Diameter = " & CStr(cApplication.cPipeData.PipeInsideDiameter) & " "
                sbStatus.Panels(0).Text = sbStatus.Panels(0).Text & cApplication.cPipeData.ApplicationPipeUnits
        End Select
        sbStatus.Panels(1).Text = "Choose a meter that will fit your application"

        ' Specify Meter is disabled after each sizing run.
        btnSpecifyMeter.Enabled = False
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Copies the control values back into cApplication and its pipe and process-condition objects.
    ''' </summary>
    Private Sub CollectApplicationData()

        'Abort if changes have not been made
        If bApplicationChangesMade = False Then
            ' When no change is flagged, cApplication keeps its current values, for example those
            ' shown by UpdateFormWithApp.
            Exit Sub
        End If
        ' Stores the items selected to the variable in the class module
        cApplication.ApplicationFluidType = cboFluidType.Text
        cApplication.ApplicationFluid = cboFluid.Text
        cApplication.cPipeData.ApplicationPipeType = cboTypeOfPipe.Text
        Select Case cboTypeOfPipe.Text
            ' Only the ANSI branch zeroes the DIN and Other fields; the DIN and Other branches
            ' leave the other pipe types' fields as they were.
            Case "ANSI Pipe"
                cApplication.cPipeData.ApplicationPipeOD = cboPipeOD.Text
                cApplication.cPipeData.ApplicationPipeSchedule = cboPipeSchedule.Text
                cApplication.cPipeData.PipeInsideDiameter = txtInsideDiameter.Text
                cApplication.cPipeData.DIN_Number = 0
                cApplication.cPipeData.AppOtherWallThick = 0.0
                cApplication.cPipeData.AppOtherOutsideDia = 0.0
            Case "DIN Pipe"
                cApplication.cPipeData.DIN_Number = cboDIN_Number.Text
                cApplication.cPipeData.PipeInsideDiameter = txtInsideDiameter.Text
            Case "Other"
                cApplication.cPipeData.PipeInsideDiameter = txtOtherInsideDiameter.Text
                cApplication.cPipeData.AppOtherWallThick = txtOtherWallThickness.Text
                cApplication.cPipeData.AppOtherOutsideDia = txtOtherOutsideDia.Text
        End Select
        ' Pipe units are copied for every pipe type, including types not listed above.
        cApplication.cPipeData.ApplicationPipeUnits = cboPipeUnit.Text
        Try
            ' With Option Strict Off the text is converted implicitly. Text that cannot be
            ' converted, such as "" or "abc", throws, and the Catch stores 1.0 for flow;
            ' temperature and pressure fall back to 0.0.
            cApplication.cProcessCondMin.FlowRateValue = txtFlowRateMin.Text
        Catch
            cApplication.cProcessCondMin.FlowRateValue = 1.0#
        End Try
        Try
            cApplication.cProcessCondNom.FlowRateValue = txtFlowRateNom.Text
        Catch
            cApplication.cProcessCondNom.FlowRateValue = 1.0#
        End Try
        Try
            cApplication.cProcessCondMax.FlowRateValue = txtFlowRateMax.Text
        Catch
            cApplication.cProcessCondMax.FlowRateValue = 1.0#
        End Try
        ' One unit combo fills all three condition objects, so Min, Nom and Max always share the
        ' flow unit and time.
        cApplication.cProcessCondMin.FlowRateUnit = cboFlowRateUnit.Text
        cApplication.cProcessCondNom.FlowRateUnit = cboFlowRateUnit.Text
        cApplication.cProcessCondMax.FlowRateUnit = cboFlowRateUnit.Text
        cApplication.cProcessCondMin.FlowRateTime = cboFlowRateTime.Text
        cApplication.cProcessCondNom.FlowRateTime = cboFlowRateTime.Text
        cApplication.cProcessCondMax.FlowRateTime = cboFlowRateTime.Text
        Try
            cApplication.cProcessCondMin.TemperatureValue = txtTemperatureMin.Text
        Catch
            cApplication.cProcessCondMin.TemperatureValue = 0.0#
        End Try
        Try
            cApplication.cProcessCondNom.TemperatureValue = txtTemperatureNom.Text
        Catch
            cApplication.cProcessCondNom.TemperatureValue = 0.0#
        End Try
        Try
            cApplication.cProcessCondMax.TemperatureValue = txtTemperatureMax.Text
        Catch
            cApplication.cProcessCondMax.TemperatureValue = 0.0#
        End Try
        cApplication.cProcessCondMin.TemperatureUnit = cboTemperatureUnits.Text
        cApplication.cProcessCondNom.TemperatureUnit = cboTemperatureUnits.Text
        cApplication.cProcessCondMax.TemperatureUnit = cboTemperatureUnits.Text
        Try
            cApplication.cProcessCondMin.PressureValue = txtPressureMin.Text
        Catch
            cApplication.cProcessCondMin.PressureValue = 0.0#
        End Try
        Try
            cApplication.cProcessCondNom.PressureValue = txtPressureNom.Text
        Catch
            cApplication.cProcessCondNom.PressureValue = 0.0#
        End Try
        Try
            cApplication.cProcessCondMax.PressureValue = txtPressureMax.Text
        Catch
            cApplication.cProcessCondMax.PressureValue = 0.0#
        End Try
        cApplication.cProcessCondMin.PressureUnit = cboPressureUnit.Text
        cApplication.cProcessCondNom.PressureUnit = cboPressureUnit.Text
        cApplication.cProcessCondMax.PressureUnit = cboPressureUnit.Text
        ' The gauge/absolute choice is likewise copied into all three objects.
        cApplication.cProcessCondMin.PressureGuageAbsolute = cboAbsoluteGuage.Text
        cApplication.cProcessCondNom.PressureGuageAbsolute = cboAbsoluteGuage.Text
        cApplication.cProcessCondMax.PressureGuageAbsolute = cboAbsoluteGuage.Text

    End Sub

    ''' <summary>
    ''' These handlers only set the change flag; this file gives only these four combos and the
    ''' wall-thickness box a handler that sets it.
    ''' </summary>
    Private Sub cboFluidType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFluidType.Click
        bApplicationChangesMade = True
    End Sub

    Private Sub cboFluid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFluid.Click
        bApplicationChangesMade = True
    End Sub

    Private Sub txtOtherWallThickness_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOtherWallThickness.TextChanged
        bApplicationChangesMade = True
    End Sub

    Private Sub cboDIN_Number_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDIN_Number.Click
        bApplicationChangesMade = True
    End Sub

    Private Sub cboTypeOfPipe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypeOfPipe.Click
        bApplicationChangesMade = True
    End Sub

End Class
