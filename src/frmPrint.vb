Imports System.Drawing.Printing
''' <summary>
''' Prints, or shows in preview, the application data sheet: the print header, the customer, the
''' application's pipe and conditions, and each specified meter that is to be printed.
''' </summary>
Public Class frmPrint
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both dialogs are bound to docApplication in InitializeComponent, so printing and previewing
    ''' raise the same BeginPrint and PrintPage handlers below.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents docApplication As System.Drawing.Printing.PrintDocument

    ''' <summary>
    ''' The specified meters last handed in. SheetLines reads it each time a sheet is built and
    ''' writes no meter lines while it is Nothing.
    ''' </summary>
    Private colMeters As Collection
    ''' <summary>
    ''' Paging state shared by BeginPrint and PrintPage: the whole sheet as strings, and the index
    ''' of the first line not yet drawn, which carries over from one PrintPage event to the next.
    ''' </summary>
    Private lstLines As ArrayList
    Private iNextLine As Integer
    ''' <summary>
    ''' One font is used for every line, and its height in the page's Graphics sets the line
    ''' spacing.
    ''' </summary>
    Private ReadOnly fntSheet As New Font("Arial", 10)

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.docApplication = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        '
        'docApplication
        '
        Me.docApplication.DocumentName = DATA_SHEET
        '
        'PrintDialog1
        '
        Me.PrintDialog1.Document = Me.docApplication
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.Document = Me.docApplication
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
    End Sub

    ''' <summary>
    ''' Only records the meters; the sheet is built later, when the document's BeginPrint fires.
    ''' </summary>
    Public Sub PrintCustomerData(ByVal colSpecified As Collection)
        colMeters = colSpecified
    End Sub

    ''' <summary>
    ''' Only records the meters, as PrintCustomerData does.
    ''' </summary>
    Public Sub PrintPreviewCustomerData(ByVal colSpecified As Collection)
        colMeters = colSpecified
    End Sub

    ''' <summary>
    ''' Formats each value with sFormat and joins them with " / ". For example, "Flow rate", format
    ''' "0.0", unit "u" and values {1, 2, 3} give "Flow rate: 1.0 / 2.0 / 3.0 u".
    ''' </summary>
    Private Function Conditions(ByVal sName As String, ByVal sFormat As String, ByVal sUnit As String, ByVal dValues() As Double) As String
        Dim sValues(dValues.Length - 1) As String
        For i As Integer = 0 To dValues.Length - 1
            sValues(i) = Format(dValues(i), sFormat)
        Next
        Return sName & ": " & Join(sValues, " / ") & " " & sUnit
    End Function

    ''' <summary>
    ''' The lines of the data sheet, built again for each print or preview.
    ''' </summary>
    Private Function SheetLines() As ArrayList
        Dim lstSheet As New ArrayList
        ' The preferences form is created only so its constructor fills the header boxes from the
        ' stored header or the defaults. It is read without being shown, then disposed once the
        ' lines are copied.
        Dim frmHeader As New frmPrintPreferences
        lstSheet.AddRange(frmHeader.HeaderLines())
        frmHeader.Dispose()
        ' A blank line, the document name, CODE_DESCRIPTION, today's date in short form and
        ' another blank line separate the header from the customer.
        lstSheet.AddRange(New String() {"", DATA_SHEET, CODE_DESCRIPTION, Date.Today.ToShortDateString, ""})

        lstSheet.Add("Customer: " & cCustomer.CompanyName)
        ' Address lines appear only when the customer's PrintAddress flag is set. Trim removes the
        ' end spaces left by missing name or city parts, so a lone last name prints as just that
        ' name, and a line left empty is dropped.
        If cCustomer.PrintAddress Then
            With cCustomer
                For Each sLine As String In New String() {Trim(.FirstName & " " & .LastName & " " & .Title), .Address0, .Address1, Trim(.City & " " & .State & " " & .PostalCode), .Country, .Telephone, .Email}
                    If sLine <> "" Then lstSheet.Add("    " & sLine)
                Next
            End With
        End If
        lstSheet.Add("")

        With cApplication
            lstSheet.Add("Application: " & .ApplicationName)
            lstSheet.Add("Fluid: " & .ApplicationFluidType & " - " & .ApplicationFluid)
            With .cPipeData
                ' The pipe line depends on the pipe type: ANSI gives outside diameter and
                ' schedule, DIN gives the DN number, and any other type gives outside diameter and
                ' wall thickness in the length format.
                Select Case .ApplicationPipeType
                    Case "ANSI Pipe" : lstSheet.Add("Pipe: ANSI Pipe " & .ApplicationPipeOD & " schedule " & .ApplicationPipeSchedule)
                    Case "DIN Pipe" : lstSheet.Add("Pipe: DIN Pipe DN " & .DIN_Number)
                    Case Else : lstSheet.Add("Pipe: " & .ApplicationPipeType & ", outside diameter " & Format(.AppOtherOutsideDia, cDefaults.LengthDisplayDigitsFormat) & ", wall " & Format(.AppOtherWallThick, cDefaults.LengthDisplayDigitsFormat))
                End Select
                lstSheet.Add("Inside diameter: " & Format(.PipeInsideDiameter, cDefaults.LengthDisplayDigitsFormat) & " " & .ApplicationPipeUnits)
            End With
            ' Column heading for the three values each Conditions line writes, in minimum,
            ' nominal, maximum order.
            lstSheet.Add("Minimum / Nominal / Maximum")
            ' The unit is taken from the maximum condition set alone and printed after all three
            ' values.
            lstSheet.Add(Conditions("Flow rate", cDefaults.FlowRateDisplayDigitsFormat, .cProcessCondMax.FlowRateUnit & "/" & .cProcessCondMax.FlowRateTime, New Double() {.cProcessCondMin.FlowRateValue, .cProcessCondNom.FlowRateValue, .cProcessCondMax.FlowRateValue}))
            lstSheet.Add(Conditions("Temperature", cDefaults.TemperatureDisplayDigitsFormat, .cProcessCondMax.TemperatureUnit, New Double() {.cProcessCondMin.TemperatureValue, .cProcessCondNom.TemperatureValue, .cProcessCondMax.TemperatureValue}))
            lstSheet.Add(Conditions("Pressure", cDefaults.PressureDisplayDigitsFormat, .cProcessCondMax.PressureUnit & " " & .cProcessCondMax.PressureGuageAbsolute, New Double() {.cProcessCondMin.PressureValue, .cProcessCondNom.PressureValue, .cProcessCondMax.PressureValue}))
            ' Density and viscosity are converted, for each condition set, into the output units
            ' held in the defaults, which are also printed as the unit.
            lstSheet.Add(Conditions("Density", cDefaults.DensityDisplayDigitsFormat, cDefaults.OutputDensity, New Double() {ConvertDensityTo(cDefaults.OutputDensity, .cProcessCondMin), ConvertDensityTo(cDefaults.OutputDensity, .cProcessCondNom), ConvertDensityTo(cDefaults.OutputDensity, .cProcessCondMax)}))
            lstSheet.Add(Conditions("Viscosity", cDefaults.ViscosityDisplayDigitsFormat, cDefaults.OutputViscosity, New Double() {ConvertViscosityTo(cDefaults.OutputViscosity, .cProcessCondMin), ConvertViscosityTo(cDefaults.OutputViscosity, .cProcessCondNom), ConvertViscosityTo(cDefaults.OutputViscosity, .cProcessCondMax)}))
        End With

        If colMeters IsNot Nothing Then
            For Each cMeter As clsSpecifiedMeter In colMeters
                ' PrintInfo is what the specify form's "Don't print or quote" check box sets, so a
                ' true value leaves the meter off the sheet.
                If cMeter.PrintInfo Then Continue For
                With cMeter
                    lstSheet.AddRange(New String() {"", "Meter " & .TagNumber & ": " & .ParentNumber, "    Size: " & .MeterSizeName & "   Serial number: " & .SerialNumber})
                    ' Notes are split at CR LF, and empty lines, including the one after a
                    ' trailing line break, are dropped.
                    For Each sNote As String In Split(.SpecialNotes, vbCrLf)
                        If sNote <> "" Then lstSheet.Add("    " & sNote)
                    Next
                    ' Each accessory row is written from its qty, ordercode and description
                    ' columns, the columns the specify form adds rows with.
                    For Each drAccessory As DataRow In .SelectedAccessories.Tables(0).Rows
                        lstSheet.Add("    " & drAccessory.Item("qty") & " x " & drAccessory.Item("ordercode") & " " & drAccessory.Item("description"))
                    Next
                End With
            Next
        End If
        Return lstSheet
    End Function

    ''' <summary>
    ''' Each print, and the preview too, starts the sheet over.
    ''' </summary>
    Private Sub docApplication_BeginPrint(ByVal sender As Object, ByVal e As PrintEventArgs) Handles docApplication.BeginPrint
        ' Rebuilding here gives a preview and a later print each a fresh set of lines starting
        ' from the first, including any changes made between them.
        lstLines = SheetLines()
        iNextLine = 0
    End Sub

    Private Sub docApplication_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles docApplication.PrintPage
        ' Lines are drawn from iNextLine down from the top margin. A line is drawn only if it fits
        ' wholly above the bottom margin. With a line height of 16 and margins at 100 and 1000,
        ' tops run 100, 116, … 980, so 56 lines fit on a page.
        Dim sngTop As Single = e.MarginBounds.Top
        Dim sngLineHeight As Single = fntSheet.GetHeight(e.Graphics)
        Do While iNextLine < lstLines.Count And sngTop + sngLineHeight <= e.MarginBounds.Bottom
            e.Graphics.DrawString(CStr(lstLines(iNextLine)), fntSheet, Brushes.Black, e.MarginBounds.Left, sngTop)
            sngTop += sngLineHeight
            iNextLine += 1
        Loop
        ' True makes the framework raise PrintPage again for another page, continuing from
        ' iNextLine.
        e.HasMorePages = iNextLine < lstLines.Count
    End Sub
End Class
