' Fills the application form's unit and fluid combo boxes from OLE DB tables, checks typed inputs,
' and resets the form for a new application. Each loader points a shared data adapter at one
' table, reopens that adapter's connection, fills a DataSet, sorts it through a DataView, copies
' one column into a combo and selects a default item. When a user-defined fluid table is empty,
' its loader opens an entry dialog before listing the fluid. Fluid selection and input validation
' pass changes to the calculation modules and then call UpdateCalculatedData, which keeps the
' density, viscosity and velocity labels in step. ResetForNewApplication picks the same default
' items the loaders pick and replaces the shared application and customer objects.
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Windows.Forms

Partial Public Class frmApplication
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that the Handles clauses below can attach their
    ''' event handlers; the calculated labels further down are display-only and are reset to "No
    ''' Data" for a new application.
    ''' </summary>
    Friend WithEvents txtApplicationName As System.Windows.Forms.TextBox
    Friend WithEvents cboFluidType As System.Windows.Forms.ComboBox
    Friend WithEvents cboFluid As System.Windows.Forms.ComboBox
    Friend WithEvents lblApplicationName As System.Windows.Forms.Label
    Friend WithEvents cboTypeOfPipe As System.Windows.Forms.ComboBox
    Friend WithEvents txtInsideDiameter As System.Windows.Forms.TextBox
    Friend WithEvents cboPipeUnit As System.Windows.Forms.ComboBox
    Friend WithEvents txtFlowRateMin As System.Windows.Forms.TextBox
    Friend WithEvents txtFlowRateNom As System.Windows.Forms.TextBox
    Friend WithEvents txtFlowRateMax As System.Windows.Forms.TextBox
    Friend WithEvents cboTemperatureUnits As System.Windows.Forms.ComboBox
    Friend WithEvents txtTemperatureMax As System.Windows.Forms.TextBox
    Friend WithEvents txtTemperatureNom As System.Windows.Forms.TextBox
    Friend WithEvents txtTemperatureMin As System.Windows.Forms.TextBox
    Friend WithEvents lblTemperature As System.Windows.Forms.Label
    Friend WithEvents lblPressure As System.Windows.Forms.Label
    Friend WithEvents cboPressureUnit As System.Windows.Forms.ComboBox
    Friend WithEvents txtPressureNom As System.Windows.Forms.TextBox
    Friend WithEvents txtPressureMin As System.Windows.Forms.TextBox
    Friend WithEvents cboAbsoluteGuage As System.Windows.Forms.ComboBox
    Friend WithEvents lblDensityMin As System.Windows.Forms.Label
    Friend WithEvents lblDensityNom As System.Windows.Forms.Label
    Friend WithEvents lblDensityMax As System.Windows.Forms.Label
    Friend WithEvents lblViscosityMax As System.Windows.Forms.Label
    Friend WithEvents lblViscosityNom As System.Windows.Forms.Label
    Friend WithEvents lblViscosityMin As System.Windows.Forms.Label
    Friend WithEvents lblDensityUnits As System.Windows.Forms.Label
    Friend WithEvents lblViscosityUnits As System.Windows.Forms.Label
    Friend WithEvents lblPipeVelocityUnits As System.Windows.Forms.Label
    Friend WithEvents lblPipeVelocityMax As System.Windows.Forms.Label
    Friend WithEvents lblPipeVelocityNom As System.Windows.Forms.Label
    Friend WithEvents lblPipeVelocityMin As System.Windows.Forms.Label

    ''' <summary>
    ''' Looks up the selected nominal size in the pipesdin table and copies its inside diameter into
    ''' the diameter box, then recalculates. The combo text must convert with CDbl, because it
    ''' becomes the value of the single "?" parameter.
    ''' </summary>
    Private Sub cboDIN_Number_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDIN_Number.SelectedIndexChanged

        Dim dsPipes As New DataSet
        Dim dvPipes As New DataView

        OleDbDaPipes.SelectCommand.CommandText = "SELECT pipesdin.* FROM pipesdin WHERE dn = ?"
        ' Clearing first keeps exactly one positional parameter, because OLE DB binds parameters
        ' by order and not by name.
        OleDbDaPipes.SelectCommand.Parameters.Clear()
        OleDbDaPipes.SelectCommand.Parameters.AddWithValue("dn", CDbl(Me.cboDIN_Number.Text))

        ' An open connection is closed and then reopened, so Fill always starts on a newly opened
        ' connection whatever state an earlier call left it in.
        If oledbConnPipes.State = ConnectionState.Closed Then
            oledbConnPipes.Open()
        Else
            oledbConnPipes.Close()
            oledbConnPipes.Open()
        End If

        OleDbDaPipes.Fill(dsPipes)
        ' The parameter is removed again, so the next command set on this shared adapter does not
        ' inherit it.
        OleDbDaPipes.SelectCommand.Parameters.Clear()

        dvPipes.Table = dsPipes.Tables(0)

        ' Only the first matching row is used; if several rows share a size, the row that comes
        ' first decides the diameter.
        txtInsideDiameter.Text = dvPipes.Item(0).Item("InsideDia")

        dsPipes.Dispose()
        dvPipes.Dispose()

        oledbConnPipes.Close()

        UpdateCalculatedData()

    End Sub

    ''' <summary>
    ''' Accepts only a number greater than zero. Text such as "abc" fails the Double conversion, and
    ''' "0" or "-5" reach Err.Raise; both go to the Catch block, which keeps focus in the box by
    ''' setting Cancel and colours it yellow. Unlike the flow-rate check, a valid value does not
    ''' trigger a recalculation here.
    ''' </summary>
    Private Sub txtInsideDiameter_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtInsideDiameter.Validating

        Dim tmpInsideDia As Double

        Try
            tmpInsideDia = txtInsideDiameter.Text

            If txtInsideDiameter.Text <= 0 Then Err.Raise(1001)

            e.Cancel = False
            txtInsideDiameter.BackColor = Color.White

        Catch
            e.Cancel = True
            MsgBox("Inside Diameter Value Error", MsgBoxStyle.Critical, "Value Error")
            txtInsideDiameter.BackColor = Color.Yellow

        End Try

    End Sub

    ''' <summary>
    ''' Works out the outside diameter shown for a user-entered pipe type from its inside diameter
    ''' and wall thickness, using the rounded values on both sides.
    ''' </summary>
    Private Sub PopulateOtherInformation()

        Dim dDI As Double
        Dim dWT As Double
        Dim dOD As Double

        Try
            ' FormatNumber rounds to one decimal and returns a string, which is converted back to
            ' Double. For example, "52.48" becomes 52.5 and "3.91" becomes 3.9, so the outside
            ' diameter, a wall on each side, shows "60.3". Grouping is off so values of 1000 or
            ' more convert back without separators.
            dDI = FormatNumber(txtOtherInsideDiameter.Text, NumDigitsAfterDecimal:=1, UseParensForNegativeNumbers:=TriState.False, IncludeLeadingDigit:=TriState.True, GroupDigits:=TriState.False)
            dWT = FormatNumber(txtOtherWallThickness.Text, NumDigitsAfterDecimal:=1, UseParensForNegativeNumbers:=TriState.False, IncludeLeadingDigit:=TriState.True, GroupDigits:=TriState.False)
            dOD = dDI + (2 * dWT)
            txtOtherOutsideDia.Text = FormatNumber(dOD, NumDigitsAfterDecimal:=1, UseParensForNegativeNumbers:=TriState.False, IncludeLeadingDigit:=TriState.True, GroupDigits:=TriState.False)

        Catch
            ' Any entry that is not a number, in either box, ends up here, and the
            ' outside-diameter box keeps its previous text.
            MsgBox("Error Populating Other Pipe Type Information", MsgBoxStyle.Critical, "Other Information Error")

        End Try


    End Sub

    ''' <summary>
    ''' Clears the list before adding items, so calling this again does not duplicate the six length
    ''' units.
    ''' </summary>
    Private Sub SetupPipeUnitsCombos()

        Me.cboPipeUnit.Items.Clear()
        Me.cboPipeUnit.Items.Add("ft")
        Me.cboPipeUnit.Items.Add("mm")
        Me.cboPipeUnit.Items.Add("in")
        Me.cboPipeUnit.Items.Add("km")
        Me.cboPipeUnit.Items.Add("m")
        Me.cboPipeUnit.Items.Add("cm")

    End Sub

    ''' <summary>
    ''' Loads four unit lists in a fixed order (flow, time base, temperature, pressure), each sorted
    ''' by its keyorder column. The default is the first row, except for the time base, which takes
    ''' the second row; ResetForNewApplication uses the same indices. Every table needs at least one
    ''' row, or two for the time base, for its default to exist.
    ''' </summary>
    Private Sub SetupProcessUnits()

        Dim c As Integer
        Dim iCount As Integer

        Dim ds As New DataSet
        Dim dv As New DataView

        OleDbDaUnits.SelectCommand.CommandText = "SELECT flow.* FROM flow"

        If OleDbConUnits.State = ConnectionState.Closed Then
            OleDbConUnits.Open()
        Else
            OleDbConUnits.Close()
            OleDbConUnits.Open()
        End If

        OleDbDaUnits.Fill(ds)

        dv.Table = ds.Tables(0)
        dv.Sort = "keyorder ASC"

        iCount = dv.Count

        Me.cboFlowRateUnit.Items.Clear()

        For c = 0 To iCount - 1
            Me.cboFlowRateUnit.Items.Add(dv.Item(c).Item("abbrv"))
        Next c

        Me.cboFlowRateUnit.Text = dv.Item(0).Item("abbrv")

        OleDbConUnits.Close()
        OleDbDaUnits.SelectCommand.CommandText = "SELECT timebase.* FROM timebase"
        ' The rows are cleared and then the table is removed from the DataSet, so the next Fill
        ' creates a new Tables(0) with the next table's schema instead of merging into the old
        ' one.
        dv.Table.Clear()
        ds.Tables.Clear()

        OleDbConUnits.Open()

        OleDbDaUnits.Fill(ds)

        dv.Table = ds.Tables(0)
        dv.Sort = "keyorder ASC"

        Me.cboFlowRateTime.Items.Clear()
        iCount = dv.Count

        For c = 0 To iCount - 1
            Me.cboFlowRateTime.Items.Add(dv.Item(c).Item("abbrv"))
        Next c

        Me.cboFlowRateTime.Text = dv.Item(1).Item("abbrv")

        OleDbConUnits.Close()
        OleDbDaUnits.SelectCommand.CommandText = "SELECT temperature.* FROM temperature"
        dv.Table.Clear()
        ds.Tables.Clear()

        OleDbConUnits.Open()

        OleDbDaUnits.Fill(ds)

        dv.Table = ds.Tables(0)
        dv.Sort = "keyorder ASC"

        Me.cboTemperatureUnits.Items.Clear()
        iCount = dv.Count

        For c = 0 To iCount - 1
            Me.cboTemperatureUnits.Items.Add(dv.Item(c).Item("abbrv"))
        Next c

        Me.cboTemperatureUnits.Text = dv.Item(0).Item("abbrv")

        OleDbConUnits.Close()
        OleDbDaUnits.SelectCommand.CommandText = "SELECT pressure.* FROM pressure"
        dv.Table.Clear()
        ds.Tables.Clear()

        OleDbConUnits.Open()

        OleDbDaUnits.Fill(ds)

        dv.Table = ds.Tables(0)
        dv.Sort = "keyorder ASC"

        Me.cboPressureUnit.Items.Clear()

        iCount = dv.Count

        For c = 0 To iCount - 1
            Me.cboPressureUnit.Items.Add(dv.Item(c).Item("abbrv"))
        Next c

        Me.cboPressureUnit.Text = dv.Item(0).Item("abbrv")

        ' The gauge/absolute combo is filled from constants rather than from the database, and
        ' starts at "G".
        Me.cboAbsoluteGuage.Items.Clear()
        Me.cboAbsoluteGuage.Items.Add("G")
        Me.cboAbsoluteGuage.Items.Add("A")
        Me.cboAbsoluteGuage.Text = "G"

        ds.Dispose()
        dv.Dispose()
        OleDbConUnits.Close()

    End Sub

    ''' <summary>
    ''' Lists the RealGas table by name and selects the first entry. Unlike the other fluid loaders,
    ''' it then calls the real-gas setup while the fluid connection is still open, passing that
    ''' connection, the adapter and the selected name.
    ''' </summary>
    Private Sub LoadRealGasData()

        Dim c As Integer
        Dim iCount As Integer

        Dim ds As New DataSet
        Dim dv As New DataView

        OleDbDaFluids.SelectCommand.CommandText = "SELECT RealGas.* FROM RealGas"

        If OleDbConFluid.State = ConnectionState.Closed Then
            OleDbConFluid.Open()
        Else
            OleDbConFluid.Close()
            OleDbConFluid.Open()
        End If

        OleDbDaFluids.Fill(ds)

        dv.Table = ds.Tables(0)
        dv.Sort = "name ASC"

        iCount = dv.Count

        Me.cboFluid.Items.Clear()

        For c = 0 To iCount - 1
            Me.cboFluid.Items.Add(dv.Item(c).Item("name"))
        Next c

        Me.cboFluid.Text = dv.Item(0).Item("name")

        Call modCalcRealGas.SetupRealGasProperties(OleDbConFluid, OleDbDaFluids, cboFluid.Text)

        ds.Dispose()
        dv.Dispose()
        OleDbConFluid.Close()

    End Sub

    ''' <summary>
    ''' Lists the liquids table sorted by name and selects the first entry. No property setup is run
    ''' here; that happens when the fluid selection changes.
    ''' </summary>
    Private Sub SetupLiquidsData()

        Dim c As Integer
        Dim iCount As Integer

        Dim ds As New DataSet
        Dim dv As New DataView

        OleDbDaFluids.SelectCommand.CommandText = "SELECT liquids.* FROM liquids"

        If OleDbConFluid.State = ConnectionState.Closed Then
            OleDbConFluid.Open()
        Else
            OleDbConFluid.Close()
            OleDbConFluid.Open()
        End If

        OleDbDaFluids.Fill(ds)

        dv.Table = ds.Tables(0)
        dv.Sort = "name ASC"

        iCount = dv.Count

        Me.cboFluid.Items.Clear()

        For c = 0 To iCount - 1
            Me.cboFluid.Items.Add(dv.Item(c).Item("name"))
        Next c

        Me.cboFluid.Text = dv.Item(0).Item("name")

        ds.Dispose()
        dv.Dispose()
        OleDbConFluid.Close()

    End Sub

    ''' <summary>
    ''' Opens the new-gas dialog. When OK is reported, it switches the fluid type to "Other Gas" and
    ''' selects the name that was entered in the dialog.
    ''' </summary>
    Private Sub mnuAddOtherGas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddOtherGas.Click

        Dim frmNewGas As New frmOtherGas

        frmNewGas.ShowDialog()

        If frmNewGas.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Me.cboFluidType.Text = "Other Gas"
            Me.cboFluid.Text = frmNewGas.txtName.Text
        End If

        frmNewGas.Dispose()

    End Sub

    ''' <summary>
    ''' Lists the user-defined gases sorted by name. When the table is empty, the entry dialog is
    ''' shown instead: cancelling switches the fluid type back to the item at index 1, and
    ''' confirming refills from the same query and selects the single new row.
    ''' </summary>
    Private Sub SetupIdealGas()

        Dim i As Integer
        Dim iCount As Integer

        Dim ds As New DataSet
        Dim dv As New DataView

        OleDbDaFluids.SelectCommand.CommandText = "SELECT othergas.* FROM othergas"

        If OleDbConFluid.State = ConnectionState.Closed Then
            OleDbConFluid.Open()
        Else
            OleDbConFluid.Close()
            OleDbConFluid.Open()
        End If

        OleDbDaFluids.Fill(ds)

        dv.Table = ds.Tables(0)
        dv.Sort = "name ASC"

        iCount = dv.Count

        If iCount = 0 Then

            Dim frm As New frmOtherGas
            frm.ShowDialog()
            With frm
                If .btnOK.DialogResult <> Windows.Forms.DialogResult.OK Then

                    Me.cboFluidType.Text = Me.cboFluidType.Items(1)

                Else

                    OleDbConFluid.Close()
                    ' Clearing the DataSet removes its rows but keeps the table, so this second
                    ' Fill puts the newly saved gas into Tables(0) and Rows(0) refers to it.
                    ds.Clear()
                    OleDbConFluid.Open()
                    Me.OleDbDaFluids.Fill(ds)
                    Me.cboFluid.Items.Add(CStr(ds.Tables(0).Rows(0).Item("name")))
                    Me.cboFluid.Text = Me.cboFluid.Items(0)

                End If
            End With

            frm.Dispose()

        Else

            Me.cboFluid.Items.Clear()

            For i = 0 To iCount - 1
                Me.cboFluid.Items.Add(CStr(dv.Item(i).Item("name")))
            Next i

            Me.cboFluid.Text = Me.cboFluid.Items(0)

        End If

        dv.Dispose()
        ds.Dispose()

        OleDbConFluid.Close()

    End Sub

    ''' <summary>
    ''' Follows the same pattern as SetupIdealGas, but for liquified gases. No sort is applied, so
    ''' the names appear in the order the query returns them.
    ''' </summary>
    Private Sub SetupLiquifiedGas()

        Dim i As Integer
        Dim iCount As Integer

        Dim ds As New DataSet
        Dim dv As New DataView

        OleDbDaFluids.SelectCommand.CommandText = "SELECT liquifiedgas.* FROM liquifiedgas"

        If OleDbConFluid.State = ConnectionState.Closed Then
            OleDbConFluid.Open()
        Else
            OleDbConFluid.Close()
            OleDbConFluid.Open()
        End If

        OleDbDaFluids.Fill(ds)

        dv.Table = ds.Tables(0)

        iCount = dv.Count

        If iCount = 0 Then

            Dim frm As New frmLiquifiedGas
            frm.ShowDialog()
            With frm
                If .btnOK.DialogResult <> Windows.Forms.DialogResult.OK Then

                    Me.cboFluidType.Text = Me.cboFluidType.Items(1)

                Else

                    OleDbConFluid.Close()
                    ds.Clear()
                    OleDbConFluid.Open()
                    Me.OleDbDaFluids.Fill(ds)
                    Me.cboFluid.Items.Add(CStr(ds.Tables(0).Rows(0).Item("name")))
                    Me.cboFluid.Text = Me.cboFluid.Items(0)

                End If
            End With

            frm.Dispose()

        Else

            Me.cboFluid.Items.Clear()

            For i = 0 To iCount - 1
                Me.cboFluid.Items.Add(CStr(dv.Item(i).Item("name")))
            Next i

            Me.cboFluid.Text = Me.cboFluid.Items(0)

        End If

        dv.Dispose()
        ds.Dispose()

        OleDbConFluid.Close()

    End Sub

    ''' <summary>
    ''' Follows the same pattern as SetupIdealGas for the user-defined liquids table: it is sorted
    ''' by name, and when the table is empty the new-liquid dialog is shown and the item at index 1
    ''' is the fallback fluid type.
    ''' </summary>
    Private Sub SetupOtherLiquid()

        Dim i As Integer
        Dim iCount As Integer

        Dim ds As New DataSet
        Dim dv As New DataView

        OleDbDaFluids.SelectCommand.CommandText = "SELECT otherLiquid.* FROM otherLiquid"

        If OleDbConFluid.State = ConnectionState.Closed Then
            OleDbConFluid.Open()
        Else
            OleDbConFluid.Close()
            OleDbConFluid.Open()
        End If

        OleDbDaFluids.Fill(ds)

        dv.Table = ds.Tables(0)
        dv.Sort = "name ASC"

        iCount = dv.Count

        If iCount = 0 Then

            Dim frm As New frmOtherLiquid
            frm.ShowDialog()
            With frm
                If .btnOK.DialogResult <> Windows.Forms.DialogResult.OK Then

                    Me.cboFluidType.Text = Me.cboFluidType.Items(1)

                Else

                    OleDbConFluid.Close()
                    ds.Clear()
                    OleDbConFluid.Open()
                    Me.OleDbDaFluids.Fill(ds)
                    Me.cboFluid.Items.Add(CStr(ds.Tables(0).Rows(0).Item("name")))
                    Me.cboFluid.Text = Me.cboFluid.Items(0)

                End If
            End With

            frm.Dispose()

        Else

            Me.cboFluid.Items.Clear()

            For i = 0 To iCount - 1
                Me.cboFluid.Items.Add(CStr(dv.Item(i).Item("name")))
            Next i

            Me.cboFluid.Text = Me.cboFluid.Items(0)

        End If

        dv.Dispose()
        ds.Dispose()

        OleDbConFluid.Close()

    End Sub

    ''' <summary>
    ''' The liquid counterpart of mnuAddOtherGas_Click: when OK is reported, the fluid type becomes
    ''' "Other Liquid" and the entered name is selected.
    ''' </summary>
    Private Sub mnuAddOtherLiquid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddOtherLiquid.Click

        Dim frmNewLiquid As New frmOtherLiquid

        frmNewLiquid.ShowDialog()

        If frmNewLiquid.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK Then
            Me.cboFluidType.Text = "Other Liquid"
            Me.cboFluid.Text = frmNewLiquid.txtName.Text
        End If

        frmNewLiquid.Dispose()

    End Sub

    Private Sub mnuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        UpdateUserUnits()
    End Sub

    ''' <summary>
    ''' Opens the options dialog. On OK, it copies the output units from cDefaults into the three
    ''' unit labels and recalculates; the velocity label joins length and time with a slash, for
    ''' example "m" and "s" give "m/s". On cancel, the labels are left unchanged.
    ''' </summary>
    Public Sub UpdateUserUnits()

        Dim dlgUnits As New frmOptions

        dlgUnits.ShowDialog()

        If dlgUnits.btnOK.DialogResult = Windows.Forms.DialogResult.OK Then
            Me.lblDensityUnits.Text = cDefaults.OutputDensity.ToString
            Me.lblViscosityUnits.Text = cDefaults.OutputViscosity.ToString
            Me.lblPipeVelocityUnits.Text = cDefaults.OutputVelocityLength.ToString & "/" & cDefaults.OutputVelocityTime.ToString
            UpdateCalculatedData()
        End If
        dlgUnits.Dispose()

    End Sub

    Private Sub mnuNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuNew.Click

        Dim msgResults As MsgBoxResult

        ' The prompt appears only when unsaved changes are flagged. Whether the answer is yes or
        ' no, the form is reset afterwards.
        If bApplicationChangesMade Then
            msgResults = MsgBox("The application has changes." & vbCr & "Save these changes to the database?", MsgBoxStyle.YesNo, "Save Changes")
            If msgResults = MsgBoxResult.Yes Then
                StoreToDatabase()
            End If
        End If
        
        ResetForNewApplication()

    End Sub

    ''' <summary>
    ''' Returns the form to a blank application. Inputs are cleared, combos go back to the same
    ''' default indices the loaders choose, and the results show "No Data". The shared meter
    ''' collections, the application object and the customer object are dropped and replaced.
    ''' </summary>
    Private Sub ResetForNewApplication()

        ' An empty index marks the application as not yet stored.
        cApplication.ApplicationIndex = ""

        Call SetupProcessControls()

        txtApplicationName.Clear()
        txtFlowRateMin.Clear()
        txtFlowRateNom.Clear()
        txtFlowRateMax.Clear()
        txtTemperatureMin.Clear()
        txtTemperatureNom.Clear()
        txtTemperatureMax.Clear()
        txtPressureMin.Clear()
        txtPressureNom.Clear()
        txtPressureMax.Clear()

        cboFluidType.Text = cboFluidType.Items(1)
        cboTypeOfPipe.Text = cboTypeOfPipe.Items(0)
        cboFlowRateUnit.Text = cboFlowRateUnit.Items(0)
        cboFlowRateTime.Text = cboFlowRateTime.Items(1)
        cboTemperatureUnits.Text = cboTemperatureUnits.Items(0)
        cboPressureUnit.Text = cboPressureUnit.Items(0)
        cboAbsoluteGuage.Text = cboAbsoluteGuage.Items(0)

        lblDensityMin.Text = "No Data"
        lblDensityNom.Text = "No Data"
        lblDensityMax.Text = "No Data"
        lblViscosityMin.Text = "No Data"
        lblViscosityNom.Text = "No Data"
        lblViscosityMax.Text = "No Data"
        lblPipeVelocityMin.Text = "No Data"
        lblPipeVelocityNom.Text = "No Data"
        lblPipeVelocityMax.Text = "No Data"

        Me.btnSpecifyMeter.Enabled = False
        cboTypeOfPipe.Text = cboTypeOfPipe.Items(0)

        SetupPipeTypes()

        'Make sure the application name label is visible
        lblApplicationName.Visible = True
        txtApplicationName.Visible = True

        'Get rid of all the collection data
        colSpecifiedMeters = Nothing
        colSizedMeters = Nothing
        cApplication = Nothing
        'Then reastablish it as an empty object.
        cApplication = New clsApplicationInfo


        'Get rid of the information in the cCustomer object
        cCustomer = Nothing
        cCustomer = New clsCustomer

        ' The change flag and the selected meter are cleared last, after all the control resets
        ' above, so the new application starts out unchanged with no meter selected.
        bApplicationChangesMade = False
        g_SelectedMeter = 0

    End Sub

    Private Sub mnuAddCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddCustomer.Click
        ShowCustomerInformation(-1)
    End Sub

    ''' <summary>
    ''' Two special fluid names switch to steam handling: "Saturated Pressure" disables and empties
    ''' the temperature inputs, and "Saturated Temperature" disables and empties the pressure
    ''' inputs. Any other name enables every input and loads properties from the module that matches
    ''' the fluid type; a type that matches none of the five cases loads nothing. Every path ends
    ''' with a recalculation.
    ''' </summary>
    Private Sub cboFluid_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFluid.SelectedIndexChanged

        Select Case cboFluid.Text

            Case "Saturated Pressure"

                lblTemperature.Enabled = False
                txtTemperatureMin.Enabled = False
                txtTemperatureNom.Enabled = False
                txtTemperatureMax.Enabled = False

                txtTemperatureMin.Clear()
                txtTemperatureNom.Clear()
                txtTemperatureMax.Clear()

                lblPressure.Enabled = True
                txtPressureMin.Enabled = True
                txtPressureNom.Enabled = True
                txtPressureMax.Enabled = True

                cboTemperatureUnits.Enabled = True
                cboPressureUnit.Enabled = True
                cboAbsoluteGuage.Enabled = True

                Call modCalcSteam.SetupSteamParameters(cboFluid.Text)


            Case "Saturated Temperature"

                lblTemperature.Enabled = True
                txtTemperatureMin.Enabled = True
                txtTemperatureNom.Enabled = True
                txtTemperatureMax.Enabled = True

                lblPressure.Enabled = False
                txtPressureMin.Enabled = False
                txtPressureNom.Enabled = False
                txtPressureMax.Enabled = False

                txtPressureMin.Clear()
                txtPressureNom.Clear()
                txtPressureMax.Clear()

                cboTemperatureUnits.Enabled = True
                cboPressureUnit.Enabled = True
                cboAbsoluteGuage.Enabled = True

                Call modCalcSteam.SetupSteamParameters(cboFluid.Text)

            Case Else

                lblTemperature.Enabled = True
                txtTemperatureMin.Enabled = True
                txtTemperatureNom.Enabled = True
                txtTemperatureMax.Enabled = True

                lblPressure.Enabled = True
                txtPressureMin.Enabled = True
                txtPressureNom.Enabled = True
                txtPressureMax.Enabled = True

                cboTemperatureUnits.Enabled = True
                cboPressureUnit.Enabled = True
                cboAbsoluteGuage.Enabled = True

                Select Case cboFluidType.Text

                    Case "Gas"

                        Call modCalcRealGas.SetupRealGasProperties(OleDbConFluid, OleDbDaFluids, cboFluid.Text)

                    Case "Other Gas"

                        Call modCalcIdealGas.SetupOtherGasProperties(OleDbConFluid, OleDbDaFluids, cboFluid.Text)


                    Case "Liquid"

                        Call modCalcLiquid.SetupLiquidProperties(OleDbConFluid, OleDbDaFluids, cboFluid.Text)

                    Case "Other Liquid"

                        Call modCalcOtherLiquid.SetupOtherLiquidProperties(OleDbConFluid, OleDbDaFluids, cboFluid.Text)

                    Case "Liquified Gas"

                        Call modCalcLiquifiedGas.SetupLiquifiedGasProperties(OleDbConFluid, OleDbDaFluids, cboFluid.Text)

                End Select

        End Select

        Call UpdateCalculatedData()

    End Sub

    ''' <summary>
    ''' Checks the minimum flow rate. Text that is not a number, and values of zero or less, go to
    ''' the Catch block. When a nominal value is present and the minimum is above it, the minimum is
    ''' clamped to the nominal value; for example, a minimum of 120 with a nominal of 100 becomes
    ''' "100". In that case focus stays in the box and no recalculation is done. An empty nominal
    ''' value skips the comparison.
    ''' </summary>
    Private Sub txtFlowRateMin_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFlowRateMin.Validating

        Dim tmpFlowRateMin As Double

        Try
            tmpFlowRateMin = txtFlowRateMin.Text

            If txtFlowRateMin.Text <= 0 Then
                Err.Raise(1001)
            Else
                If Trim(txtFlowRateNom.Text) <> "" Then
                    If CDbl(txtFlowRateMin.Text) > CDbl(txtFlowRateNom.Text) Then
                        txtFlowRateMin.Text = txtFlowRateNom.Text
                        MsgBox("Flow Rate Minimum Value Error." & vbCrLf & "Minimum Value Above Nominal Value." & vbCrLf & "Minimum Value Set to Nominal Value", MsgBoxStyle.Critical, "Value Error")
                        e.Cancel = True
                        Me.txtFlowRateMin.BackColor = Color.Yellow
                        Exit Sub
                    End If
                End If
            End If

            ' The value was accepted, so the error colour is cleared and the results are
            ' recalculated with the new minimum.
            e.Cancel = False
            txtFlowRateMin.BackColor = Color.White

            Call UpdateCalculatedData()

        Catch
            MsgBox("Flow Rate Minimum Value Error", MsgBoxStyle.Critical, "Value Error")
            e.Cancel = True
            Me.txtFlowRateMin.BackColor = Color.Yellow

        End Try

    End Sub


End Class
