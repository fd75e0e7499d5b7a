' Validates the process-condition text boxes on the application form and drives the Add/Edit Fluid
' button. Each Validating handler parses its box with CDbl. A parse failure or a range breach
' lands in the Catch block, which shows a message, cancels validation so focus stays in the box,
' and colours it yellow. Success turns the box white and calls UpdateCalculatedData. Only the
' flow-rate nominal and maximum boxes are checked against their neighbours. The button click goes
' through ResetForm, which either opens a modal editor for the chosen fluid type or switches the
' button from "Application" mode back to fluid mode and lays out the process-conditions group.
Partial Public Class frmApplication
    Inherits System.Windows.Forms.Form

    Friend WithEvents btnAddEditFluid As System.Windows.Forms.Button
    Friend WithEvents gbProcessConditions As System.Windows.Forms.GroupBox
    Friend WithEvents btnCustomer As System.Windows.Forms.Button

    ''' <summary>
    ''' Nominal flow must be at least the minimum and, when the maximum box is not blank, no more
    ''' than the maximum. If the minimum box is blank or not numeric, CDbl throws on it and control
    ''' reaches the same Catch block.
    ''' </summary>
    Private Sub txtFlowRateNom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFlowRateNom.Validating
        Dim ToBeTested As Double
        Try
            ' The value is not used later; the assignment makes non-numeric text throw before any
            ' comparison runs.
            ToBeTested = CDbl(txtFlowRateNom.Text)
            ' Example: min 10, nominal 5, so the nominal text becomes 10 and the raised error
            ' turns the box yellow and holds focus there.
            If CDbl(txtFlowRateNom.Text) < CDbl(txtFlowRateMin.Text) Then
                txtFlowRateNom.Text = txtFlowRateMin.Text
                ' Err.Raise throws into the Catch below, so the below-minimum case reuses that
                ' block's message, cancel and yellow marking.
                Err.Raise(1001)
            Else
                ' A blank maximum means there is no upper bound to check.
                If Trim(txtFlowRateMax.Text) <> "" Then
                    ' Example: max 50, nominal 80, so the text becomes 50, a message is shown and
                    ' validation is cancelled.
                    If CDbl(txtFlowRateNom.Text) > CDbl(txtFlowRateMax.Text) Then
                        txtFlowRateNom.Text = txtFlowRateMax.Text
                        MsgBox("Flow Rate Maximum Value Error." & vbCrLf & _
                               "Nominal Value Above Maximum Value." & vbCrLf & _
                               "Nominal Value Set to Maximum Value", MsgBoxStyle.Critical, "Value Error")
                        e.Cancel = True
                        With txtFlowRateNom
                            .BackColor = Color.Yellow
                        End With
                        ' Leaving here skips the white reset and UpdateCalculatedData, so no
                        ' recalculation happens until the box validates cleanly.
                        Exit Sub
                    End If
                End If
            End If
            e.Cancel = False
            With txtFlowRateNom
                .BackColor = Color.White
            End With
            ' Recalculation runs only after every check has passed.
            UpdateCalculatedData()
        Catch
            MsgBox("Flow Rate Nominal Value Error." & vbCrLf & _
                    "Nominal Flow Rate Set To Minimum Flow Rate", MsgBoxStyle.Critical, "Value Error")
            ' Cancelling keeps focus in the box until it holds an acceptable value.
            e.Cancel = True
            With txtFlowRateNom
                .BackColor = Color.Yellow
            End With
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The maximum must be at least the nominal value; it is not compared with the minimum.
    ''' Example: nominal 40, max 30, so max becomes 40 and validation is cancelled. The next
    ''' validation of 40 passes.
    ''' </summary>
    Private Sub txtFlowRateMax_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtFlowRateMax.Validating
        Dim ToBeTested As Double
        Try
            ToBeTested = CDbl(txtFlowRateMax.Text)
            If CDbl(txtFlowRateMax.Text) < CDbl(txtFlowRateNom.Text) Then
                txtFlowRateMax.Text = txtFlowRateNom.Text
                Err.Raise(1001)
            End If
            e.Cancel = False
            With txtFlowRateMax
                .BackColor = Color.White
            End With
            UpdateCalculatedData()
        Catch
            MsgBox("Flow Rate Maximum Value Error", MsgBoxStyle.Critical, "Value Error")
            e.Cancel = True
            With txtFlowRateMax
                .BackColor = Color.Yellow
            End With
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The temperature handlers check only that the text is numeric and impose no order among
    ''' minimum, nominal and maximum.
    ''' </summary>
    Private Sub txtTemperatureMin_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTemperatureMin.Validating
        Dim ToBeTested As Double
        Try
            ToBeTested = CDbl(txtTemperatureMin.Text)
            e.Cancel = False
            With txtTemperatureMin
                .BackColor = Color.White
            End With
            UpdateCalculatedData()
        Catch
            MsgBox("Temperature Minimum Value Error", MsgBoxStyle.Critical, "Value Error")
            e.Cancel = True
            With txtTemperatureMin
                .BackColor = Color.Yellow
            End With
            Exit Sub
        End Try
    End Sub

    Private Sub txtTemperatureNom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTemperatureNom.Validating
        Dim ToBeTested As Double
        Try
            ToBeTested = CDbl(txtTemperatureNom.Text)
            e.Cancel = False
            With txtTemperatureNom
                .BackColor = Color.White
            End With
            UpdateCalculatedData()
        Catch
            MsgBox("Temperature Nominal Value Error", MsgBoxStyle.Critical, "Value Error")
            e.Cancel = True
            With txtTemperatureNom
                .BackColor = Color.Yellow
            End With
            Exit Sub
        End Try
    End Sub

    Private Sub txtTemperatureMax_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTemperatureMax.Validating
        Dim ToBeTested As Double
        Try
            ToBeTested = CDbl(txtTemperatureMax.Text)
            e.Cancel = False
            With txtTemperatureMax
                .BackColor = Color.White
            End With
            UpdateCalculatedData()
        Catch
            MsgBox("Temperature Maximum Value Error", MsgBoxStyle.Critical, "Value Error")
            e.Cancel = True
            With txtTemperatureMax
                .BackColor = Color.Yellow
            End With
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' The pressure handlers follow the same numeric-only pattern as the temperature ones.
    ''' </summary>
    Private Sub txtPressureMin_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPressureMin.Validating
        Dim ToBeTested As Double
        Try
            ToBeTested = CDbl(txtPressureMin.Text)
            e.Cancel = False
            With txtPressureMin
                .BackColor = Color.White
            End With
            UpdateCalculatedData()
        Catch
            MsgBox("Pressure Minimum Value Error", MsgBoxStyle.Critical, "Value Error")
            e.Cancel = True
            With txtPressureMin
                .BackColor = Color.Yellow
            End With
            Exit Sub
        End Try
    End Sub

    Private Sub txtPressureNom_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPressureNom.Validating
        Dim ToBeTested As Double
        Try
            ToBeTested = CDbl(txtPressureNom.Text)
            e.Cancel = False
            With txtPressureNom
                .BackColor = Color.White
            End With
            UpdateCalculatedData()
        Catch
            MsgBox("Pressure Nominal Value Error", MsgBoxStyle.Critical, "Value Error")
            e.Cancel = True
            With txtPressureNom
                .BackColor = Color.Yellow
            End With
            Exit Sub
        End Try
    End Sub

    Private Sub txtPressureMax_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPressureMax.Validating
        Dim ToBeTested As Double
        Try
            ToBeTested = CDbl(txtPressureMax.Text)
            e.Cancel = False
            With txtPressureMax
                .BackColor = Color.White
            End With
            UpdateCalculatedData()
        Catch
            MsgBox("Pressure Maximum Value Error", MsgBoxStyle.Critical, "Value Error")
            e.Cancel = True
            With txtPressureMax
                .BackColor = Color.Yellow
            End With
            Exit Sub
        End Try
    End Sub

    ' Invoked when the Add/Edit Fluid or Application button is
    '  clicked to determine which action to take.
    Private Sub btnAddEditFluid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEditFluid.Click
        ' All the work is in ResetForm, which picks its action from the button's current text.
        ResetForm()
    End Sub


    ' Invoked when the Add/Edit Fluid or Application button is
    '  clicked to determine which action to take.
    Private Sub ResetForm()
        ' The button caption acts as a mode flag; any text other than the two handled cases does
        ' nothing.
        Select Case btnAddEditFluid.Text
            Case "Add/Edit Fluid"
                ' Fluid types other than the three listed open no editor.
                Select Case cboFluidType.Text
                    Case "Other Gas"
                        Dim frmOG As New frmOtherGas
                        frmOG.ShowDialog()
                        ' The setup call runs after the dialog closes, whether or not OK was used.
                        SetupIdealGas()
                        ' The name is copied only when the dialog's OK button carries
                        ' DialogResult.OK, and it is read before Dispose releases the dialog.
                        If frmOG.btnOK.DialogResult = Windows.Forms.DialogResult.OK Then
                            cboFluid.Text = frmOG.txtName.Text
                        End If
                        frmOG.Dispose()
                    ' Same sequence as the gas case, using the liquid editor and its setup
                    ' routine.
                    Case "Other Liquid"
                        Dim frmOL As New frmOtherLiquid
                        frmOL.ShowDialog()
                        SetupOtherLiquid()
                        If frmOL.btnOK.DialogResult = Windows.Forms.DialogResult.OK Then
                            cboFluid.Text = frmOL.txtName.Text
                        End If
                        frmOL.Dispose()
                    ' Same sequence again for liquified gas.
                    Case "Liquified Gas"
                        Dim frmLg As New frmLiquifiedGas
                        frmLg.ShowDialog()
                        SetupLiquifiedGas()
                        If frmLg.btnOK.DialogResult = Windows.Forms.DialogResult.OK Then
                            cboFluid.Text = frmLg.txtName.Text
                        End If
                        frmLg.Dispose()
                End Select
            Case "Application"
                ' It is now Fluid button then show Fluid stuff
                btnAddEditFluid.Text = "Add/Edit Fluid"
                ' The icon is loaded from the Icons folder under the startup path; a missing file
                ' makes Image.FromFile throw, and nothing here catches it.
                btnAddEditFluid.Image = Image.FromFile(Application.StartupPath() & "/Icons/fluid.ico")
                ' Only Other Gas and Other Liquid leave the button enabled after switching, so any
                ' other fluid type disables it here.
                If (cboFluidType.Text = "Other Gas") Or (cboFluidType.Text = "Other Liquid") Then
                    btnAddEditFluid.Enabled = True
                Else
                    btnAddEditFluid.Enabled = False
                End If
                gbSizedMeters.Visible = False
                ' Set left & top & width & height & Visible
                With gbProcessConditions
                    ' The group gets a fixed position and height, with its width copied from
                    ' gbPipingConfiguration so the two groups line up.
                    .Left = 8
                    .Top = 184
                    .Width = gbPipingConfiguration.Width
                    .Height = 208
                    .Visible = True
                End With
                ' Switching modes shows the application name and customer controls.
                lblApplicationName.Visible = True
                txtApplicationName.Visible = True
                btnCustomer.Visible = True
                ' Meter specification stays disabled after this switch.
                btnSpecifyMeter.Enabled = False
        End Select
    End Sub

End Class
