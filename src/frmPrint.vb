Imports System.Drawing.Printing
''' <summary>
''' Prints, or shows in preview, the application data sheet: the print header, the customer, the
''' application's pipe and conditions, and each specified meter that is to be printed.
''' </summary>
Public Class frmPrint
    Inherits System.Windows.Forms.Form

    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents docApplication As System.Drawing.Printing.PrintDocument

    Private colMeters As Collection
    Private lstLines As List(Of String)
    Private iNextLine As Integer
    Private ReadOnly fntSheet As New Font("Arial", 10)

    Public Sub New()
        MyBase.New()
        Me.docApplication = New System.Drawing.Printing.PrintDocument() With {.DocumentName = DATA_SHEET}
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog() With {.Document = Me.docApplication, .UseEXDialog = True}
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog() With {.Document = Me.docApplication}
    End Sub

    Public Sub PrintCustomerData(ByVal colSpecified As Collection)
        colMeters = colSpecified
    End Sub

    Public Sub PrintPreviewCustomerData(ByVal colSpecified As Collection)
        colMeters = colSpecified
    End Sub

    Private Function Conditions(ByVal sName As String, ByVal sFormat As String, ByVal sUnit As String, ByVal dValues() As Double) As String
        Return sName & ": " & String.Join(" / ", dValues.Select(Function(d) Format(d, sFormat)).ToArray()) & " " & sUnit
    End Function

    ''' <summary>
    ''' The lines of the data sheet, built again for each print or preview.
    ''' </summary>
    Private Function SheetLines() As List(Of String)
        Dim lstSheet As New List(Of String)
        Dim frmHeader As New frmPrintPreferences
        lstSheet.AddRange(frmHeader.HeaderLines())
        frmHeader.Dispose()
        lstSheet.AddRange(New String() {"", DATA_SHEET, CODE_DESCRIPTION, Date.Today.ToShortDateString, ""})

        lstSheet.Add("Customer: " & cCustomer.CompanyName)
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
                Select Case .ApplicationPipeType
                    Case "ANSI Pipe" : lstSheet.Add("Pipe: ANSI Pipe " & .ApplicationPipeOD & " schedule " & .ApplicationPipeSchedule)
                    Case "DIN Pipe" : lstSheet.Add("Pipe: DIN Pipe DN " & .DIN_Number)
                    Case Else : lstSheet.Add("Pipe: " & .ApplicationPipeType & ", outside diameter " & Format(.AppOtherOutsideDia, cDefaults.LengthDisplayDigitsFormat) & ", wall " & Format(.AppOtherWallThick, cDefaults.LengthDisplayDigitsFormat))
                End Select
                lstSheet.Add("Inside diameter: " & Format(.PipeInsideDiameter, cDefaults.LengthDisplayDigitsFormat) & " " & .ApplicationPipeUnits)
            End With
            Dim cRows() As clsProcessCondition = {.cProcessCondMin, .cProcessCondNom, .cProcessCondMax}
            lstSheet.Add("Minimum / Nominal / Maximum")
            lstSheet.Add(Conditions("Flow rate", cDefaults.FlowRateDisplayDigitsFormat, .cProcessCondMax.FlowRateUnit & "/" & .cProcessCondMax.FlowRateTime, cRows.Select(Function(c) c.FlowRateValue).ToArray()))
            lstSheet.Add(Conditions("Temperature", cDefaults.TemperatureDisplayDigitsFormat, .cProcessCondMax.TemperatureUnit, cRows.Select(Function(c) c.TemperatureValue).ToArray()))
            lstSheet.Add(Conditions("Pressure", cDefaults.PressureDisplayDigitsFormat, .cProcessCondMax.PressureUnit & " " & .cProcessCondMax.PressureGuageAbsolute, cRows.Select(Function(c) c.PressureValue).ToArray()))
            lstSheet.Add(Conditions("Density", cDefaults.DensityDisplayDigitsFormat, cDefaults.OutputDensity, cRows.Select(Function(c) ConvertDensityTo(cDefaults.OutputDensity, c)).ToArray()))
            lstSheet.Add(Conditions("Viscosity", cDefaults.ViscosityDisplayDigitsFormat, cDefaults.OutputViscosity, cRows.Select(Function(c) ConvertViscosityTo(cDefaults.OutputViscosity, c)).ToArray()))
        End With

        If colMeters IsNot Nothing Then
            For Each cMeter As clsSpecifiedMeter In colMeters
                If cMeter.PrintInfo Then Continue For
                With cMeter
                    lstSheet.AddRange(New String() {"", "Meter " & .TagNumber & ": " & .ParentNumber, "    Size: " & .MeterSizeName & "   Serial number: " & .SerialNumber})
                    For Each sNote As String In Split(.SpecialNotes, vbCrLf)
                        If sNote <> "" Then lstSheet.Add("    " & sNote)
                    Next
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
        lstLines = SheetLines()
        iNextLine = 0
    End Sub

    Private Sub docApplication_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs) Handles docApplication.PrintPage
        Dim sngTop As Single = e.MarginBounds.Top
        Dim sngLineHeight As Single = fntSheet.GetHeight(e.Graphics)
        Do While iNextLine < lstLines.Count And sngTop + sngLineHeight <= e.MarginBounds.Bottom
            e.Graphics.DrawString(lstLines(iNextLine), fntSheet, Brushes.Black, e.MarginBounds.Left, sngTop)
            sngTop += sngLineHeight
            iNextLine += 1
        Loop
        e.HasMorePages = iNextLine < lstLines.Count
    End Sub
End Class
