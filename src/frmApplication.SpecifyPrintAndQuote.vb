' Handles the application screen's events: looking up a pipe's inside diameter, choosing a sized
' meter and opening the specify dialog for it, printing and emailing quotes, deleting user fluids,
' changing units, cut/copy/paste, the splash screen and tidying range inputs. Many handlers set
' the shared bApplicationChangesMade flag, which is read after the specify dialog closes and again
' when the form closes, where it decides whether saving is offered. A grid click stores the chosen
' meter column in g_SelectedMeter, and btnSpecifyMeter_Click later reads it, so a column must be
' clicked before a meter can be specified. Entering a text box records it in txtEditTarget, and
' EditTarget uses that record when the toolbar has the focus.
Imports VortexSizer.modConversion
Imports VortexSizer.modEmflow
Imports VortexSizer.modGlobals
Imports VortexSizer.modMain
Imports VortexSizer.modMeterSizing
Imports VortexSizer.modFileIO
Imports System.Windows.Forms.PaintEventArgs
Imports VortexSizer.modSetup
Imports VortexSizer.modSplash


Partial Public Class frmApplication
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Splash form kept above this one by the Activated handler and hidden by tmrSplash; both use
    ''' it without a Nothing check, so it must be assigned before the form is first activated.
    ''' </summary>
    Private fmSplash As frmSplashScreen
    ' The text box last entered: Mono's ToolBar takes the focus when clicked, so its Cut, Copy
    ' and Paste act on this one.
    Private txtEditTarget As TextBox

    ''' <summary>
    ''' Nominal outside diameter; its text is the first parameter of the inside-diameter query.
    ''' </summary>
    Friend WithEvents cboPipeOD As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Pipe schedule; its text is the second query parameter, and changing it runs the lookup.
    ''' </summary>
    Friend WithEvents cboPipeSchedule As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' One-shot timer: its Tick disables it before calling SetupSpecifyForm, so that setup runs
    ''' once for each time the timer is enabled.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

#Region "Application Control Code"

    ''' <summary>
    ''' Finds the inside diameter for the chosen outside diameter and schedule. OLE DB binds "?"
    ''' placeholders by position, not by name, so the parameters must be added in the same order as
    ''' the placeholders: nominalod, then schedule.
    ''' </summary>
    Private Sub cboPipeSchedule_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPipeSchedule.SelectedIndexChanged
        Dim drvPipeInside As DataView = New DataView()
        Dim dtsInsideDiameter As DataSet = New DataSet()
        Dim strPipeInside As String = "SELECT pipeschedule.* FROM pipeschedule "

        strPipeInside += "WHERE (nominalod = ?) "
        strPipeInside += "AND schedule = ?"
        ' Overwrites the shared adapter's select command; its parameters are cleared both before
        ' and after the fill so the adapter is left with none for its next use.
        OleDbDaPipes.SelectCommand.CommandText = strPipeInside
        OleDbDaPipes.SelectCommand.Parameters.Clear()
        OleDbDaPipes.SelectCommand.Parameters.AddWithValue("nominalod", Me.cboPipeOD.Text)
        OleDbDaPipes.SelectCommand.Parameters.AddWithValue("schedule", Me.cboPipeSchedule.Text)
        ' Both branches end with the connection open, and an already open connection is reopened
        ' first; the connection stays open after the fill.
        If oledbConnPipes.State = ConnectionState.Closed Then
            oledbConnPipes.Open()
        Else
            oledbConnPipes.Close()
            oledbConnPipes.Open()
        End If
        ' Fill puts the matching rows into the first table of the new DataSet.
        OleDbDaPipes.Fill(dtsInsideDiameter)
        OleDbDaPipes.SelectCommand.Parameters.Clear()
        drvPipeInside.Table = dtsInsideDiameter.Tables(0)
        ' Takes the diameter column of the first matching row; if no row matches, Item(0) throws.
        ' Setting the text also fires txtInsideDiameter_TextChanged, which marks the application
        ' as changed.
        txtInsideDiameter.Text = drvPipeInside.Item(0).Item("diameter")

    End Sub

    ''' <summary>
    ''' This and the click handlers that follow only set the changes flag that
    ''' frmApplication_Closing and SpecifyMeter read.
    ''' </summary>
    Private Sub cboPipeSchedule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPipeSchedule.Click
        bApplicationChangesMade = True
    End Sub

    Private Sub txtInsideDiameter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInsideDiameter.TextChanged
        bApplicationChangesMade = True
    End Sub

    Private Sub cboPipeUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPipeUnit.Click
        bApplicationChangesMade = True
    End Sub

    Private Sub cboFlowRateUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFlowRateUnit.Click
        bApplicationChangesMade = True
    End Sub

    Private Sub cboFlowRateTime_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFlowRateTime.Click
        bApplicationChangesMade = True
    End Sub

    Private Sub cboTemperatureUnits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTemperatureUnits.Click
        bApplicationChangesMade = True
    End Sub

    Private Sub cboPressureUnit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPressureUnit.Click
        bApplicationChangesMade = True
    End Sub

    Private Sub cboAbsoluteGuage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAbsoluteGuage.Click
        bApplicationChangesMade = True
    End Sub

    ''' <summary>
    ''' Walks colSizedMeters to the 1-based position held in g_SelectedMeter. For example, if
    ''' g_SelectedMeter is 3, the counter goes 1, 2, 3 and the loop exits with the third meter. When
    ''' the collection has items, the loop variable replaces the instance created with New.
    ''' </summary>
    Private Sub btnSpecifyMeter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpecifyMeter.Click
        Dim cSelectedMeter As VortexSizer.clsSizedMeters
        Dim intMeterCounter As Integer = 1
        Dim intSelectedMeter As Integer

        cSelectedMeter = New VortexSizer.clsSizedMeters
        Cursor = Cursors.WaitCursor

        intSelectedMeter = g_SelectedMeter

        For Each cSelectedMeter In VortexSizer.colSizedMeters
            If intMeterCounter = intSelectedMeter Then Exit For
            intMeterCounter += 1
        Next
        ' The wait cursor set above is reset to the arrow inside SpecifyMeter, just before its
        ' dialog opens.
        SpecifyMeter(cSelectedMeter)

    End Sub

    ''' <summary>
    ''' Builds frmSpecifyMeter for one sized meter. The combo and text boxes for both models are
    ''' filled first, then the group for the meter's model is shown and accessories are set up by
    ''' type. The meter's data is copied in before the model code and flange are set up, and the
    ''' dialog is added to its collection before it is shown.
    ''' </summary>
    Private Sub SpecifyMeter(ByRef cSelectedMeter As VortexSizer.clsSizedMeters)

        Dim specifyfrmnew As VortexSizer.frmSpecifyMeter = New VortexSizer.frmSpecifyMeter(Me)
        specifyfrmnew.UpdateM22ComboBoxes()
        specifyfrmnew.UpdateM22TextBoxes()
        specifyfrmnew.UpdateM23ComboBoxes()
        specifyfrmnew.UpdateM23TextBoxes()

        ' "MODEL_M22" shows the M22 group and sizes it from the meter's M22 size name; any other
        ' type shows the M23 group, with no size set here.
        If cSelectedMeter.MeterType = "MODEL_M22" Then
            specifyfrmnew.gbModelM22.Visible = True
            specifyfrmnew.SetupMeterSize(cSelectedMeter.cMeterM22.MeterSizeName.ToString)
        Else
            specifyfrmnew.gbModelM23.Visible = True
        End If


        specifyfrmnew.SetupMeterAccessories((cSelectedMeter.MeterType))

        ' Both groups get the same position and width, and only the one made visible above shows
        ' at that spot.
        With specifyfrmnew.gbModelM22
            .Top = 8
            .Left = 8
            .Width = 500
        End With

        With specifyfrmnew.gbModelM23
            .Top = 8
            .Left = 8
            .Width = 500
        End With

        specifyfrmnew.CopySelectedMeterData(cSelectedMeter)
        specifyfrmnew.UpdateModelCode()
        specifyfrmnew.SetupMeterFlange()
        ' Copies this form's third status panel (index 2) into the dialog's second panel (index
        ' 1).
        specifyfrmnew.StatusBar1.Panels.Item(1).Text = sbStatus.Panels.Item(2).Text
        specifyfrmnew.AddToCollection()

        Cursor = Cursors.Arrow
        ' Modal; once it closes, a set changes flag enables database storing through both the
        ' button and toolbar button 6. A form shown with ShowDialog is not disposed when it
        ' closes, so it is disposed here.
        specifyfrmnew.ShowDialog()
        If VortexSizer.bApplicationChangesMade = True Then
            btnDatabaseStore.Enabled = True
            ToolBar1.Buttons(6).Enabled = True
        End If
        specifyfrmnew.Dispose()

    End Sub

    ''' <summary>
    ''' Column 0 does not stand for a meter. Column N &gt; 0 becomes g_SelectedMeter, which
    ''' btnSpecifyMeter_Click reads as a 1-based position, so a click in column 2 selects the second
    ''' sized meter. A click in column 0 disables the button and resets the selection to 0.
    ''' </summary>
    Private Sub dgvSizedMeters_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvSizedMeters.CellMouseClick
        If e.ColumnIndex > 0 Then
            btnSpecifyMeter.Enabled = True
            g_SelectedMeter = e.ColumnIndex
        Else
            btnSpecifyMeter.Enabled = False
            g_SelectedMeter = 0
        End If
    End Sub

    Private Sub fgSizedMeters_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub txtFlowRateMin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFlowRateMin.TextChanged
        bApplicationChangesMade = True

    End Sub

    ''' <summary>
    ''' Loads the specified meters into the print document and prints only if the print dialog
    ''' returns OK. The offer to email an RFQ comes afterwards whether or not anything was printed,
    ''' and only when the collection exists and has at least one meter. The nested Ifs make sure
    ''' Count is never read on Nothing.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        Dim frmPrintSummary As VortexSizer.frmPrint
        Dim returnValue As Windows.Forms.DialogResult
        frmPrintSummary = New VortexSizer.frmPrint
        Dim strMessage As String
        Dim intMessage As MsgBoxResult

        frmPrintSummary.PrintCustomerData(colSpecifiedMeters)
        returnValue = frmPrintSummary.PrintDialog1.ShowDialog

        If returnValue = Windows.Forms.DialogResult.OK Then
            frmPrintSummary.docApplication.Print()
        End If

        If Not colSpecifiedMeters Is Nothing Then
            If colSpecifiedMeters.Count > 0 Then
                strMessage = "Would you like to email for an RFQ?"
                intMessage = (MsgBox(strMessage, MsgBoxStyle.YesNo, "RFQ"))
                If intMessage = MsgBoxResult.Yes Then
                    modFileIO.SendEmailForQuote()
                End If
            End If
        End If
        frmPrintSummary.Close()
        frmPrintSummary.Dispose()
    End Sub

    ''' <summary>
    ''' Fills the preview from the same specified-meter collection and disposes the print form once
    ''' the modal preview closes.
    ''' </summary>
    Private Sub mnuPrintPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrintPreview.Click
        Dim frmPrintSummary As VortexSizer.frmPrint
        frmPrintSummary = New VortexSizer.frmPrint
        With frmPrintSummary
            .PrintPreviewCustomerData(colSpecifiedMeters)
            .PrintPreviewDialog1.ShowDialog()
            .Dispose()
        End With
    End Sub

    ''' <summary>
    ''' Turns the database-open form into a delete dialog for user gases by relabelling its buttons
    ''' and binding its grid to the OtherGas table. If no user gas is left after it closes, the
    ''' fluid type falls back to the combo's second entry (index 1). Gas setup is then redone only
    ''' if "Other Gas" is still selected.
    ''' </summary>
    Private Sub mnuDeleteUserGas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDeleteUserGas.Click
        Dim frmDataBaseOpen As VortexSizer.frmDataBaseOpen = New VortexSizer.frmDataBaseOpen
        With frmDataBaseOpen
            .btnOpen.Text = "Delete"
            .btnCancel.Text = "Close"
            .Text = "Delete From Database"
            .DataGrid1.PreferredColumnWidth = 100
            .DataGrid1.DataSource = .dsOtherGas.OtherGas
            .DataGrid1.CaptionText = "User Specified Gas"
        End With

        frmDataBaseOpen.ShowDialog()

        If frmDataBaseOpen.dsOtherGas.OtherGas.Rows.Count = 0 Then
            cboFluidType.Text = cboFluidType.Items(1)
        End If

        frmDataBaseOpen.Dispose()
        If cboFluidType.Text = "Other Gas" Then SetupIdealGas()
    End Sub

    ''' <summary>
    ''' Same flow as mnuDeleteUserGas_Click, using the OtherLiquid table and SetupOtherLiquid.
    ''' </summary>
    Private Sub DeleteUserLiquid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DeleteUserLiquid.Click
        Dim frmDataBaseOpen As VortexSizer.frmDataBaseOpen = New VortexSizer.frmDataBaseOpen

        With frmDataBaseOpen
            .btnOpen.Text = "Delete"
            .btnCancel.Text = "Close"
            .Text = "Delete From Database"
            .DataGrid1.PreferredColumnWidth = 100
            .DataGrid1.DataSource = .dsOtherLiquid.OtherLiquid
            .DataGrid1.CaptionText = "User Specified Liquid"
        End With

        frmDataBaseOpen.ShowDialog()

        If frmDataBaseOpen.dsOtherLiquid.OtherLiquid.Rows.Count = 0 Then
            cboFluidType.Text = cboFluidType.Items(1)
        End If

        frmDataBaseOpen.Dispose()

        If cboFluidType.Text = "Other Liquid" Then SetupOtherLiquid()
    End Sub

    ''' <summary>
    ''' Copies the name into cApplication when the box loses focus; any exception from the
    ''' assignment is swallowed, so leaving the box never shows an error.
    ''' </summary>
    Private Sub txtApplicationName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtApplicationName.LostFocus
        Try
            cApplication.ApplicationName = txtApplicationName.Text
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' With no specified-meter collection it only reports an error. Otherwise it shows the modal
    ''' email form and, when the Send button's DialogResult is OK, takes the first meter whose
    ''' PrintInfo is False, saves the meters for email, sends one message with the entered text and
    ''' addresses, and returns. The warning below appears only when every meter has PrintInfo True
    ''' or the collection is empty.
    ''' </summary>
    Private Sub mnuQuote_email_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuQuote_email.Click
        If colSpecifiedMeters Is Nothing Then
            MsgBox("A meter has not been specified." & vbCr _
                   & "Add the application parameters and specify a meter.", _
                   MsgBoxStyle.Critical, "Application Error")
        Else
            Dim SpecifiedMeter As clsSpecifiedMeter
            Dim frmEmailMessage As VortexSizer.frmEmailMessage = New VortexSizer.frmEmailMessage()
            frmEmailMessage.ShowDialog()
            If frmEmailMessage.btnSend.DialogResult = Windows.Forms.DialogResult.OK Then
                For Each SpecifiedMeter In colSpecifiedMeters ' the Specified Meter Collection
                    If SpecifiedMeter.PrintInfo = False Then
                        SaveMeterForEmail()
                        SendEmail(frmEmailMessage.txtEmailMessage.Text, frmEmailMessage.txtSenderEmail.Text, frmEmailMessage.txtEmailTo.Text)
                        SpecifiedMeter = Nothing
                        frmEmailMessage.Dispose()
                        Exit Sub
                    End If
                Next SpecifiedMeter
                MsgBox("Specified meters are not to be printed." & vbCr _
                       & "Un-check the print information box on at least one specified meter.", _
                       MsgBoxStyle.Critical, "No printable specified meters")
            End If
            frmEmailMessage.Dispose()
        End If
    End Sub

    Private Sub btnCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        ShowCustomerInformation(1)
    End Sub

    Private Sub mnuPrintHeader_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrintHeader.Click
        Dim frmPrintPreferences As VortexSizer.frmPrintPreferences = New VortexSizer.frmPrintPreferences
        frmPrintPreferences.ShowDialog()
        frmPrintPreferences.Dispose()
    End Sub

    ''' <summary>
    ''' Offers to save only when the changes flag is set. Yes stores to the database before the form
    ''' closes, No closes without saving, and the close is never cancelled because e.Cancel is left
    ''' unchanged.
    ''' </summary>
    Private Sub frmApplication_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim intMessage As MsgBoxResult

        If bApplicationChangesMade = True Then
            intMessage = MsgBox("Changes have been made to the application data." & vbCr _
                                & "Do you want to save the changes?", MsgBoxStyle.YesNo, _
                                "Save Application")
            If intMessage = MsgBoxResult.Yes Then
                StoreToDatabase()
            End If
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        SetupSpecifyForm()
    End Sub

    Private Sub frmApplication_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        System.Windows.Forms.MessageBox.Show("Help files are not currently available.")
    End Sub

    Private Sub mnuSizingHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSizingHelp.Click
        System.Windows.Forms.MessageBox.Show("Help files are not currently available.")
    End Sub

    Private Sub mnuCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCut.Click

        CutText()

    End Sub

    Private Sub mnuPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPaste.Click

        PasteText()

    End Sub

    ''' <summary>
    ''' Focus on a control that is not an editable text box disables toolbar buttons 8 to 10 and the
    ''' Cut, Copy and Paste menu items; the handlers below do the same for other controls.
    ''' </summary>
    Private Sub cboFluid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFluid.GotFocus
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        Me.mnuCut.Enabled = False
        Me.mnuCopy.Enabled = False
        Me.mnuPaste.Enabled = False
    End Sub

    Private Sub txtOtherOutsideDia_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOtherOutsideDia.GotFocus
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        Me.mnuCut.Enabled = False
        Me.mnuCopy.Enabled = False
        Me.mnuPaste.Enabled = False
    End Sub

    Private Sub fgSizedMeters_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSizedMeters.GotFocus
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        Me.mnuCut.Enabled = False
        Me.mnuCopy.Enabled = False
        Me.mnuPaste.Enabled = False
    End Sub

    Private Sub btnCustomer_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustomer.GotFocus
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        Me.mnuCut.Enabled = False
        Me.mnuCopy.Enabled = False
        Me.mnuPaste.Enabled = False
    End Sub

    Private Sub btnAddEditFluid_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddEditFluid.GotFocus
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        Me.mnuCut.Enabled = False
        Me.mnuCopy.Enabled = False
        Me.mnuPaste.Enabled = False
    End Sub

    Private Sub btnSizeMeters_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSizeMeters.GotFocus
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        Me.mnuCut.Enabled = False
        Me.mnuCopy.Enabled = False
        Me.mnuPaste.Enabled = False
    End Sub

    Private Sub btnDatabaseLoad_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDatabaseLoad.GotFocus
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        Me.mnuCut.Enabled = False
        Me.mnuCopy.Enabled = False
        Me.mnuPaste.Enabled = False
    End Sub

    Private Sub btnDatabaseStore_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDatabaseStore.GotFocus
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        Me.mnuCut.Enabled = False
        Me.mnuCopy.Enabled = False
        Me.mnuPaste.Enabled = False
    End Sub

    Private Sub btnSpecifyMeter_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpecifyMeter.GotFocus
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        Me.mnuCut.Enabled = False
        Me.mnuCopy.Enabled = False
        Me.mnuPaste.Enabled = False
    End Sub

    Private Sub btnExit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.GotFocus
        ToolBar1.Buttons(8).Enabled = False
        ToolBar1.Buttons(9).Enabled = False
        ToolBar1.Buttons(10).Enabled = False
        Me.mnuCut.Enabled = False
        Me.mnuCopy.Enabled = False
        Me.mnuPaste.Enabled = False
    End Sub

    ''' <summary>
    ''' Records each listed text box as it is entered. Until one of them is entered, txtEditTarget
    ''' stays Nothing.
    ''' </summary>
    Private Sub TextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtApplicationName.Enter, txtInsideDiameter.Enter, txtFlowRateMin.Enter, txtFlowRateNom.Enter, txtFlowRateMax.Enter, txtTemperatureMin.Enter, txtTemperatureNom.Enter, txtTemperatureMax.Enter, txtPressureMin.Enter, txtPressureNom.Enter, txtPressureMax.Enter, txtOtherInsideDiameter.Enter, txtOtherOutsideDia.Enter, txtOtherWallThickness.Enter
        txtEditTarget = CType(sender, TextBox)
    End Sub

    ''' <summary>
    ''' The control Cut, Copy and Paste act on: the focused one, or the text box last entered
    ''' when the toolbar has the focus.
    ''' </summary>
    Private Function EditTarget() As Control
        ' If the toolbar is active before any listed box has been entered, this returns Nothing;
        ' TypeOf Nothing Is TextBox is False, so the cut, copy and paste routines then do nothing.
        If Me.ActiveControl Is ToolBar1 Then Return txtEditTarget
        Return Me.ActiveControl
    End Function

    ''' <summary>
    ''' The TypeOf test guards the CType, so a control that is not a text box is skipped quietly;
    ''' the message appears only if Cut itself throws.
    ''' </summary>
    Private Sub CutText()
        Try
            If TypeOf EditTarget() Is System.Windows.Forms.TextBox Then
                Dim txt As System.Windows.Forms.TextBox = CType(EditTarget(), TextBox)
                txt.Cut()
            End If
        Catch
            MsgBox("The form member is not a text box.", MsgBoxStyle.Critical, _
                        "Cut Text Error")
        End Try


    End Sub

    ''' <summary>
    ''' Same pattern as CutText, calling Copy.
    ''' </summary>
    Private Sub CopyText()
        Try
            If TypeOf EditTarget() Is System.Windows.Forms.TextBox Then
                Dim txt As System.Windows.Forms.TextBox = CType(EditTarget(), TextBox)
                txt.Copy()
            End If
        Catch
            MsgBox("The form member is not a text box.", MsgBoxStyle.Critical, _
                        "Cut Text Error")
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as CutText, calling Paste.
    ''' </summary>
    Private Sub PasteText()
        Try
            If TypeOf EditTarget() Is System.Windows.Forms.TextBox Then
                Dim txt As System.Windows.Forms.TextBox = CType(EditTarget(), TextBox)
                txt.Paste()
            End If
        Catch
            MsgBox("The form member is not a text box.", MsgBoxStyle.Critical, _
                        "Cut Text Error")
        End Try

    End Sub

    Private Sub mnuCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopy.Click

        CopyText()

    End Sub

    Private Sub mnuDatabaseLoad_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuDatabaseLoad.Click
        LoadFromDatabase()
    End Sub


    ''' <summary>
    ''' Keeps the splash screen in front of this form for as long as the splash is visible.
    ''' </summary>
    Private Sub frmApplication_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If fmSplash.Visible Then
            fmSplash.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Disabled first so this runs only once, then hides the splash and brings the main form
    ''' forward.
    ''' </summary>
    Private Sub tmrSplash_Elapsed(ByVal sender As System.Object, ByVal e As System.Timers.ElapsedEventArgs) Handles tmrSplash.Elapsed
        tmrSplash.Enabled = False
        fmSplash.Hide()
        Me.BringToFront()
    End Sub

    ''' <summary>
    ''' Saves the selected text of the five unit combos before the dialog opens, because
    ''' SetupProcessUnits rebuilds their lists. Each saved unit is put back only if the rebuilt list
    ''' still holds it; otherwise the combo keeps the selection SetupProcessUnits made.
    ''' </summary>
    Private Sub mnuChangeUnits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuChangeUnits.Click
        Dim frmChangeUnits As VortexSizer.frmChangeUnits = New VortexSizer.frmChangeUnits
        Dim cboUnits() As ComboBox = {cboFlowRateUnit, cboFlowRateTime, cboTemperatureUnits, cboPressureUnit, cboAbsoluteGuage}
        Dim sSelected(cboUnits.Length - 1) As String
        Dim i As Integer

        For i = 0 To cboUnits.Length - 1
            sSelected(i) = cboUnits(i).Text
        Next i
        frmChangeUnits.ShowDialog()
        frmChangeUnits.Dispose()

        ' The unit lists offer the changed tables at once, keeping each selected unit that is still there.
        SetupProcessUnits()
        For i = 0 To cboUnits.Length - 1
            If cboUnits(i).Items.Contains(sSelected(i)) Then cboUnits(i).Text = sSelected(i)
        Next i
    End Sub

    ''' <summary>
    ''' Keeps the maximum flow rate from falling below the nominal. With nominal 100 and maximum 80,
    ''' the maximum becomes 100. A blank maximum is also set to the nominal. If either value is not
    ''' numeric, CDbl throws and the catch copies the nominal text, whatever it holds.
    ''' </summary>
    Private Sub txtFlowRateMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFlowRateMax.LostFocus
        Try
            If Trim(txtFlowRateMax.Text) <> "" Then
                If CDbl(txtFlowRateMax.Text) < CDbl(txtFlowRateNom.Text) Then
                    txtFlowRateMax.Text = txtFlowRateNom.Text
                End If
            Else
                txtFlowRateMax.Text = txtFlowRateNom.Text
            End If
        Catch
            txtFlowRateMax.Text = txtFlowRateNom.Text
        End Try
    End Sub

    Private Sub txtTemperatureMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTemperatureMax.LostFocus
        Try

        Catch
            txtTemperatureMax.Text = txtTemperatureNom.Text

        End Try
    End Sub

    Private Sub txtPressureMin_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtPressureMax_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPressureMax.LostFocus
        Try

        Catch
            txtPressureMax.Text = txtPressureNom.Text
        End Try
    End Sub

    ''' <summary>
    ''' Clear fires TextChanged on each box; for txtFlowRateMin that sets the changes flag.
    ''' </summary>
    Private Sub btnClearFlowRate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearFlowRate.Click
        Try
            txtFlowRateMin.Clear()
            txtFlowRateNom.Clear()
            txtFlowRateMax.Clear()
        Catch ex As Exception
            MsgBox("Could not clear the flow rate", MsgBoxStyle.Critical, "Flow Rate Clear Error")

        End Try
    End Sub

    ''' <summary>
    ''' Empties all three temperature boxes, with any exception reported in a message box.
    ''' </summary>
    Private Sub btnClearTemperature_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearTemperature.Click
        Try
            txtTemperatureMin.Clear()
            txtTemperatureNom.Clear()
            txtTemperatureMax.Clear()
        Catch ex As Exception
            MsgBox("Could not clear the temperature", MsgBoxStyle.Critical, "Temperature Clear Error")

        End Try
    End Sub

    ''' <summary>
    ''' Empties all three pressure boxes, with any exception reported in a message box.
    ''' </summary>
    Private Sub btnClearPressure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearPressure.Click
        Try
            txtPressureMin.Clear()
            txtPressureNom.Clear()
            txtPressureMax.Clear()
        Catch ex As Exception
            MsgBox("Could not clear the pressure", MsgBoxStyle.Critical, "Pressure Clear Error")

        End Try
    End Sub

#End Region


End Class
