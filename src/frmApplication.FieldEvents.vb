' Reacts to edits and focus changes on the application form, and loads a saved application from
' the database. The minimum, nominal and maximum text boxes push values upward when focus leaves
' them, or prefill downward when focus enters them, so that each range tends to stay ordered. Unit
' combo boxes and the outside-diameter box rerun UpdateCalculatedData, and TextChanged handlers
' set bApplicationChangesMade. GotFocus handlers write a current-step and a next-step hint to the
' status bar, and turn cut, copy and paste on for text boxes and off for combo boxes.
' LoadFromDatabase uses the changes flag to offer a save, then LoadApplicationFromDatabase fills
' cApplication, cCustomer and colSpecifiedMeters, and SetupSpecifyForm opens the specified-meter
' dialog for the first loaded meter.
#Region " Imports "

Imports System.Math
Imports System.Data.OleDb

#End Region

Partial Public Class frmApplication
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toolbar whose button 6 is enabled and disabled together with btnDatabaseStore, and whose
    ''' buttons 8, 9 and 10 are switched together with the Cut, Copy and Paste menu items.
    ''' </summary>
    Friend WithEvents ToolBar1 As System.Windows.Forms.ToolBar
    ''' <summary>
    ''' Adapter paired with OleDbConNewApps when reading the customer, pipe and process-condition
    ''' records of a loaded application.
    ''' </summary>
    Friend WithEvents OleDbDaNewApps As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Adapter handed to GetSpecifiedMeterInformation along with OleDbDaSpecMeters when a loaded
    ''' application's meters are read.
    ''' </summary>
    Friend WithEvents OleDbDaAccessories As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' The three edit menu items are enabled by text-box GotFocus handlers and disabled by
    ''' combo-box GotFocus handlers.
    ''' </summary>
    Friend WithEvents mnuCut As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPaste As System.Windows.Forms.MenuItem
    Friend WithEvents mnuCopy As System.Windows.Forms.MenuItem

#Region " Form - Flow Rate Events "

    ''' <summary>
    ''' Keeps the nominal flow rate at least as large as the minimum once the minimum box is left;
    ''' for example, a minimum of "50" and a nominal of "40" changes the nominal to "50". A blank
    ''' minimum leaves the nominal untouched.
    ''' </summary>
    Private Sub txtFlowRateMin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFlowRateMin.LostFocus
        Try
            If Trim(txtFlowRateMin.Text) <> "" Then
                ' CDbl throws when either text is not a number, for example when the nominal box
                ' is blank, and the Catch then copies the minimum into the nominal box.
                If CDbl(txtFlowRateMin.Text) > CDbl(txtFlowRateNom.Text) Then
                    txtFlowRateNom.Text = txtFlowRateMin.Text
                End If
            End If
        Catch
            txtFlowRateNom.Text = txtFlowRateMin.Text
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the maximum flow rate at least as large as the nominal; for example, a nominal of
    ''' "120" and a maximum of "100" changes the maximum to "120".
    ''' </summary>
    Private Sub txtFlowRateNom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFlowRateNom.LostFocus
        Try
            If Trim(txtFlowRateNom.Text) <> "" Then
                If CDbl(txtFlowRateNom.Text) > CDbl(txtFlowRateMax.Text) Then
                    txtFlowRateMax.Text = txtFlowRateNom.Text
                End If
            Else
                ' A blank nominal is filled from the maximum instead of being compared with it.
                txtFlowRateNom.Text = txtFlowRateMax.Text
            End If
        Catch
            ' Reached when either value fails to convert, for example when the maximum is blank;
            ' the nominal text then overwrites the maximum.
            txtFlowRateMax.Text = txtFlowRateNom.Text
        End Try

    End Sub

#End Region

#Region " Form - Temperature Events "

    Private Sub txtTemperatureMin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTemperatureMin.LostFocus
        Try
        Catch
            txtTemperatureNom.Text = txtTemperatureMin.Text
        End Try
    End Sub

    Private Sub txtTemperatureNom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTemperatureNom.LostFocus
        Try
        Catch
            txtTemperatureMax.Text = txtTemperatureNom.Text
        End Try
    End Sub

#End Region

#Region " Form - Pressure Events "

    Private Sub txtPressureMin_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPressureMin.LostFocus
        Try
        Catch
            txtPressureNom.Text = txtPressureMin.Text
        End Try


    End Sub

    Private Sub txtPressureNom_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPressureNom.LostFocus
        Try
        Catch
            txtPressureMax.Text = txtPressureNom.Text
        End Try
    End Sub

#End Region

#Region " Form - CBO Events "

    ''' <summary>
    ''' Every unit change, including the flow time base, temperature units, pressure units and the
    ''' absolute/gauge choice, reruns UpdateCalculatedData so the derived values follow the newly
    ''' selected units.
    ''' </summary>
    Private Sub cboFlowRateUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFlowRateUnit.SelectedIndexChanged
        UpdateCalculatedData()
    End Sub

    Private Sub cboFlowRateTime_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFlowRateTime.SelectedIndexChanged
        UpdateCalculatedData()
    End Sub

    Private Sub cboTemperatureUnits_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTemperatureUnits.SelectedIndexChanged
        UpdateCalculatedData()
    End Sub

    Private Sub cboPressureUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPressureUnit.SelectedIndexChanged
        UpdateCalculatedData()
    End Sub

    Private Sub cboAbsoluteGuage_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAbsoluteGuage.SelectedIndexChanged
        UpdateCalculatedData()
    End Sub

