''' <summary>
''' Drives frmApplication by setting its controls' text and clicking its buttons, then reads the
''' computed labels, the sized-meter grid and the message boxes recorded by
''' TestSupport.DialogDriver. Each test opens the form with TestSupport.ShowMainWindow and ends with
''' CloseMainWindow. A driver with no handlers only records messages, so an empty Messages list
''' means no warning appeared. EnterAirApplication is shared with the options, file and customer
''' tests as their standard gas application.
''' </summary>
Public Class MainWindowTests

    ''' <summary>
    ''' Enters a gas application through the main window's own controls.
    ''' </summary>
    Friend Shared Sub EnterAirApplication(ByVal frmMain As frmApplication)
        ' Air at 70 deg F and 100 psig in 2 inch schedule 40 ANSI pipe, with 50, 150 and 300
        ' ft^3/min as the minimum, nominal and maximum flows. UpdateCalculatedData is called last,
        ' so the derived fields reflect every value set above.
        With frmMain
            .txtApplicationName.Text = "Compressed air header"
            .cboFluidType.Text = "Gas"
            .cboFluid.Text = "Air"
            .cboTypeOfPipe.Text = "ANSI Pipe"
            .cboPipeOD.Text = "2"
            .cboPipeSchedule.Text = "40"
            .cboFlowRateUnit.Text = "ft^3"
            .cboFlowRateTime.Text = "min"
            .txtFlowRateMin.Text = "50"
            .txtFlowRateNom.Text = "150"
            .txtFlowRateMax.Text = "300"
            .cboTemperatureUnits.Text = "deg F"
            .txtTemperatureMin.Text = "70"
            .txtTemperatureNom.Text = "70"
            .txtTemperatureMax.Text = "70"
            .cboPressureUnit.Text = "psi"
            .cboAbsoluteGuage.Text = "G"
            .txtPressureMin.Text = "100"
            .txtPressureNom.Text = "100"
            .txtPressureMax.Text = "100"
            .UpdateCalculatedData()
        End With
    End Sub

    <Fact>
    Public Sub SizesMetersForAnApplicationEnteredOnTheForm()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver()
            EnterAirApplication(frmMain)
            ' 2 inch schedule 40 pipe has a 2.067 inch inside diameter, filled in from the pipe
            ' choices.
            Assert.Equal("2.067", frmMain.txtInsideDiameter.Text)
            ' Air at 70 deg F and 114.7 psia: about 0.58 lb/ft^3.
            Assert.InRange(CDbl(frmMain.lblDensityMin.Text), 0.56, 0.6)
            Assert.True(frmMain.btnSizeMeters.Enabled)
            ' A volume flow takes the volume display format, as set in Options.
            cDefaults.VolumeDisplayDigitsFormat = "0.0"
            frmMain.btnSizeMeters.PerformClick()
            Application.DoEvents()
            Assert.Empty(dlgDriver.Messages)
        End Using
        Assert.True(frmMain.gbSizedMeters.Visible)
        ' Rows 3 and 4 of the first meter column hold flow values, each followed by the unit
        ' ft^3/min.
        Assert.Matches("^[0-9]+\.[0-9] ft\^3/min$", CStr(frmMain.dgvSizedMeters.Rows(3).Cells(1).Value))
        Assert.Matches("^[0-9]+\.[0-9] ft\^3/min$", CStr(frmMain.dgvSizedMeters.Rows(4).Cells(1).Value))
        Dim sTypes As New List(Of String)
        For iColumn As Integer = 1 To frmMain.dgvSizedMeters.ColumnCount - 1
            sTypes.Add(CStr(frmMain.dgvSizedMeters.Rows(0).Cells(iColumn).Value) & " " & CStr(frmMain.dgvSizedMeters.Rows(1).Cells(iColumn).Value))
        Next
        Assert.Contains("In-line 2 Inch", sTypes)
        Assert.Contains("Insertion 2", sTypes)
        TestSupport.CloseMainWindow(frmMain)
    End Sub
    <Fact>
    Public Sub SaturatedSteamNeedsOnlyPressureOrOnlyTemperature()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver()
            With frmMain
                ' For "Saturated Pressure", giving only pressures must be enough to enable sizing.
                .cboFluidType.Text = "Steam"
                .cboFluid.Text = "Saturated Pressure"
                .cboPressureUnit.Text = "psi"
                .cboAbsoluteGuage.Text = "A"
                For Each txtBox As TextBox In {.txtFlowRateMin, .txtFlowRateNom, .txtFlowRateMax}
                    txtBox.Text = "1000"
                Next
                For Each txtBox As TextBox In {.txtPressureMin, .txtPressureNom, .txtPressureMax}
                    ' 14.696 psia is one standard atmosphere.
                    txtBox.Text = "14.696"
                Next
                .UpdateCalculatedData()
                Assert.True(.btnSizeMeters.Enabled)
                ' The saturation temperature at one atmosphere is written into the temperature row.
                Assert.InRange(CDbl(.txtTemperatureMax.Text), 211, 213)

                ' "Saturated Temperature" works the other way round: temperatures are given and
                ' pressures are computed.
                .cboFluid.Text = "Saturated Temperature"
                .cboTemperatureUnits.Text = "deg F"
                For Each txtBox As TextBox In {.txtTemperatureMin, .txtTemperatureNom, .txtTemperatureMax}
                    txtBox.Text = "300"
                Next
                .UpdateCalculatedData()
                Assert.True(.btnSizeMeters.Enabled)
                ' Saturated steam at 300 deg F is at about 67 psia.
                Assert.InRange(CDbl(.txtPressureMax.Text), 66, 68)
            End With
            Assert.Empty(dlgDriver.Messages)
        End Using
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub TemperatureAbove750DegFIsRefused()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Using dlgDriver As New TestSupport.DialogDriver()
            EnterAirApplication(frmMain)
            ' Only the maximum temperature exceeds the 750 limit; the message is checked after
            ' DoEvents lets the sizing click finish.
            frmMain.txtTemperatureMax.Text = "800"
            frmMain.UpdateCalculatedData()
            frmMain.btnSizeMeters.PerformClick()
            Application.DoEvents()
            Assert.Contains(dlgDriver.Messages, Function(sMessage) sMessage.Contains("cannot exceed 750.0"))
            ' Past the zero point of its density correlation a liquid is warned of, and its
            ' density is shown as calculated.
            frmMain.cboFluidType.Text = "Liquid"
            frmMain.cboFluid.Text = "Acetone"
            frmMain.txtTemperatureMax.Text = "2000"
            frmMain.UpdateCalculatedData()
            Assert.Contains(dlgDriver.Messages, Function(sMessage) sMessage.StartsWith("Negative Density"))
        End Using
        Assert.True(CDbl(frmMain.lblDensityMax.Text) < 0)
        ' Sizing was refused, so the sized-meter group never appeared.
        Assert.False(frmMain.gbSizedMeters.Visible)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub OtherPipeAddsAWallOnEachSideAndAnsiSizesAreListedOnce()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Dim iSizes As Integer = frmMain.cboPipeOD.Items.Count
        Using dlgDriver As New TestSupport.DialogDriver()
            ' The outside diameter is the inside diameter plus a wall on each side: 28.5 + 2 × 0.5
            ' = 29.5.
            frmMain.cboTypeOfPipe.Text = "Other"
            ' 28.5 inside and a 0.5 wall.
            Assert.Equal("29.5", frmMain.txtOtherOutsideDia.Text)
            frmMain.cboTypeOfPipe.Text = "ANSI Pipe"
            Assert.Empty(dlgDriver.Messages)
        End Using
        ' Switching back to ANSI Pipe must refill the size list rather than append to it, so the
        ' count matches the one read before any change.
        Assert.Equal(iSizes, frmMain.cboPipeOD.Items.Count)
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub NewApplicationKeepsTheProcessGroupWideAndToolbarCopyPasteWork()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        ' ToolBarButton has no PerformClick, so the toolbar's protected OnButtonClick is called
        ' through reflection.
        Dim miButtonClick = GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using dlgDriver As New TestSupport.DialogDriver()
            frmMain.mnuNew.PerformClick()
            ' After New, the process conditions group must be as wide as the piping group.
            Assert.Equal(frmMain.gbPipingConfiguration.Width, frmMain.gbProcessConditions.Width)
            frmMain.txtFlowRateMin.Text = "10"
            frmMain.txtFlowRateMin.Focus()
            frmMain.txtFlowRateMin.SelectAll()
            ' Focus moves to the toolbar before each button, as a mouse click would, so copy and
            ' paste must act on the text box that was focused before, not on the active control.
            frmMain.ToolBar1.Focus()
            miButtonClick.Invoke(frmMain.ToolBar1, New Object() {New ToolBarButtonClickEventArgs(frmMain.tbCopy)})
            frmMain.txtFlowRateNom.Focus()
            frmMain.txtFlowRateNom.SelectAll()
            frmMain.ToolBar1.Focus()
            miButtonClick.Invoke(frmMain.ToolBar1, New Object() {New ToolBarButtonClickEventArgs(frmMain.tbPaste)})
            Assert.Empty(dlgDriver.Messages)
        End Using
        ' Focus stays on the toolbar, yet the pasted "10" still reached txtFlowRateNom.
        Assert.Same(frmMain.ToolBar1, frmMain.ActiveControl)
        Assert.Equal("10", frmMain.txtFlowRateNom.Text)
        TestSupport.CloseMainWindow(frmMain)
    End Sub
End Class
