''' <summary>
''' Checks that meters from the sized-meter grid, specified through the specify dialog, keep their
''' tag, model code, display option and accessory when the application is stored and loaded.
''' ClickMeterColumn finds the grid column whose first row holds the wanted meter type and raises
''' the grid's protected cell click through reflection. Specify returns a dialog handler that
''' records the model code before and after picking the "N - " display entry, so each specified
''' meter adds two codes. After a load only the first stored meter's dialog reopens, and carbon
''' material turns the code's last letter from S to C.
''' </summary>
Public Class SpecifyMeterTests

    ''' <summary>
    ''' Clicks the sized-meter column whose type row reads sType, as a user picks a meter.
    ''' </summary>
    Friend Shared Sub ClickMeterColumn(ByVal frmMain As frmApplication, ByVal sType As String)
        Dim iColumn As Integer = Enumerable.Range(1, frmMain.dgvSizedMeters.ColumnCount - 1).First(Function(i) CStr(frmMain.dgvSizedMeters.Rows(0).Cells(i).Value) = sType)
        Dim miClick = GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        miClick.Invoke(frmMain.dgvSizedMeters, New Object() {New DataGridViewCellMouseEventArgs(iColumn, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
    End Sub

    Private Shared Function FeatureCombo(ByVal gbModel As GroupBox, ByVal sStartsWith As String) As ComboBox
        Return TestSupport.AllControls(gbModel).OfType(Of ComboBox)().First(Function(cbo) cbo.Items.Cast(Of String).Any(Function(s) s.StartsWith(sStartsWith)))
    End Function

    ''' <summary>
    ''' Specifies the meter in the dialog: a tag, the "no display" option and the first accessory.
    ''' </summary>
    Friend Shared Function Specify(ByVal sTag As String, ByVal lstCodes As List(Of String)) As Action(Of Form)
        Return Sub(frmDialog As Form)
                   Dim frmSpecify As frmSpecifyMeter = CType(frmDialog, frmSpecifyMeter)
                   Dim gbModel As GroupBox = If(frmSpecify.gbModelM22.Visible, frmSpecify.gbModelM22, frmSpecify.gbModelM23)
                   lstCodes.Add(frmSpecify.txtModelCode.Text)
                   Dim cboDisplay As ComboBox = FeatureCombo(gbModel, "N - ")
                   cboDisplay.SelectedIndex = cboDisplay.Items.Cast(Of String).ToList().FindIndex(Function(s) s.StartsWith("N - "))
                   lstCodes.Add(frmSpecify.txtModelCode.Text)
                   frmSpecify.txtTag.Text = sTag
                   frmSpecify.lstAvailable.SelectedIndex = 0
                   frmSpecify.btnAddAccessory.PerformClick()
                   frmSpecify.btnOK.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub SpecifiedMetersCarryTheirModelCodesThroughStoreAndLoad()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Dim lstCodes As New List(Of String)
        Using dlgDriver As New TestSupport.DialogDriver(Specify("FT-101", lstCodes), Specify("FT-102", lstCodes))
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.btnSizeMeters.PerformClick()
            ClickMeterColumn(frmMain, "In-line")
            frmMain.btnSpecifyMeter.PerformClick()
            ClickMeterColumn(frmMain, "Insertion")
            frmMain.btnSpecifyMeter.PerformClick()
            Assert.Empty(dlgDriver.Messages)
        End Using
        Assert.Equal(New String() {"240-1-1/2-VT-E2-D-DC-V4H-ST-P0-F-S", "240-1-1/2-VT-E2-N-DC-V4H-ST-P0-F-S", "241-VT-E2-D-DC-V4H-ST-P0-CM-S-LS", "241-VT-E2-N-DC-V4H-ST-P0-CM-S-LS"}, lstCodes.ToArray())
        Assert.Equal(2, colSpecifiedMeters.Count)
        Assert.Equal("N", CType(colSpecifiedMeters(1), clsSpecifiedMeter).DisplayOptions)

        Dim sTagsReopened As New List(Of String)
        Using dlgDriver As New TestSupport.DialogDriver(TestSupport.TypeAndOK("Air header"), TestSupport.Answer(DialogResult.No),
                                                        Sub(frmDialog As Form) CType(frmDialog, frmDataBaseOpen).btnOpen.PerformClick(),
                                                        Sub(frmDialog As Form)
                                                            sTagsReopened.Add(CType(frmDialog, frmSpecifyMeter).txtTag.Text)
                                                            CType(frmDialog, frmSpecifyMeter).btnOK.PerformClick()
                                                        End Sub)
            frmMain.btnDatabaseStore.PerformClick()
            frmMain.mnuNew.PerformClick()
            Assert.Null(colSpecifiedMeters)
            frmMain.btnDatabaseLoad.PerformClick()
            Application.DoEvents()
        End Using
        Assert.Equal(New String() {"FT-101"}, sTagsReopened.ToArray())
        Assert.Equal(2, colSpecifiedMeters.Count)
        Dim cInsertion As clsSpecifiedMeter = colSpecifiedMeters(2)
        Assert.Equal("FT-102", cInsertion.TagNumber)
        Assert.Equal("241-VT-E2-N-DC-V4H-ST-P0-CM-S-LS", cInsertion.ParentNumber)
        Assert.Equal("CBL-25", cInsertion.SelectedAccessories.Tables(0).Rows(0).Item("ordercode"))
        TestSupport.CloseMainWindow(frmMain)
    End Sub

    <Fact>
    Public Sub StoredMeterReopensWithItsMaterialAndCode()
        Dim frmMain As frmApplication = TestSupport.ShowMainWindow()
        Dim sCodes As New List(Of String)
        ' An application without meters is stored first.
        StoreAndLoadTests.StoreAirApplication(frmMain, "Nitrogen blanket", "Nitrogen")
        frmMain.mnuNew.PerformClick()
        Using dlgDriver As New TestSupport.DialogDriver(Sub(frmDialog As Form)
                                                           Dim frmSpecify As frmSpecifyMeter = CType(frmDialog, frmSpecifyMeter)
                                                           Dim cboMaterial As ComboBox = FeatureCombo(frmSpecify.gbModelM22, "C - Carbon")
                                                           cboMaterial.SelectedIndex = cboMaterial.FindString("C - Carbon")
                                                           sCodes.Add(frmSpecify.txtModelCode.Text)
                                                           frmSpecify.btnOK.PerformClick()
                                                       End Sub)
            MainWindowTests.EnterAirApplication(frmMain)
            frmMain.btnSizeMeters.PerformClick()
            ClickMeterColumn(frmMain, "In-line")
            frmMain.btnSpecifyMeter.PerformClick()
        End Using
        Using dlgDriver As New TestSupport.DialogDriver(TestSupport.TypeAndOK("Air header"), TestSupport.Answer(DialogResult.No),
                                                        StoreAndLoadTests.OpenRow(1),
                                                        Sub(frmDialog As Form)
                                                            sCodes.Add(CType(frmDialog, frmSpecifyMeter).txtModelCode.Text)
                                                            CType(frmDialog, frmSpecifyMeter).btnCancel.PerformClick()
                                                        End Sub)
            frmMain.btnDatabaseStore.PerformClick()
            frmMain.mnuNew.PerformClick()
            frmMain.btnDatabaseLoad.PerformClick()
            Application.DoEvents()
            Assert.Single(dlgDriver.Messages)
        End Using
        Assert.Equal("240-1-1/2-VT-E2-D-DC-V4H-ST-P0-F-C", sCodes(0))
        Assert.Equal(New String() {sCodes(0), sCodes(0)}, sCodes.ToArray())
        Assert.Equal(sCodes(0), CType(colSpecifiedMeters(1), clsSpecifiedMeter).ParentNumber)
        ' Loaded next from the toolbar, the application without meters keeps none of them.
        Using dlgDriver As New TestSupport.DialogDriver(StoreAndLoadTests.OpenRow(0))
            GetType(ToolBar).GetMethod("OnButtonClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(frmMain.ToolBar1, New Object() {New ToolBarButtonClickEventArgs(frmMain.tbDatabaseLoad)})
            Application.DoEvents()
        End Using
        Assert.Equal("Nitrogen blanket", frmMain.txtApplicationName.Text)
        Assert.Null(colSpecifiedMeters)
        TestSupport.CloseMainWindow(frmMain)
    End Sub
End Class