#End Region

#Region " Form - Closing Event "

    ''' <summary>
    ''' When the form closes, it releases its references to the application, defaults, customer and
    ''' both meter collections, then disposes the four datasets.
    ''' </summary>
    Private Sub frmApplication_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        'Destroy all the CLASS objects.
        cApplication = Nothing
        cDefaults = Nothing
        cCustomer = Nothing
        colSizedMeters = Nothing
        colSpecifiedMeters = Nothing

        'Close all the dataset connections
        dsgDataSetUnits.Dispose()
        dsgDataSetMeters.Dispose()
        dsDataSetM22Features.Dispose()
        dsDataSetM23Features.Dispose()

    End Sub

#End Region

#Region " Form - Pipe Unit Event Handlers "

    ''' <summary>
    ''' Unlike the other unit handlers, any exception thrown by UpdateCalculatedData is caught and
    ''' discarded here, so no error reaches the user from a pipe-unit change.
    ''' </summary>
    Private Sub cboPipeUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPipeUnit.SelectedIndexChanged
        Try
            UpdateCalculatedData()
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Recalculates on every keystroke in the outside-diameter box, so partial entries such as "2."
    ''' reach UpdateCalculatedData; its exceptions are swallowed in the same way.
    ''' </summary>
    Private Sub txtOtherOutsideDia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOtherOutsideDia.TextChanged
        Try
            UpdateCalculatedData()
        Catch
        End Try

    End Sub

#End Region

