Partial Public Class frmOptions
    Inherits System.Windows.Forms.Form

    '/--- "Private" scoped variables & constants

#Region " UpdateDefaults Method"
    '/-------------------------------------------------------------------------------------\
    Private Sub UpdateDefaults()
        '/-------------------------------------------------------------------------------------\

        '/--- Dim variables
        Dim cApp As clsApplicationInfo

        cDefaults.OutputDensity = cboDensity.Text
        cDefaults.OutputViscosity = cboViscosity.Text
        cDefaults.OutputVelocityLength = cboVelocityLength.Text
        cDefaults.OutputVelocityTime = cboVelocityTime.Text
        cDefaults.OutputPressureDrop = cboPressureDrop.Text
        cDefaults.DisplayDigitsType = cboDigitsType.Text
        ' Only the format of the quantity type now selected is stored. A type text that matches no
        ' case leaves every format unchanged.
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

        ' Values are copied as the raw text box text, with no parsing or range check here.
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

        ' cApp is only a local reference to the shared cApplication. Clearing it afterwards leaves
        ' the shared condition objects holding the new values.
        cApp = cApplication
        cApp.cStandardConditions.TemperatureValue = cDefaults.StandardCondTemperatureValue
        cApp.cStandardConditions.TemperatureUnit = cDefaults.StandardCondTemperatureUnit
        cApp.cStandardConditions.PressureValue = cDefaults.StandardCondPressureValue
        cApp.cStandardConditions.PressureUnit = cDefaults.StandardCondPressureUnit
        ' Reference conditions are always marked as absolute pressure, whatever the user entered.
        cApp.cStandardConditions.PressureGuageAbsolute = "A"

        cApp.cNormalConditions.TemperatureValue = cDefaults.NormalCondTemperatureValue
        cApp.cNormalConditions.TemperatureUnit = cDefaults.NormalCondTemperatureUnit
        cApp.cNormalConditions.PressureValue = cDefaults.NormalCondPressureValue
        cApp.cNormalConditions.PressureUnit = cDefaults.NormalCondPressureUnit
        ' Normal conditions are likewise always marked absolute.
        cApp.cNormalConditions.PressureGuageAbsolute = "A"

        cApp = Nothing

    End Sub
#End Region

#Region "OK Button_Click"
    '/-------------------------------------------------------------------------------------
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' ChangeDefaultValues runs only after a digit-format edit has set bHasChanges. Other field
        ' changes alone do not trigger it.
        If bHasChanges Then ChangeDefaultValues()
        btnOK.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
#End Region

#Region " Text Change Methods"
    '/-------------------------------------------------------------------------------------\
    Private Sub cboDigitsFormat_TextChanged(sender As Object, e As EventArgs) Handles cboDigitsFormat.TextChanged
        UpdateDefaultText()
    End Sub

    ''' <summary>
    ''' Each digit-format edit goes straight into cDefaults as the user types, not on OK, and it
    ''' sets bHasChanges so that OK applies the defaults.
    ''' </summary>
    Private Sub UpdateDefaultText()

        '/--- Exit method if still initializing
        If cboDigitsFormat.Text.Length <= 0 Then Exit Sub

        ' The format lands under whichever quantity type cboDigitsType shows at the moment of the
        ' edit. The type must therefore be selected before its format text changes.
        Select Case cboDigitsType.Text.ToString
            Case "Flow Rate" : cDefaults.FlowRateDisplayDigitsFormat = cboDigitsFormat.Text.ToString
            Case "Length" : cDefaults.LengthDisplayDigitsFormat = cboDigitsFormat.Text.ToString
            Case "Mass" : cDefaults.MassDisplayDigitsFormat = cboDigitsFormat.Text.ToString
            Case "Pressure" : cDefaults.PressureDisplayDigitsFormat = cboDigitsFormat.Text.ToString
            Case "Temperature" : cDefaults.TemperatureDisplayDigitsFormat = cboDigitsFormat.Text.ToString
            Case "Volume" : cDefaults.VolumeDisplayDigitsFormat = cboDigitsFormat.Text.ToString
            Case "Area" : cDefaults.AreaDisplayDigitsFormat = cboDigitsFormat.Text.ToString
            Case "Density" : cDefaults.DensityDisplayDigitsFormat = cboDigitsFormat.Text.ToString
            Case "Velocity" : cDefaults.VelocityDisplayDigitsFormat = cboDigitsFormat.Text.ToString
            Case "Viscosity" : cDefaults.ViscosityDisplayDigitsFormat = cboDigitsFormat.Text.ToString
            Case "Unitless" : cDefaults.UnitlessDisplayDigitsFormat = cboDigitsFormat.Text.ToString
            Case "Percentage" : cDefaults.PercentageDisplayDigitsFormat = cboDigitsFormat.Text.ToString
        End Select
        ' Reached even when no case matched, so any non-empty format edit counts as a change.
        bHasChanges = True

    End Sub

    Private Sub cboDigitsFormat_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cboDigitsFormat.KeyPress
        ' Only typed characters are filtered. Backspace, Chr(8), is let through so mistakes can be
        ' erased. Every other key is swallowed by setting Handled.
        If e.KeyChar.ToString <> "#" And e.KeyChar.ToString <> "," And e.KeyChar.ToString <> "." And e.KeyChar.ToString <> "0" And e.KeyChar.ToString <> Chr(Keys.Back) Then
            '/--- Allow ONLY "#", ",", ".", "0" and the "Backspace" (BSP) in case user makes a mistake
            e.Handled = True
        End If
    End Sub

#End Region

End Class
