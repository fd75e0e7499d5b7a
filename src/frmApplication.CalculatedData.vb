' Recomputes the derived process properties (density, viscosity and pipe velocity, plus the
' missing temperature or pressure for saturated steam) for the minimum, nominal and maximum
' operating points, then writes them back to the form. Control first branches on the fluid type
' text, then on the steam state or the fluid family. Each operating point runs its own block only
' when its required text boxes are filled. Every block refreshes the shared cApplication record,
' calls the property routines on that point's condition object, and converts the results to the
' display units held in cDefaults. A pass/fail flag left by the blocks finally enables or disables
' the sizing, printing and storing commands.
Partial Public Class frmApplication
    Inherits System.Windows.Forms.Form

#Region "     Code Area     "

#Region "     Subroutine Area     "


    ''' <summary>
    ''' Takes no arguments and returns nothing. All inputs come from form controls and the global
    ''' cApplication and cDefaults objects, and all outputs go to labels, text boxes and command
    ''' states. The three operating-point blocks each assign the flag in turn, so the value left by
    ''' the last block to run decides whether the commands at the end are enabled. Because of this,
    ''' an early filled block does not by itself guarantee the commands open.
    ''' </summary>
    Public Sub UpdateCalculatedData()
        ' Starts False. If the fluid type or steam state text matches no Case, no block runs and
        ' the flag stays False, so the closing test disables every sizing, print and store
        ' command.
        Dim bProcessOK As Boolean = False

        ' Scratch value that is reused throughout. Each converted result passes through it on its
        ' way to a label or text box. In the Superheated blocks it also holds the rounded
        ' saturation temperature used in the low-temperature check.
        Dim dDisplayValue As Double
        ' sFluid holds the steam state. sFluidType and sFluidType2 hold the fluid family for the
        ' minimum and nominal non-steam blocks, while the maximum block declares its own local for
        ' the same purpose.
        Dim sFluid, sFluidType, sFluidType2 As String

        ' This is an exact text match on the combo. Any other fluid type, including an empty one,
        ' goes to the non-steam branch, which then matches its own list of families.
        If cboFluidType.Text = "Steam" Then
            sFluid = cboFluid.Text
            ' Three steam states are handled. With Saturated Pressure the temperature is derived
            ' from the entered pressure. With Saturated Temperature the pressure is derived from
            ' the entered temperature. With Superheated both are entered and the temperature is
            ' only checked. Any other text runs no block and leaves the flag False.
            Select Case sFluid
                Case "Saturated Pressure"
                    'three processes if input
                    If txtFlowRateMin.Text <> "" And txtPressureMin.Text <> "" Then
                        'then go on calculation
                        bProcessOK = True
                        ' Runs first in every block, ahead of the property calls that read
                        ' cApplication. It is repeated in each block because any block may be the
                        ' only one that runs when the other operating points are blank.
                        CollectApplicationData()
                        'prepare input data densities standard and normal
                        Call CalcSteamTempFromPressure(cApplication.cProcessCondMin)
                        ' Must run after the saturation step. That way it works on the same
                        ' condition object that now carries the temperature just derived from
                        ' pressure. Moving it above that call would compute density before the
                        ' temperature is set.
                        Call SteamCalculation_Density(cApplication.cProcessCondMin)
                        ' Only the minimum block of each steam state computes the standard and
                        ' normal reference densities. The nominal and maximum steam blocks do not
                        ' touch them, so with only nominal or maximum data entered, these
                        ' reference conditions are not recalculated in this pass.
                        Call SteamCalculation_Density(cApplication.cStandardConditions)
                        Call SteamCalculation_Density(cApplication.cNormalConditions)
                        ' Viscosity is computed after density on the same condition object, once
                        ' temperature and pressure are both in place.
                        Call SteamCalculation_Viscosity(cApplication.cProcessCondMin)
                        'velocities
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMin)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMin)
                        ' The digits pattern from cDefaults decides the decimal places shown. For
                        ' example, a pattern of "0.00" turns 12.3456 into "12.35".
                        lblDensityMin.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        ' Conversion reads the computed viscosity from the condition object and
                        ' returns it in the unit named by cDefaults.OutputViscosity.
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMin)
                        lblViscosityMin.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        ' The target unit is built by joining the length and time units with a
                        ' slash, so "m" and "s" give "m/s". Velocity is read from cPipeData, not
                        ' from the condition. Min, nom and max share that one pipe object, so this
                        ' read must follow its own block's velocity call before the next block
                        ' replaces the value.
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMin.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)
                        ' Converts the derived saturation temperature into the unit currently
                        ' chosen in the temperature combo.
                        dDisplayValue = ConvertTemperatureTo(cboTemperatureUnits.Text, cApplication.cProcessCondMin)
                        ' Writes the result into the temperature input box. In this steam state
                        ' that box therefore shows a computed value rather than a user entry.
                        txtTemperatureMin.Text = Format(dDisplayValue, cDefaults.TemperatureDisplayDigitsFormat.ToString)
                    Else
                        'reset flag
                        bProcessOK = False
                    End If     'min process data

                    ' Follows the same sequence as the minimum block, without the reference
                    ' densities. Its assignment to the flag replaces the minimum block's. A filled
                    ' minimum with a blank nominal leaves False here, until the maximum block
                    ' assigns again.
                    If txtFlowRateNom.Text <> "" And txtPressureNom.Text <> "" Then
                        'then go on calculation
                        bProcessOK = True
                        CollectApplicationData()
                        'prepare input data densities standard and normal
                        Call CalcSteamTempFromPressure(cApplication.cProcessCondNom)
                        ' Must stay below the saturation call above, so density is computed from
                        ' the derived nominal temperature.
                        Call SteamCalculation_Density(cApplication.cProcessCondNom)
                        Call SteamCalculation_Viscosity(cApplication.cProcessCondNom)
                        'velocities
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondNom)
                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondNom)
                        ' The nominal results go to the Nom labels, using the same display
                        ' patterns as the minimum point.
                        lblDensityNom.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondNom)
                        lblViscosityNom.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityNom.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertTemperatureTo(cboTemperatureUnits.Text, cApplication.cProcessCondNom)
                        ' The derived nominal saturation temperature replaces whatever the nominal
                        ' temperature box held.
                        txtTemperatureNom.Text = Format(dDisplayValue, cDefaults.TemperatureDisplayDigitsFormat.ToString)
                    Else
                        'reset flag
                        bProcessOK = False
                    End If 'nom process data

                    ' This is the last steam block, and it assigns the flag either way. For every
                    ' steam state, the commands at the end therefore follow only whether the
                    ' maximum flow and its required entry are filled.
                    If txtFlowRateMax.Text <> "" And txtPressureMax.Text <> "" Then
                        'then go on calculation
                        bProcessOK = True
                        CollectApplicationData()
                        'prepare input data densities standard and normal
                        Call CalcSteamTempFromPressure(cApplication.cProcessCondMax)
                        ' Reads the temperature derived by the saturation call just above on the
                        ' maximum condition.
                        Call SteamCalculation_Density(cApplication.cProcessCondMax)
                        Call SteamCalculation_Viscosity(cApplication.cProcessCondMax)
                        'velocities
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMax)
                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMax)
                        lblDensityMax.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMax)
                        lblViscosityMax.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMax.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertTemperatureTo(cboTemperatureUnits.Text, cApplication.cProcessCondMax)
                        ' The derived maximum saturation temperature is written back to its input
                        ' box in the chosen unit.
                        txtTemperatureMax.Text = Format(dDisplayValue, cDefaults.TemperatureDisplayDigitsFormat.ToString)
                    Else
                        'reset flag
                        bProcessOK = False
                    End If 'max process data

                ' Mirrors the pressure-driven state. Temperature is the entry, and pressure is
                ' derived from it and then written back to the pressure box.
                Case "Saturated Temperature"
                    ' This state needs flow and temperature only, because pressure is derived for
                    ' this point.
                    If txtFlowRateMin.Text <> "" And txtTemperatureMin.Text <> "" Then
                        'then go on calculation
                        bProcessOK = True
                        CollectApplicationData()
                        'prepare input data densities standard and normal
                        Call CalculateSteamPressureFromTemperature(cApplication.cProcessCondMin)
                        ' Placed after the pressure derivation so the condition object holds both
                        ' temperature and pressure before density is computed.
                        Call SteamCalculation_Density(cApplication.cProcessCondMin)
                        ' As in the pressure-driven state, only this minimum block recomputes the
                        ' standard and normal reference densities.
                        Call SteamCalculation_Density(cApplication.cStandardConditions)
                        Call SteamCalculation_Density(cApplication.cNormalConditions)
                        Call SteamCalculation_Viscosity(cApplication.cProcessCondMin)
                        'velocities
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMin)
                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMin)
                        lblDensityMin.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMin)
                        lblViscosityMin.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMin.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)
                        ' The unit text and the absolute/gauge choice are joined with a hyphen to
                        ' name the target pressure unit. As a result, the derived pressure appears
                        ' in the same unit and reference the user picked for entry.
                        dDisplayValue = ConvertPressureTo(cboPressureUnit.Text & "-" & cboAbsoluteGuage.Text, cApplication.cProcessCondMin)
                        ' Overwrites the pressure input box with the derived value, formatted with
                        ' the pressure digits pattern.
                        txtPressureMin.Text = Format(dDisplayValue, cDefaults.PressureDisplayDigitsFormat.ToString)
                    Else
                        'reset flag
                        bProcessOK = False
                    End If 'min process data

                    ' Nominal point: flow and temperature are required, and the nominal pressure
                    ' is derived and then displayed.
                    If txtFlowRateNom.Text <> "" And txtTemperatureNom.Text <> "" Then
                        'then go on calculation
                        bProcessOK = True
                        CollectApplicationData()
                        'prepare input data densities standard and normal
                        Call CalculateSteamPressureFromTemperature(cApplication.cProcessCondNom)
                        ' Must follow the pressure derivation for the nominal condition for the
                        ' same ordering reason as the minimum block.
                        Call SteamCalculation_Density(cApplication.cProcessCondNom)
                        Call SteamCalculation_Viscosity(cApplication.cProcessCondNom)
                        'velocities
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondNom)
                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondNom)
                        lblDensityNom.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondNom)
                        lblViscosityNom.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityNom.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertPressureTo(cboPressureUnit.Text & "-" & cboAbsoluteGuage.Text, cApplication.cProcessCondNom)
                        ' The derived nominal pressure replaces the contents of the nominal
                        ' pressure box.
                        txtPressureNom.Text = Format(dDisplayValue, cDefaults.PressureDisplayDigitsFormat.ToString)
                    Else
                        'reset flag
                        bProcessOK = False
                    End If 'nom process data

                    ' Maximum point. Its assignment to the flag is the final one for this steam
                    ' state.
                    If txtFlowRateMax.Text <> "" And txtTemperatureMax.Text <> "" Then
                        'then go on calculation
                        bProcessOK = True
                        CollectApplicationData()
                        'prepare input data densities standard and normal
                        Call CalculateSteamPressureFromTemperature(cApplication.cProcessCondMax)
                        Call SteamCalculation_Density(cApplication.cProcessCondMax)
                        Call SteamCalculation_Viscosity(cApplication.cProcessCondMax)
                        'velocities
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMax)
                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMax)
                        lblDensityMax.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMax)
                        lblViscosityMax.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMax.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertPressureTo(cboPressureUnit.Text & "-" & cboAbsoluteGuage.Text, cApplication.cProcessCondMax)
                        ' The derived maximum pressure replaces the contents of the maximum
                        ' pressure box.
                        txtPressureMax.Text = Format(dDisplayValue, cDefaults.PressureDisplayDigitsFormat.ToString)
                    Else
                        'reset flag
                        bProcessOK = False
                    End If 'max process data

                ' Superheated steam needs flow, temperature and pressure for each point. Before
                ' computing properties, each block compares the entered temperature with the
                ' saturation temperature at the entered pressure. When the entry is lower, the
                ' block raises it to that saturation value.
                Case "Superheated"
                    ' All three boxes must be filled, since neither temperature nor pressure is
                    ' derived in this state.
                    If txtFlowRateMin.Text <> "" And txtTemperatureMin.Text <> "" And txtPressureMin.Text <> "" Then
                        'then go on calculation
                        bProcessOK = True
                        CollectApplicationData()
                        'test for saturated temp above superheated temp
                        Dim TestApplicationInfo As New clsApplicationInfo
                        ' Copies the live record into a scratch object. The saturation calculation
                        ' can then overwrite the copy's temperature without touching the user's
                        ' entered value, which the comparison below still needs.
                        modGlobals.cApplication.CopyValues(TestApplicationInfo)

                        ' Only the copy is relabelled as saturated. The live record keeps
                        ' Superheated for the property calls that follow.
                        TestApplicationInfo.ApplicationFluid = "Saturated Pressure"
                        ' Computes the saturation temperature for the copy's minimum pressure and
                        ' stores it on the copy's minimum condition.
                        CalcSteamTempFromPressure(TestApplicationInfo.cProcessCondMin)
                        ' Expresses that saturation temperature in the unit shown in the
                        ' temperature combo.
                        dDisplayValue = ConvertTemperatureTo(cboTemperatureUnits.Text, TestApplicationInfo.cProcessCondMin)
                        ' Rounding through the display pattern and back to Double makes the
                        ' comparison use the precision the user sees. With a one-decimal pattern,
                        ' a saturation value of 120.04 becomes 120.0, so an entry of 120.0 passes
                        ' without a message.
                        dDisplayValue = CDbl(Format(dDisplayValue, cDefaults.TemperatureDisplayDigitsFormat.ToString))
                        ' The entered TemperatureValue is compared directly with a value in the
                        ' combo's unit, so both sides are expected in the same unit. Equal values
                        ' pass, and only a strictly lower entry triggers the correction.
                        If cApplication.cProcessCondMin.TemperatureValue < dDisplayValue Then
                            'tell user correct problem
                            txtTemperatureMin.Text = Format(dDisplayValue, cDefaults.TemperatureDisplayDigitsFormat.ToString)
                            ' The box is modal, so execution waits here until the user closes it.
                            ' By then the text box already shows the corrected value.
                            MsgBox("Process Minimum Temperature Too Low." & vbCrLf & "Corrected temperature entered.", MsgBoxStyle.Critical, "Value Error")
                            ' Copies the saturation temperature from the copy's condition into the
                            ' live record. The density and viscosity calls below then use it
                            ' instead of the low entry.
                            modGlobals.cApplication.cProcessCondMin.TemperatureValue = TestApplicationInfo.cProcessCondMin.TemperatureValue
                        End If
                        ' Drops the scratch copy. Each operating point's block builds its own
                        ' copy.
                        TestApplicationInfo = Nothing

                        'prepare input data densities standard and normal
                        Call SteamCalculation_Density(cApplication.cProcessCondMin)
                        ' As in the other steam states, only the minimum block refreshes the
                        ' standard and normal reference densities.
                        Call SteamCalculation_Density(cApplication.cStandardConditions)
                        Call SteamCalculation_Density(cApplication.cNormalConditions)
                        ' Viscosity is computed from the live minimum condition, including any
                        ' temperature raised by the check above.
                        Call SteamCalculation_Viscosity(cApplication.cProcessCondMin)
                        'velocities
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMin)
                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMin)
                        lblDensityMin.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMin)
                        lblViscosityMin.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        ' Nothing else is written back in this state because both temperature and
                        ' pressure were entered. The temperature box changes only when the check
                        ' above corrected it.
                        lblPipeVelocityMin.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)
                    Else
                        'reset flag
                        bProcessOK = False
                    End If 'min process data
                    ' Nominal superheated point, with the same saturation check as the minimum
                    ' block applied to the nominal condition.
                    If txtFlowRateNom.Text <> "" And txtTemperatureNom.Text <> "" And txtPressureNom.Text <> "" Then
                        'then go on calculation
                        bProcessOK = True
                        CollectApplicationData()
                        'test for saturated temp above superheated temp
                        Dim TestApplicationInfo As New clsApplicationInfo
                        ' A fresh copy is taken after the collect call, so it reflects the current
                        ' nominal entries.
                        modGlobals.cApplication.CopyValues(TestApplicationInfo)
                        'test for saturated temp above superheated temp
                        TestApplicationInfo.ApplicationFluid = "Saturated Pressure"
                        ' Saturation temperature at the nominal pressure is stored on the copy
                        ' only.
                        CalcSteamTempFromPressure(TestApplicationInfo.cProcessCondNom)
                        dDisplayValue = ConvertTemperatureTo(cboTemperatureUnits.Text, TestApplicationInfo.cProcessCondNom)
                        ' Rounded to display precision for the same reason as in the minimum
                        ' block.
                        dDisplayValue = CDbl(Format(dDisplayValue, cDefaults.TemperatureDisplayDigitsFormat.ToString))
                        ' A strictly lower nominal entry is raised. An entry equal to or above
                        ' saturation is kept as typed.
                        If cApplication.cProcessCondNom.TemperatureValue < dDisplayValue Then
                            'tell user correct problem
                            txtTemperatureNom.Text = Format(dDisplayValue, cDefaults.TemperatureDisplayDigitsFormat.ToString)
                            MsgBox("Process Nominal Temperature Too Low." & vbCrLf & "Corrected temperature entered.", MsgBoxStyle.Critical, "Value Error")
                            ' Carries the saturation value into the live nominal condition before
                            ' its density and viscosity are computed.
                            modGlobals.cApplication.cProcessCondNom.TemperatureValue = TestApplicationInfo.cProcessCondNom.TemperatureValue
                        End If
                        ' The nominal copy is released before the property calls.
                        TestApplicationInfo = Nothing
                        'prepare input data densities standard and normal
                        Call SteamCalculation_Density(cApplication.cProcessCondNom)
                        ' Density and viscosity for the nominal point use the checked temperature.
                        ' The reference densities are not recomputed in this block.
                        Call SteamCalculation_Viscosity(cApplication.cProcessCondNom)
                        'velocities
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondNom)
                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondNom)
                        lblDensityNom.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondNom)
                        lblViscosityNom.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityNom.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)
                    Else
                        'reset flag
                        bProcessOK = False
                    End If 'nom process data
                    ' Maximum superheated point. Its flag assignment is the last one for this
                    ' state and decides the command states.
                    If txtFlowRateMax.Text <> "" And txtTemperatureMax.Text <> "" And txtPressureMax.Text <> "" Then
                        'then go on calculation
                        bProcessOK = True
                        CollectApplicationData()
                        'test for saturated temp above superheated temp
                        Dim TestApplicationInfo As New clsApplicationInfo
                        ' The copy for the maximum check is taken after the collect call, like the
                        ' others.
                        modGlobals.cApplication.CopyValues(TestApplicationInfo)
                        TestApplicationInfo.ApplicationFluid = "Saturated Pressure"
                        ' Saturation temperature at the maximum pressure is written to the copy's
                        ' maximum condition only.
                        CalcSteamTempFromPressure(TestApplicationInfo.cProcessCondMax)
                        dDisplayValue = ConvertTemperatureTo(cboTemperatureUnits.Text, TestApplicationInfo.cProcessCondMax)
                        ' Rounded to the displayed temperature digits before comparison.
                        dDisplayValue = CDbl(Format(dDisplayValue, cDefaults.TemperatureDisplayDigitsFormat.ToString))
                        ' Only a strictly lower maximum entry is corrected.
                        If cApplication.cProcessCondMax.TemperatureValue < dDisplayValue Then
                            'tell user correct problem
                            txtTemperatureMax.Text = Format(dDisplayValue, cDefaults.TemperatureDisplayDigitsFormat.ToString)
                            MsgBox("Process Maximum Temperature Too Low." & vbCrLf & "Corrected temperature entered.", MsgBoxStyle.Critical, "Value Error")
                            ' The live maximum condition takes the saturation temperature so the
                            ' properties below use it.
                            modGlobals.cApplication.cProcessCondMax.TemperatureValue = TestApplicationInfo.cProcessCondMax.TemperatureValue
                        End If
                        ' The maximum copy is released before its property calls.
                        TestApplicationInfo = Nothing
                        'prepare input data densities standard and normal
                        Call SteamCalculation_Density(cApplication.cProcessCondMax)
                        Call SteamCalculation_Viscosity(cApplication.cProcessCondMax)
                        'velocities
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMax)
                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMax)
                        lblDensityMax.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMax)
                        lblViscosityMax.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        ' The maximum velocity label is the final output of the steam branch.
                        lblPipeVelocityMax.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)
                    Else
                        'reset flag
                        bProcessOK = False
                    End If 'max process data

            End Select

        Else

            'non steam

            If txtFlowRateMin.Text <> "" And txtTemperatureMin.Text <> "" And txtPressureMin.Text <> "" Then
                'then go on calculation
                bProcessOK = True
                ' Reached only when flow, temperature and pressure are all filled for the minimum
                ' point. The family is then read again from the same combo tested at the top.
                CollectApplicationData()
                'prepare input data densities standard and normal
                sFluidType = cboFluidType.Text
                ' Six families are handled, each with its own density and viscosity routines. A
                ' family not listed computes nothing for this point, yet the flag has already been
                ' set True above.
                Select Case sFluidType
                    ' "Gas" uses the routines named RealGas, while "Other Gas" below uses those
                    ' named IdealGas. The display steps are identical for both.
                    Case "Gas"
                        Call RealGasCalculation_Density(cApplication.cProcessCondMin)
                        ' For every non-steam family, this minimum block recomputes the standard
                        ' and normal reference densities. Only "Liquid" also recomputes them in
                        ' the nominal and maximum blocks.
                        Call RealGasCalculation_Density(cApplication.cStandardConditions)
                        Call RealGasCalculation_Density(cApplication.cNormalConditions)
                        Call RealGasCalculation_Viscosity(cApplication.cProcessCondMin)
                        ' Velocity is computed last, after density, and is stored on the shared
                        ' pipe object that the display step reads.
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMin)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMin)
                        lblDensityMin.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMin)
                        lblViscosityMin.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMin.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    ' This case follows the same order as "Gas" but with the IdealGas routines.
                    Case "Other Gas"
                        Call IdealGasCalculation_Density(cApplication.cProcessCondMin)
                        Call IdealGasCalculation_Density(cApplication.cStandardConditions)
                        Call IdealGasCalculation_Density(cApplication.cNormalConditions)
                        Call IdealGasCalculation_Viscosity(cApplication.cProcessCondMin)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMin)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMin)
                        lblDensityMin.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMin)
                        lblViscosityMin.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMin.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    ' Liquid routines in the same density, reference, viscosity and velocity
                    ' order.
                    Case "Liquid"
                        Call LiquidCalculation_Density(cApplication.cProcessCondMin)
                        Call LiquidCalculation_Density(cApplication.cStandardConditions)
                        Call LiquidCalculation_Density(cApplication.cNormalConditions)
                        Call LiquidCalculation_Viscosity(cApplication.cProcessCondMin)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMin)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMin)
                        lblDensityMin.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMin)
                        lblViscosityMin.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMin.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    ' Water routines in the same order, with reference densities recomputed only
                    ' in this minimum block.
                    Case "Water"
                        Call WaterCalculation_Density(cApplication.cProcessCondMin)
                        Call WaterCalculation_Density(cApplication.cStandardConditions)
                        Call WaterCalculation_Density(cApplication.cNormalConditions)
                        Call WaterCalculation_Viscosity(cApplication.cProcessCondMin)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMin)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMin)
                        lblDensityMin.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMin)
                        lblViscosityMin.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMin.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    ' "Other Liquid" follows the same pattern with its own routines.
                    Case "Other Liquid"
                        Call OtherLiquidCalculation_Density(cApplication.cProcessCondMin)
                        Call OtherLiquidCalculation_Density(cApplication.cStandardConditions)
                        Call OtherLiquidCalculation_Density(cApplication.cNormalConditions)
                        Call OtherLiquidCalculation_Viscosity(cApplication.cProcessCondMin)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMin)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMin)
                        lblDensityMin.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMin)
                        lblViscosityMin.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMin.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    ' "Liquified Gas" uses its own routines, with the same display steps as the
                    ' other families.
                    Case "Liquified Gas"
                        Call LiquifiedGasCalculation_Density(cApplication.cProcessCondMin)
                        Call LiquifiedGasCalculation_Density(cApplication.cStandardConditions)
                        Call LiquifiedGasCalculation_Density(cApplication.cNormalConditions)
                        Call LiquifiedGasCalculation_Viscosity(cApplication.cProcessCondMin)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMin)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMin)
                        lblDensityMin.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMin)
                        lblViscosityMin.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMin.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                End Select
            Else
                'reset flag
                bProcessOK = False
            End If 'min process data
            ' For the nominal point, Gas, Other Gas, Water, Other Liquid and Liquified Gas compute
            ' only the nominal condition. Liquid also refreshes the standard and normal densities.
            If txtFlowRateNom.Text <> "" And txtTemperatureNom.Text <> "" And txtPressureNom.Text <> "" Then
                'then go on calculation
                bProcessOK = True
                CollectApplicationData()
                'prepare input data densities standard and normal
                sFluidType2 = cboFluidType.Text
                ' Same family list as the minimum block. An unlisted family again computes nothing
                ' while the flag stays True.
                Select Case sFluidType2
                    Case "Gas"
                        Call RealGasCalculation_Density(cApplication.cProcessCondNom)
                        Call RealGasCalculation_Viscosity(cApplication.cProcessCondNom)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondNom)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondNom)
                        lblDensityNom.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondNom)
                        lblViscosityNom.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityNom.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    Case "Other Gas"
                        Call IdealGasCalculation_Density(cApplication.cProcessCondNom)
                        Call IdealGasCalculation_Viscosity(cApplication.cProcessCondNom)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondNom)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondNom)
                        lblDensityNom.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondNom)
                        lblViscosityNom.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityNom.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    Case "Liquid"
                        Call LiquidCalculation_Density(cApplication.cProcessCondNom)
                        ' Only the Liquid case recomputes reference densities outside the minimum
                        ' block. Entering nominal data alone for a liquid therefore still updates
                        ' them.
                        Call LiquidCalculation_Density(cApplication.cStandardConditions)
                        Call LiquidCalculation_Density(cApplication.cNormalConditions)
                        Call LiquidCalculation_Viscosity(cApplication.cProcessCondNom)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondNom)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondNom)
                        lblDensityNom.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondNom)
                        lblViscosityNom.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityNom.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    Case "Water"
                        Call WaterCalculation_Density(cApplication.cProcessCondNom)
                        Call WaterCalculation_Viscosity(cApplication.cProcessCondNom)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondNom)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondNom)
                        lblDensityNom.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondNom)
                        lblViscosityNom.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityNom.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    Case "Other Liquid"
                        Call OtherLiquidCalculation_Density(cApplication.cProcessCondNom)
                        Call OtherLiquidCalculation_Viscosity(cApplication.cProcessCondNom)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondNom)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondNom)
                        lblDensityNom.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondNom)
                        lblViscosityNom.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityNom.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    Case "Liquified Gas"
                        Call LiquifiedGasCalculation_Density(cApplication.cProcessCondNom)
                        Call LiquifiedGasCalculation_Viscosity(cApplication.cProcessCondNom)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondNom)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondNom)
                        lblDensityNom.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondNom)
                        lblViscosityNom.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityNom.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                End Select
            Else
                'reset flag
                bProcessOK = False
            End If 'nominal process data
            ' This block does not set the flag to True when it runs. With maximum data filled, the
            ' flag keeps whatever the nominal block left, and it becomes False only when one of
            ' these three boxes is blank.
            If txtFlowRateMax.Text <> "" And txtTemperatureMax.Text <> "" And txtPressureMax.Text <> "" Then
                'then go on calculation
                CollectApplicationData()
                'prepare input data densities standard and normal
                Dim sFluidTypeMax As String = cboFluidType.Text
                ' Same six families as the other non-steam blocks, here applied to the maximum
                ' condition.
                Select Case sFluidTypeMax
                    Case "Gas"
                        Call RealGasCalculation_Density(cApplication.cProcessCondMax)
                        Call RealGasCalculation_Viscosity(cApplication.cProcessCondMax)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMax)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMax)
                        lblDensityMax.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMax)
                        lblViscosityMax.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMax.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    Case "Other Gas"
                        Call IdealGasCalculation_Density(cApplication.cProcessCondMax)
                        Call IdealGasCalculation_Viscosity(cApplication.cProcessCondMax)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMax)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMax)
                        lblDensityMax.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMax)
                        lblViscosityMax.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMax.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    Case "Liquid"
                        Call LiquidCalculation_Density(cApplication.cProcessCondMax)
                        ' As in the nominal block, Liquid refreshes the standard and normal
                        ' densities here as well.
                        Call LiquidCalculation_Density(cApplication.cStandardConditions)
                        Call LiquidCalculation_Density(cApplication.cNormalConditions)
                        Call LiquidCalculation_Viscosity(cApplication.cProcessCondMax)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMax)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMax)
                        lblDensityMax.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMax)
                        lblViscosityMax.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMax.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    Case "Water"
                        Call WaterCalculation_Density(cApplication.cProcessCondMax)
                        Call WaterCalculation_Viscosity(cApplication.cProcessCondMax)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMax)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMax)
                        lblDensityMax.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMax)
                        lblViscosityMax.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMax.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    Case "Other Liquid"
                        Call OtherLiquidCalculation_Density(cApplication.cProcessCondMax)
                        Call OtherLiquidCalculation_Viscosity(cApplication.cProcessCondMax)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMax)
                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMax)
                        lblDensityMax.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMax)
                        lblViscosityMax.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMax.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)

                    Case "Liquified Gas"
                        Call LiquifiedGasCalculation_Density(cApplication.cProcessCondMax)
                        Call LiquifiedGasCalculation_Viscosity(cApplication.cProcessCondMax)
                        Call FluidCalculation_Velocity(cApplication.cPipeData, cApplication.cProcessCondMax)

                        'prepare display of results
                        dDisplayValue = ConvertDensityTo(cDefaults.OutputDensity, cApplication.cProcessCondMax)
                        lblDensityMax.Text = Format(dDisplayValue, cDefaults.DensityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertViscosityTo(cDefaults.OutputViscosity, cApplication.cProcessCondMax)
                        lblViscosityMax.Text = Format(dDisplayValue, cDefaults.ViscosityDisplayDigitsFormat.ToString)
                        dDisplayValue = ConvertVelocityTo(cDefaults.OutputVelocityLength & "/" & cDefaults.OutputVelocityTime, cApplication.cPipeData)
                        lblPipeVelocityMax.Text = Format(dDisplayValue, cDefaults.VelocityDisplayDigitsFormat.ToString)
                End Select
            Else
                'reset flag
                bProcessOK = False
            End If 'max process data

        End If 'cboFluidType.Text = "Steam" 'main tree

        'test flag
        If bProcessOK = True Then
            ' Sizing, printing and preview open whenever the final flag is True. Storing needs the
            ' extra change test below.
            btnSizeMeters.Enabled = True
            mnuSizeMeters.Enabled = True
            mnuPrint.Enabled = True
            mnuPrintPreview.Enabled = True
            ' The store button and the seventh toolbar button (the Buttons collection is
            ' zero-based) are enabled only when changes are pending. Without pending changes they
            ' keep their previous state, since there is no Else.
            If bApplicationChangesMade = True Then
                ToolBar1.Buttons(6).Enabled = True
                btnDatabaseStore.Enabled = True
            End If
        Else
            ' A False flag disables every command, including both store controls, whether or not
            ' changes are pending.
            btnSizeMeters.Enabled = False
            btnDatabaseStore.Enabled = False
            ToolBar1.Buttons(6).Enabled = False
            mnuSizeMeters.Enabled = False
            mnuPrint.Enabled = False
            mnuPrintPreview.Enabled = False
        End If

    End Sub


#End Region

#End Region


End Class