#Region " Form - TXT Events "

    ''' <summary>
    ''' Each of these TextChanged handlers marks the application as modified, and LoadFromDatabase
    ''' reads that flag to decide whether to offer a save. The flag is set whenever the text
    ''' changes, including when code rather than the user assigns it.
    ''' </summary>
    Private Sub txtFlowRateMax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFlowRateMax.TextChanged
        bApplicationChangesMade = True
    End Sub

    Private Sub txtTemperatureMax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTemperatureMax.TextChanged
        bApplicationChangesMade = True
    End Sub

    Private Sub txtPressureMax_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPressureMax.TextChanged
        bApplicationChangesMade = True
    End Sub

    Private Sub txtFlowRateNom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFlowRateNom.TextChanged
        bApplicationChangesMade = True
    End Sub

    Private Sub txtTemperatureNom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTemperatureNom.TextChanged
        bApplicationChangesMade = True
    End Sub

    Private Sub txtPressureNom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPressureNom.TextChanged
        bApplicationChangesMade = True
    End Sub

    Private Sub txtTemperatureMin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTemperatureMin.TextChanged
        bApplicationChangesMade = True
    End Sub

    Private Sub txtPressureMin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPressureMin.TextChanged
        bApplicationChangesMade = True
    End Sub

    Private Sub txtOtherInsideDiameter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOtherInsideDiameter.TextChanged
        bApplicationChangesMade = True
    End Sub

    Private Sub txtApplicationName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtApplicationName.TextChanged
        bApplicationChangesMade = True
    End Sub

#End Region

#Region " Form - GotFocus Events "

    ''' <summary>
    ''' Each GotFocus handler puts what to do in this control into status panel 0 and the next step
    ''' into panel 1. It then enables the edit toolbar buttons and menu items for text boxes, or
    ''' disables them for combo boxes.
    ''' </summary>
    Private Sub txtApplicationName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtApplicationName.GotFocus

        sbStatus.Panels(0).Text = "Enter a name for the application"
        sbStatus.Panels(1).Text = "Next, Select a fluid"
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    Private Sub cboFluidType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFluidType.GotFocus
        sbStatus.Panels(0).Text = "Select a type of fluid from the list"
        sbStatus.Panels(1).Text = "Next, Select a specific fluid, or set the pipe size"
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        mnuCut.Enabled = False
        mnuCopy.Enabled = False
        mnuPaste.Enabled = False
    End Sub

    Private Sub cboTypeOfPipe_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypeOfPipe.GotFocus
        sbStatus.Panels(0).Text = "Select a type of pipe"
        sbStatus.Panels(1).Text = "Next, set the size of the pipe"
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        mnuCut.Enabled = False
        mnuCopy.Enabled = False
        mnuPaste.Enabled = False
    End Sub

    Private Sub cboPipeOD_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPipeOD.GotFocus
        sbStatus.Panels(0).Text = "Find the ID of your pipe"
        sbStatus.Panels(1).Text = "Next, select the pipe schedule"
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        mnuCut.Enabled = False
        mnuCopy.Enabled = False
        mnuPaste.Enabled = False
    End Sub

    Private Sub cboPipeSchedule_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPipeSchedule.GotFocus
        sbStatus.Panels(0).Text = "Set the pipe schedule"
        sbStatus.Panels(1).Text = "Next, enter the process parameters"
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        mnuCut.Enabled = False
        mnuCopy.Enabled = False
        mnuPaste.Enabled = False
    End Sub

    Private Sub txtFlowRateMin_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFlowRateMin.GotFocus
        sbStatus.Panels(0).Text = "Enter the minimum flow rate"
        sbStatus.Panels(1).Text = "Next, hit TAB to move to the next box"
        ' Selecting all the text lets a typed value replace the old one without clearing the box
        ' first.
        txtFlowRateMin.SelectAll()
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    Private Sub txtFlowRateNom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFlowRateNom.GotFocus
        sbStatus.Panels(0).Text = "Enter the nominal flow rate"
        sbStatus.Panels(1).Text = "Next, hit TAB to move to the next box"
        txtFlowRateNom.SelectAll()
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    Private Sub txtFlowRateMax_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFlowRateMax.GotFocus
        sbStatus.Panels(0).Text = "Enter the maximum flow rate"
        sbStatus.Panels(1).Text = "Next, hit TAB to move to the next box"
        txtFlowRateMax.SelectAll()
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    Private Sub cboFlowRateUnit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFlowRateUnit.GotFocus
        sbStatus.Panels(0).Text = "Choose the flow units"
        sbStatus.Panels(1).Text = "Next, enter the temperatures"
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        mnuCut.Enabled = False
        mnuCopy.Enabled = False
        mnuPaste.Enabled = False
    End Sub

    Private Sub txtTemperatureMin_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTemperatureMin.GotFocus
        sbStatus.Panels(0).Text = "Enter the minimum temperature"
        sbStatus.Panels(1).Text = "Next, hit TAB to move to the next box"
        txtTemperatureMin.SelectAll()
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    Private Sub txtTemperatureNom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTemperatureNom.GotFocus
        sbStatus.Panels(0).Text = "Enter the nominal temperature"
        sbStatus.Panels(1).Text = "Next, hit TAB to move to the next box"
        ' A blank nominal temperature is prefilled from the minimum; for example, a minimum of
        ' "20" makes the nominal show "20" already selected, so tabbing past keeps it unless the
        ' user types over it.
        If Trim(txtTemperatureNom.Text) = "" Then txtTemperatureNom.Text = txtTemperatureMin.Text
        txtTemperatureNom.SelectAll()
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    Private Sub txtTemperatureMax_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTemperatureMax.GotFocus
        sbStatus.Panels(0).Text = "Enter the maximum temperature"
        sbStatus.Panels(1).Text = "Next, hit TAB to move to the next box"
        ' In the same way, a blank maximum takes the nominal, so the minimum, nominal and maximum
        ' fill in tab order from the first value entered.
        If Trim(txtTemperatureMax.Text) = "" Then txtTemperatureMax.Text = txtTemperatureNom.Text
        txtTemperatureMax.SelectAll()
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    Private Sub cboTemperatureUnits_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTemperatureUnits.GotFocus
        sbStatus.Panels(0).Text = "Choose the temperature units"
        sbStatus.Panels(1).Text = "Next, enter the pressures"
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        mnuCut.Enabled = False
        mnuCopy.Enabled = False
        mnuPaste.Enabled = False
    End Sub

    Private Sub txtPressureMin_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPressureMin.GotFocus
        sbStatus.Panels(0).Text = "Enter the minimum pressure"
        sbStatus.Panels(1).Text = "Next, hit TAB to move to the next box"
        txtPressureMin.SelectAll()
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    Private Sub txtPressureNom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPressureNom.GotFocus
        sbStatus.Panels(0).Text = "Enter the nominal pressure"
        sbStatus.Panels(1).Text = "Next, hit TAB to move to the next box"
        ' Pressure uses the same prefill chain as temperature: a blank nominal takes the minimum.
        If Trim(txtPressureNom.Text) = "" Then txtPressureNom.Text = txtPressureMin.Text
        txtPressureNom.SelectAll()
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    Private Sub txtPressureMax_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPressureMax.GotFocus
        sbStatus.Panels(0).Text = "Enter the maximum pressure"
        sbStatus.Panels(1).Text = "Next, hit TAB to move to the next box"
        ' A blank maximum pressure takes the nominal, completing the chain.
        If Trim(txtPressureMax.Text) = "" Then txtPressureMax.Text = txtPressureNom.Text
        txtPressureMax.SelectAll()
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    Private Sub cboPressureUnit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPressureUnit.GotFocus
        sbStatus.Panels(0).Text = "Choose the pressure units"
        sbStatus.Panels(1).Text = "Next, click the Size Meter button"
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        mnuCut.Enabled = False
        mnuCopy.Enabled = False
        mnuPaste.Enabled = False
    End Sub

    ''' <summary>
    ''' Shows the same hints as the pressure-unit combo box.
    ''' </summary>
    Private Sub cboAbsoluteGuage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAbsoluteGuage.GotFocus
        sbStatus.Panels(0).Text = "Choose the pressure units"
        sbStatus.Panels(1).Text = "Next, click the Size Meter button"
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        mnuCut.Enabled = False
        mnuCopy.Enabled = False
        mnuPaste.Enabled = False
    End Sub

    Private Sub cboFlowRateTime_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFlowRateTime.GotFocus
        sbStatus.Panels(0).Text = "Choose the flow units"
        sbStatus.Panels(1).Text = "Next, enter the temperatures"
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        mnuCut.Enabled = False
        mnuCopy.Enabled = False
        mnuPaste.Enabled = False
    End Sub

    Private Sub cboDIN_Number_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDIN_Number.GotFocus
        sbStatus.Panels(0).Text = "Set the DN number to choose a size"
        sbStatus.Panels(1).Text = "Next, enter the process parameters"
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        mnuCut.Enabled = False
        mnuCopy.Enabled = False
        mnuPaste.Enabled = False
    End Sub

    Private Sub txtInsideDiameter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInsideDiameter.GotFocus
        sbStatus.Panels(0).Text = "Enter the inside diameter of the pipe"
        sbStatus.Panels(1).Text = "Next, enter the process parameters"
        txtInsideDiameter.SelectAll()
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    ''' <summary>
    ''' Unlike the other inside-diameter box, the hint here points next to the wall thickness, which
    ''' in turn points to the pipe dimension units.
    ''' </summary>
    Private Sub txtOtherInsideDiameter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOtherInsideDiameter.GotFocus
        sbStatus.Panels(0).Text = "Enter the inside diameter of the pipe"
        sbStatus.Panels(1).Text = "Next, enter the pipe wall thickness"
        txtOtherInsideDiameter.SelectAll()
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    Private Sub cboPipeUnit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPipeUnit.GotFocus
        sbStatus.Panels(0).Text = "Select the pipe dimension units"
        sbStatus.Panels(1).Text = "Next, enter the process parameters"
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        mnuCut.Enabled = False
        mnuCopy.Enabled = False
        mnuPaste.Enabled = False
    End Sub

    Private Sub txtOtherWallThickness_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOtherWallThickness.GotFocus
        sbStatus.Panels(0).Text = "Enter the pipe wall thickness"
        sbStatus.Panels(1).Text = "Next, select the pipe dimension units"
        txtOtherWallThickness.SelectAll()
        ToolBar1.Buttons(8).Enabled = True
        ToolBar1.Buttons(9).Enabled = True
        ToolBar1.Buttons(10).Enabled = True
        mnuCut.Enabled = True
        mnuCopy.Enabled = True
        mnuPaste.Enabled = True
    End Sub

    ''' <summary>
    ''' The delete-customer command calls ShowCustomerInformation with an argument of 0.
    ''' </summary>
    Private Sub mnuDeleteCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteCustomer.Click
        Call ShowCustomerInformation(0)
    End Sub

#End Region

#Region " Database Interface Codes "

    ''' <summary>
    ''' The button only forwards to LoadFromDatabase, which holds the unsaved-changes prompt and all
    ''' of the loading.
    ''' </summary>
    Private Sub btnDatabaseLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatabaseLoad.Click
        Call LoadFromDatabase()
    End Sub

    ''' <summary>
    ''' Replaces the current application with one picked from the database. The order of steps
    ''' matters: unsaved changes are offered for storing first, the meter collection is cleared, the
    ''' record is loaded, the form is reset and marked unchanged, and only then is the
    ''' specified-meter dialog shown.
    ''' </summary>
    Private Sub LoadFromDatabase()

        Dim dlgResult As MsgBoxResult   'a variable to hold the results of a dialog box

        If bApplicationChangesMade Then
            ' Answering No discards the pending edits, because the load below overwrites the
            ' application objects without storing them.
            dlgResult = MsgBox("The application has changes." & vbCr & _
                        "Save these changes to the database?", MsgBoxStyle.YesNo, _
            "Save Changes")
            If dlgResult = MsgBoxResult.Yes Then Call StoreToDatabase()
        End If

        ' colSpecifiedMeters is cleared before the load. If the user cancels the open dialog, it
        ' therefore stays Nothing and SetupSpecifyForm shows nothing. The wait cursor lasts until
        ' SetupSpecifyForm resets it before its modal dialog, or until the end of this method.
        Cursor = Cursors.WaitCursor

        'First, destroy all the accessory meter classes...
        colSpecifiedMeters = Nothing
        'Now, reload the database...
        Call LoadApplicationFromDatabase()
        'Now, refresh the display
        ' Only the sized-meter layout needs it: with "Add/Edit Fluid", ResetForm opens the fluid dialog.
        If btnAddEditFluid.Text = "Application" Then Call ResetForm()
        ' Cleared after the reload and reset, because filling the text boxes fires their
        ' TextChanged handlers and sets the flag. The store button and toolbar button 6 are
        ' disabled to match.
        bApplicationChangesMade = False
        btnDatabaseStore.Enabled = False
        ToolBar1.Buttons(6).Enabled = False
        Call SetupSpecifyForm()

        Cursor = Cursors.Arrow
        ' Checked again after SetupSpecifyForm, so that storing is re-enabled if the flag was set
        ' while the specified-meter dialog was open.
        If bApplicationChangesMade Then
            btnDatabaseStore.Enabled = True
            ToolBar1.Buttons(6).Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Shows the specified-meter dialog only when at least one specified meter was loaded; a
    ''' Nothing or empty collection does nothing.
    ''' </summary>
    Sub SetupSpecifyForm()
        'Set up the specified meter form with the accessories
        If Not colSpecifiedMeters Is Nothing Then
            If colSpecifiedMeters.Count > 0 Then
                ' The dialog is built with a reference to this form. The new clsSpecifiedMeter is
                ' only a placeholder, because the loops below reassign the variable to collection
                ' items.
                Dim frmSpecified As New frmSpecifyMeter(Me)
                Dim tmpSpecifiedMeter As New clsSpecifiedMeter

                ' Meters are sized before the dialog is configured and shown.
                Call SizeMeters()

                With frmSpecified
                    With .gbModelM22
                        ' Both model group boxes are given the same position and width, so they
                        ' occupy the same area of the dialog.
                        .Top = 8 : .Left = 8 : .Width = 500
                    End With
                    With .gbModelM23
                        .Top = 8 : .Left = 8 : .Width = 500
                    End With

                    Call .UpdateM22ComboBoxes()
                    Call .UpdateM23ComboBoxes()

                    ' RemoveAvailableAccessories is called for every loaded meter, not just for
                    ' the one displayed below, and only after both combo-box sets have been
                    ' updated.
                    For Each tmpSpecifiedMeter In colSpecifiedMeters
                        Call .RemoveAvailableAccessories(tmpSpecifiedMeter)
                    Next

                    ' The loop exits on its first pass, leaving tmpSpecifiedMeter set to the first
                    ' meter in the collection. Because Count is above zero here, that first meter
                    ' always exists and is the one set up in the dialog.
                    For Each tmpSpecifiedMeter In colSpecifiedMeters
                        Exit For
                    Next
                    Call .SetupSpecifiedMeter(tmpSpecifiedMeter)
                    ' Copies the main form's status panel 2 into the dialog's panel 1.
                    .StatusBar1.Panels(1).Text = sbStatus.Panels(2).Text

                    ' The caller's wait cursor is cleared before the modal dialog, which blocks
                    ' until it is closed; the dialog is then disposed.
                    Cursor = Cursors.Arrow
                    .ShowDialog()
                    .Dispose()
                End With
            End If
        End If

    End Sub

    ''' <summary>
    ''' Lets the user pick a saved application in a grid dialog. If one is chosen, it reads that
    ''' application into cApplication, cCustomer and the specified-meter collection, then refreshes
    ''' the form.
    ''' </summary>
    Private Sub LoadApplicationFromDatabase()
        Dim frmDBOpen As New frmDataBaseOpen

        With frmDBOpen
            ' The grid shows dsAppOpenOnly.Application in 85-pixel columns, and its Tag is set to
            ' "ApplicationFind" before the dialog opens.
            .DataGrid1.PreferredColumnWidth = 85
            .DataGrid1.DataSource = .dsAppOpenOnly.Application
            .DataGrid1.Tag = "ApplicationFind"

            'Setup data grid codes
            .ShowDialog()
            ' Loading goes ahead only when the open button's DialogResult is OK and a row is
            ' selected; a CurrentRowIndex of -1 means no row. Otherwise nothing is read, though
            ' the changes flag is still cleared below.
            If .btnOpen.DialogResult = Windows.Forms.DialogResult.OK And Not .DataGrid1.CurrentRowIndex = -1 Then
                'Get the application information
                cApplication.GetApplicationInformation(OleDbConNewAppUpdate, OleDbDaApplication, .DataGrid1.CurrentRowIndex)
                'Get the customer information - if any customer is associated wtih this
                If Not cCustomer.CompanyName = " " Then
                    ' A customer record is read only when CompanyName is not a single space.
                    ' Otherwise cCustomer is replaced by a new clsCustomer, so no earlier customer
                    ' stays attached to this application.
                    cCustomer.ReadCustomerInformation(OleDbConNewApps, OleDbDaNewApps, cCustomer.CustomerIndex)
                Else
                    cCustomer = Nothing
                    cCustomer = New clsCustomer
                End If
                ' Pipe data and all three process-condition sets are read by
                ' cApplication.ApplicationIndex. The last argument, 1, 2 or 3, selects the
                ' minimum, nominal or maximum set.
                cApplication.cPipeData.GetApplicationPipeInformation(OleDbConNewApps, OleDbDaNewApps, cApplication.ApplicationIndex)

                'Get the process condition information
                'Minumums
                cApplication.cProcessCondMin.GetApplicationProcessParameters(OleDbConNewApps, OleDbDaNewApps, cApplication.ApplicationIndex, 1)
                'Nominals
                cApplication.cProcessCondNom.GetApplicationProcessParameters(OleDbConNewApps, OleDbDaNewApps, cApplication.ApplicationIndex, 2)
                'Maximums
                cApplication.cProcessCondMax.GetApplicationProcessParameters(OleDbConNewApps, OleDbDaNewApps, cApplication.ApplicationIndex, 3)

                'Now get the property information
                If cApplication.ApplicationFluidType = "Other Gas" Then
                    ' Extra fluid properties are read only for "Other Gas", "Other Liquid" and
                    ' "Liquified Gas"; any other fluid type skips this step. All three calls use
                    ' OleDbConFluid with the same adapter.
                    Call SetupOtherGasProperties(OleDbConFluid, OleDbDaOtherLiquids, cApplication.ApplicationFluid)
                ElseIf cApplication.ApplicationFluidType = "Other Liquid" Then
                    Call SetupOtherLiquidProperties(OleDbConFluid, OleDbDaOtherLiquids, cApplication.ApplicationFluid)
                ElseIf cApplication.ApplicationFluidType = "Liquified Gas" Then
                    Call SetupLiquifiedGasProperties(OleDbConFluid, OleDbDaOtherLiquids, cApplication.ApplicationFluid)
                End If

                'Get the meter's specified information
                Call GetSpecifiedMeterInformation(OleDbConNewApps, OleDbDaSpecMeters, OleDbDaAccessories)

                'Update the formware
                Call UpdateFormWithApp()
                'Update the calculated information
                Call UpdateCalculatedData()

            End If

        End With
        ' The form is filled from the loaded objects before UpdateCalculatedData runs, and filling
        ' it fires the TextChanged handlers. The flag is therefore cleared afterwards, on both the
        ' load path and the cancel path.
        bApplicationChangesMade = False
        ' The open dialog is disposed whether or not an application was loaded.
        frmDBOpen.Dispose()
    End Sub

#End Region

End Class
