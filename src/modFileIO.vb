Imports System.IO
Imports System.Web

Module modFileIO

    ''' <summary>
    ''' Writes the current customer, application and meter list to sFileName as one encrypted text
    ''' line per value, so LoadApplicationData can read it back by position. Customer and
    ''' application blocks come first through the two private helpers, then one record per specified
    ''' meter. Both methods depend on the exact line order, so any field added here must be read at
    ''' the same position there.
    ''' </summary>
    Public Sub StoreApplicationData(ByVal sFileName As String)
        Dim i As Integer
        ' Creating a StreamWriter on a path replaces any existing file, so saving over an earlier
        ' file discards its old contents rather than appending.
        Dim sw As New StreamWriter(sFileName)
        Dim cInfoEncriptor As New clsEncription
        ' Numeric values are formatted with en-US rules so the decimal separator is always a
        ' period: a diameter of 12.5 is written as "12.5" even when the user's culture would give
        ' "12,5". The loader switches the thread to en-US for the same reason.
        Dim nfi As System.Globalization.NumberFormatInfo = (New System.Globalization.CultureInfo("en-US", False)).NumberFormat
        Dim cNewMeter As clsSpecifiedMeter

        'save customer
        SaveCustomerInfoToFile(sw, cInfoEncriptor)

        'save application
        SaveApplicationInfoToFile(sw, cInfoEncriptor)


        'save specified meters
        If Not colSpecifiedMeters Is Nothing Then
            ' Each meter record is: a Specified Meters header, seventeen field lines ending with
            ' SpecialNotes, the notes end marker, the inverted print flag, MeterIndex,
            ' InsidiameterUnit again, and then either an accessories block or a no-accessories
            ' marker.
            For Each cNewMeter In colSpecifiedMeters
                sw.WriteLine(cInfoEncriptor.EncriptString("/************* Specified Meters *************/"))
                ' Only InsideDiameter is formatted with nfi here; the other meter fields use their
                ' default ToString.
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.InsideDiameter.ToString(nfi)))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.InsidiameterUnit.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.MeterSizeName.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.TagNumber.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ParentNumber.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ProcessFluid.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ElectronicsMounting.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.DisplayOptions.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.InputPower.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.OutputSignal.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ProcessTemperature.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.PressureTransducer.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ProcessConnection_Flange.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ConnectionMaterial.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ProbeLength_MeterSize.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.SerialNumber.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.SpecialNotes.ToString))
                ' SpecialNotes can span several lines once read back, so the loader collects lines
                ' until it meets this exact marker text and cannot rely on a fixed line count for
                ' the notes.
                sw.WriteLine(cInfoEncriptor.EncriptString("/************ Special Notes End **********/"))
                ' The print flag is stored inverted: PrintInfo True is written as "FALSE".
                ' LoadApplicationData inverts it again, so the flag survives a round trip
                ' unchanged.
                If cNewMeter.PrintInfo Then
                    sw.WriteLine(cInfoEncriptor.EncriptString("FALSE"))
                Else
                    sw.WriteLine(cInfoEncriptor.EncriptString("TRUE"))
                End If
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.MeterIndex.ToString))
                ' InsidiameterUnit is written a second time after MeterIndex; the loader reads
                ' both slots, and the second assignment is the one that remains.
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.InsidiameterUnit.ToString))

                ' Accessories come from the first table of SelectedAccessories. Each row becomes
                ' three lines in the fixed order qty, ordercode, description, which is the order
                ' the loader fills the columns of a new row.
                If cNewMeter.SelectedAccessories.Tables(0).Rows.Count > 0 Then
                    sw.WriteLine(cInfoEncriptor.EncriptString("/************* Meter Accessories *************/"))
                    For i = 0 To cNewMeter.SelectedAccessories.Tables(0).Rows.Count - 1
                        sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.SelectedAccessories.Tables(0).Rows(i).Item("qty")))
                        sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.SelectedAccessories.Tables(0).Rows(i).Item("ordercode")))
                        sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.SelectedAccessories.Tables(0).Rows(i).Item("description")))
                    Next i
                Else
                    ' This marker tells the loader there are no accessory triples, so the next
                    ' line is either another meter header or the end of the file.
                    sw.WriteLine(cInfoEncriptor.EncriptString("/************* No Meter Accessories *************/"))
                End If

            Next cNewMeter
            cNewMeter = Nothing
        Else
            ' The End Of Data line is written only when the meter collection is Nothing. An empty
            ' but existing collection writes nothing after the application block, and the loader
            ' then reaches the end of the file instead.
            sw.WriteLine(cInfoEncriptor.EncriptString("/************* End Of Data *************/"))
        End If

        ' Closing flushes the buffered lines, so the file is complete on disk only after this
        ' call.
        sw.Close()
        cInfoEncriptor = Nothing
    End Sub


    ''' <summary>
    ''' Reads a file written by StoreApplicationData or SaveMeterForEmail back into cCustomer,
    ''' cApplication, the gas and liquid property members and a freshly built colSpecifiedMeters.
    ''' Every value is decrypted line by line in the same order it was written, and section headers
    ''' are read and discarded by position. The thread culture is switched to en-US for the whole
    ''' read and restored on every exit path.
    ''' </summary>
    Public Sub LoadApplicationData(ByVal sFileName As String)
        Dim sLine As String
        Dim sr As New StreamReader(sFileName)
        Dim cInfoEncriptor As New clsEncription
        Dim cNewMeter As clsSpecifiedMeter
        Dim drNewRow As DataRow
        Dim dsMeterAccessories As DataSet
        Dim cCultureToUse As New System.Globalization.CultureInfo("en-US", False)
        Dim cCultureCurrent As System.Globalization.CultureInfo
        Dim sCurrentCulture As String


        ' The culture name is kept as a string so a matching CultureInfo can be rebuilt when the
        ' read finishes.
        sCurrentCulture = System.Threading.Thread.CurrentThread.CurrentCulture.ToString
        ' Decrypted values are plain strings assigned to properties, and the conversion of these
        ' strings to numbers follows the current thread culture. Switching to en-US makes "12.5"
        ' parse as twelve and a half, matching the nfi formatting used when saving.
        System.Threading.Thread.CurrentThread.CurrentCulture = cCultureToUse

        'use try catch to ensure that the proper data file type is read
        Try
            ' The first decrypted line must be the Customer Data header. Any other file is
            ' rejected before customer or application data is touched.
            sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
            If sLine <> "/************* Customer Data *************/" Then
                MsgBox("The file is in the wrong format.", MsgBoxStyle.Critical, "Wrong Format")
                sr.Close()
                ' This early exit skips the restore code at the end of the method, so the original
                ' culture is put back here.
                System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo(sCurrentCulture, False)
                Exit Sub
            End If
            'load customer
            cCustomer.CustomerIndex = cInfoEncriptor.DecriptString(sr.ReadLine)
            ' Customer fields follow in the same seventeen-line order SaveCustomerInfoToFile
            ' writes them, starting with CustomerIndex on the line above.
            cCustomer.CompanyName = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.Address0 = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.Address1 = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.City = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.State = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.PostalCode = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.Country = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.Telephone = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.Extension = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.FAX = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.ContactType = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.Email = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.FirstName = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.LastName = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.Industry = cInfoEncriptor.DecriptString(sr.ReadLine)
            cCustomer.Title = cInfoEncriptor.DecriptString(sr.ReadLine)
            sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
            ' Unlike the meter print flag, PrintAddress is stored directly, so "TRUE" means True;
            ' any other text, including an empty line, gives False.
            If sLine = "TRUE" Then
                cCustomer.PrintAddress = True
            Else
                cCustomer.PrintAddress = False
            End If

            ' This line is the Application Data header written by SaveApplicationInfoToFile. It is
            ' read only to advance the reader and is not checked.
            sLine = cInfoEncriptor.DecriptString(sr.ReadLine) 'skips line in file

            'load application
            cApplication.ApplicationIndex = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.ApplicationName = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.ApplicationFluidType = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.ApplicationFluid = cInfoEncriptor.DecriptString(sr.ReadLine)
            'load pipe data
            cApplication.cPipeData.ApplicationPipeType = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cPipeData.ApplicationPipeOD = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cPipeData.ApplicationPipeSchedule = cInfoEncriptor.DecriptString(sr.ReadLine)
            ' PipeInsideDiameter was written with en-US formatting, and the en-US thread culture
            ' set above lets it convert back without changing its value.
            cApplication.cPipeData.PipeInsideDiameter = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cPipeData.ApplicationPipeUnits = cInfoEncriptor.DecriptString(sr.ReadLine)
            '   load other pipe data
            cApplication.cPipeData.DIN_Number = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cPipeData.AppOtherWallThick = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cPipeData.AppOtherOutsideDia = cInfoEncriptor.DecriptString(sr.ReadLine)

            ' Discards the Process Parameters header. Eight lines follow for each of the minimum,
            ' nominal and maximum conditions, 24 lines in all, in the same field order for each.
            sLine = cInfoEncriptor.DecriptString(sr.ReadLine) 'skips line in file
            'load process min
            cApplication.cProcessCondMin.FlowRateValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMin.FlowRateUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMin.FlowRateTime = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMin.TemperatureValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMin.TemperatureUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMin.PressureValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMin.PressureUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMin.PressureGuageAbsolute = cInfoEncriptor.DecriptString(sr.ReadLine)
            'load process nominal
            cApplication.cProcessCondNom.FlowRateValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondNom.FlowRateUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondNom.FlowRateTime = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondNom.TemperatureValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondNom.TemperatureUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondNom.PressureValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondNom.PressureUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondNom.PressureGuageAbsolute = cInfoEncriptor.DecriptString(sr.ReadLine)
            'load process max
            cApplication.cProcessCondMax.FlowRateValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMax.FlowRateUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMax.FlowRateTime = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMax.TemperatureValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMax.TemperatureUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMax.PressureValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMax.PressureUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cProcessCondMax.PressureGuageAbsolute = cInfoEncriptor.DecriptString(sr.ReadLine)

            ' Discards the Other Gas Properties header. The next four values are assigned back to
            ' the same members that SaveApplicationInfoToFile reads from modCalcIdealGas.
            sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
            'load other gas viscosity
            GetOtherGasViscosity = cInfoEncriptor.DecriptString(sr.ReadLine)
            GetOtherGasViscosityUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            'load other gas compressibility
            GetOtherGasCompressibility = cInfoEncriptor.DecriptString(sr.ReadLine)
            'load other gas specfic gravity
            GetOtherGasSpecificGravity = cInfoEncriptor.DecriptString(sr.ReadLine)

            ' Discards the Other Liquid Properties header; four lines follow, a density value and
            ' unit and then a viscosity value and unit.
            sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
            'load other liquid density
            GetOtherLiquidDensityValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            GetOtherLiquidDensityUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            'load other liquid viscosity
            GetOtherLiquidViscosityValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            GetOtherLiquidViscosityUnit = cInfoEncriptor.DecriptString(sr.ReadLine)

            ' Discards the Standard Conditions header; five lines follow in the writer's order.
            sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
            'load standard conditions
            cApplication.cStandardConditions.TemperatureValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cStandardConditions.TemperatureUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cStandardConditions.PressureValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cStandardConditions.PressureUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cStandardConditions.PressureGuageAbsolute = cInfoEncriptor.DecriptString(sr.ReadLine)

            ' Discards the Normal Conditions header; five lines follow in the writer's order.
            sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
            'load normal conditions
            cApplication.cNormalConditions.TemperatureValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cNormalConditions.TemperatureUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cNormalConditions.PressureValue = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cNormalConditions.PressureUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
            cApplication.cNormalConditions.PressureGuageAbsolute = cInfoEncriptor.DecriptString(sr.ReadLine)

            'load meter collection
            If colSpecifiedMeters Is Nothing Then
                ' Meters are always read into a new, empty collection, so meters loaded or created
                ' earlier are dropped rather than merged with those in the file.
                colSpecifiedMeters = New Collection
            Else
                colSpecifiedMeters = Nothing
                colSpecifiedMeters = New Collection
            End If
            ' This line is either the first Specified Meters header, the End Of Data marker, or
            ' the end of the file when the saved collection was empty.
            sLine = cInfoEncriptor.DecriptString(sr.ReadLine)

            'main loop to read, decript, and create objects stored in the reports
            Do While True
                ' The loop runs once per meter and ends on the first line that is not a meter
                ' header. sLine must already hold the next header when each pass ends, which is
                ' why every branch below reads one line ahead.
                If sLine <> "/************* Specified Meters *************/" Then
                    sr.Close()
                    Exit Do
                End If
                ' A new clsSpecifiedMeter is created for each record; its SelectedAccessories is
                ' expected to supply the table that accessory rows are added to.
                cNewMeter = New clsSpecifiedMeter


                ' InsideDiameter was written with en-US formatting and converts back under the
                ' en-US thread culture.
                cNewMeter.InsideDiameter = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.InsidiameterUnit = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.MeterSizeName = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.TagNumber = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.ParentNumber = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.ProcessFluid = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.ElectronicsMounting = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.DisplayOptions = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.InputPower = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.OutputSignal = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.ProcessTemperature = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.PressureTransducer = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.ProcessConnection_Flange = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.ConnectionMaterial = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.ProbeLength_MeterSize = cInfoEncriptor.DecriptString(sr.ReadLine)
                cNewMeter.SerialNumber = cInfoEncriptor.DecriptString(sr.ReadLine)

                'special notes needs special handeling
                sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
                ' Every line before the end marker is appended followed by vbCrLf. For example,
                ' the lines "A" and "B" build "A" & vbCrLf & "B" & vbCrLf, and the trim below
                ' removes the final two characters, leaving "A" & vbCrLf & "B".
                Do Until sLine = "/************ Special Notes End **********/"
                    cNewMeter.SpecialNotes = cNewMeter.SpecialNotes & sLine
                    cNewMeter.SpecialNotes = cNewMeter.SpecialNotes & vbCrLf
                    sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
                Loop
                ' The notes were written with one line break after them, which is not part of them.
                cNewMeter.SpecialNotes = Left(cNewMeter.SpecialNotes, Len(cNewMeter.SpecialNotes) - 2)

                'Set this after special notes
                sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
                ' Undoes the inversion made when saving: a stored "TRUE" sets PrintInfo to False,
                ' and any other text sets it to True.
                If sLine = "TRUE" Then
                    cNewMeter.PrintInfo = False
                Else
                    cNewMeter.PrintInfo = True
                End If
                cNewMeter.MeterIndex = cInfoEncriptor.DecriptString(sr.ReadLine)
                ' Fills the second InsidiameterUnit slot, overwriting the value read earlier in
                ' the record.
                cNewMeter.InsidiameterUnit = cInfoEncriptor.DecriptString(sr.ReadLine)

                ' The line after the second unit decides the accessory handling. It may also be
                ' the next meter header, or the end of the file, when the record came from
                ' SaveMeterForEmail, which writes no marker for a meter without accessories.
                sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
                'if there are accessories they will be read into the specified Accessories Data set
                If sLine = "/************* Meter Accessories *************/" Then
                    dsMeterAccessories = New DataSet
                    ' The New DataSet is replaced straight away by the meter's own
                    ' SelectedAccessories, so rows go into its first table, which must have qty,
                    ' ordercode and description columns.
                    dsMeterAccessories = cNewMeter.SelectedAccessories
                    sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
                    ' Accessory triples are read until the next meter header or the end of the
                    ' data. In Visual Basic, comparing a string to Nothing is also true for an
                    ' empty string, so an empty line ends the list as well.
                    Do Until sLine = "/************* Specified Meters *************/" Or sLine = Nothing
                        ' Each accessory takes three consecutive lines. The first was already read
                        ' into sLine, and the next two are read inside the loop.
                        drNewRow = dsMeterAccessories.Tables(0).NewRow
                        drNewRow.Item("qty") = sLine
                        sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
                        drNewRow.Item("ordercode") = sLine
                        sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
                        drNewRow.Item("description") = sLine
                        dsMeterAccessories.Tables(0).Rows.Add(drNewRow)
                        ' AcceptChanges marks the added row as unchanged, and the Copy below then
                        ' gives the meter its own DataSet holding both the table structure and all
                        ' rows added so far.
                        dsMeterAccessories.AcceptChanges()
                        cNewMeter.SelectedAccessories = dsMeterAccessories.Copy
                        sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
                    Loop
                    drNewRow = Nothing
                    ' The meter keeps the copy assigned inside the loop, and dsMeterAccessories,
                    ' the set the rows were added to, is disposed here.
                    dsMeterAccessories.Dispose()
                ElseIf sLine = "/************* No Meter Accessories *************/" Then
                    ' After the no-accessories marker, one more line is read so that sLine holds
                    ' the next meter header or the end marker when the loop condition is tested.
                    sLine = cInfoEncriptor.DecriptString(sr.ReadLine)
                End If
                ' The meter is added only after all its lines, including accessories, have been
                ' read, so a failure partway through a record leaves that meter out of the
                ' collection.
                colSpecifiedMeters.Add(cNewMeter)
                cNewMeter = Nothing
            Loop


        Catch
            ' Any exception raised while reading, such as a failed conversion or running out of
            ' lines, shows the same message. Values assigned before the failure stay in cCustomer,
            ' cApplication and the collection, and execution continues to the culture restore
            ' below.
            MsgBox("The file is in the wrong format.", MsgBoxStyle.Critical, "Wrong Format")
        End Try


        ' Rebuilds the saved culture by name and puts it back on the thread, after both a normal
        ' finish and a caught exception.
        cCultureCurrent = New System.Globalization.CultureInfo(sCurrentCulture, False)
        System.Threading.Thread.CurrentThread.CurrentCulture = cCultureCurrent

        ' The reader may already have been closed when the meter loop ended; closing it again here
        ' covers the exception path.
        sr.Close()
        cInfoEncriptor = Nothing
        cCultureCurrent = Nothing
        cCultureToUse = Nothing

    End Sub


    ''' <summary>
    ''' Writes the customer block: the Customer Data header, seventeen customer fields and the
    ''' PrintAddress flag, nineteen encrypted lines in all. The line order must stay the same as the
    ''' reads at the start of LoadApplicationData.
    ''' </summary>
    Private Sub SaveCustomerInfoToFile(ByRef fw As StreamWriter, ByRef cEncriptor As clsEncription)

        'save customer
        fw.WriteLine(cEncriptor.EncriptString("/************* Customer Data *************/"))
        ' Each field is converted with ToString, so every customer property must hold a value when
        ' this runs.
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.CustomerIndex.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.CompanyName.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.Address0.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.Address1.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.City.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.State.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.PostalCode.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.Country.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.Telephone.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.Extension.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.FAX.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.ContactType.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.Email.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.FirstName.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.LastName.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.Industry.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cCustomer.Title.ToString))
        ' PrintAddress is written as plain TRUE or FALSE, unlike the inverted meter print flag.
        If cCustomer.PrintAddress Then
            fw.WriteLine(cEncriptor.EncriptString("TRUE"))
        Else
            fw.WriteLine(cEncriptor.EncriptString("FALSE"))
        End If

    End Sub


    ''' <summary>
    ''' Writes the application block after the customer block: application and pipe fields, then
    ''' process, gas, liquid, standard and normal condition sections. Each section starts with a
    ''' header line that the loader reads and discards.
    ''' </summary>
    Private Sub SaveApplicationInfoToFile(ByRef fw As StreamWriter, ByRef cEncriptor As clsEncription)
        Dim sUnitString As String
        ' Numeric values are formatted with en-US rules so that files load back the same way on
        ' machines with any regional setting.
        Dim nfi As System.Globalization.NumberFormatInfo = (New System.Globalization.CultureInfo("en-US", False)).NumberFormat
        Dim nNumberValue As Double

        'save application
        fw.WriteLine(cEncriptor.EncriptString("/************* Application Data *************/"))
        ' The first four application fields and the eight pipe fields follow the header with no
        ' separator; the loader reads them as twelve consecutive lines.
        fw.WriteLine(cEncriptor.EncriptString(cApplication.ApplicationIndex.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.ApplicationName.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.ApplicationFluidType.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.ApplicationFluid.ToString))
        'save pipe data
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cPipeData.ApplicationPipeType.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cPipeData.ApplicationPipeOD.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cPipeData.ApplicationPipeSchedule.ToString))
        ' Only numeric pipe values pass nfi to ToString; text and unit fields use their default
        ' ToString.
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cPipeData.PipeInsideDiameter.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cPipeData.ApplicationPipeUnits.ToString))
        '   save other pipe data
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cPipeData.DIN_Number.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cPipeData.AppOtherWallThick.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cPipeData.AppOtherOutsideDia.ToString(nfi)))

        'save min process, nomimal process, max process
        fw.WriteLine(cEncriptor.EncriptString("/************* Process Parameters *************/"))

        ' The minimum, nominal and maximum conditions are written as three groups of eight lines
        ' with identical field order, which the loader relies on when it reads the 24 lines
        ' positionally.
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMin.FlowRateValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMin.FlowRateUnit.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMin.FlowRateTime.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMin.TemperatureValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMin.TemperatureUnit.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMin.PressureValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMin.PressureUnit.ToString))
        ' PressureGuageAbsolute uses its default ToString and is read back as a string assignment.
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMin.PressureGuageAbsolute.ToString))

        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondNom.FlowRateValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondNom.FlowRateUnit.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondNom.FlowRateTime.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondNom.TemperatureValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondNom.TemperatureUnit.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondNom.PressureValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondNom.PressureUnit.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondNom.PressureGuageAbsolute.ToString))

        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMax.FlowRateValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMax.FlowRateUnit.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMax.FlowRateTime.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMax.TemperatureValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMax.TemperatureUnit.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMax.PressureValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMax.PressureUnit.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cProcessCondMax.PressureGuageAbsolute.ToString))

        'save other gas viscosity
        fw.WriteLine(cEncriptor.EncriptString("/************* Other Gas Properties *************/"))
        ' The gas properties live in modCalcIdealGas rather than in cApplication; they are read
        ' into local variables here so numbers can be formatted with nfi and units written as
        ' text.
        nNumberValue = modCalcIdealGas.GetOtherGasViscosity
        fw.WriteLine(cEncriptor.EncriptString(nNumberValue.ToString(nfi)))
        sUnitString = modCalcIdealGas.GetOtherGasViscosityUnit
        fw.WriteLine(cEncriptor.EncriptString(sUnitString))
        'save other gas compressibility
        nNumberValue = modCalcIdealGas.GetOtherGasCompressibility
        fw.WriteLine(cEncriptor.EncriptString(nNumberValue.ToString(nfi)))
        'save other gas specfic gravity
        nNumberValue = modCalcIdealGas.GetOtherGasSpecificGravity
        fw.WriteLine(cEncriptor.EncriptString(nNumberValue.ToString(nfi)))

        'save other liquid density
        fw.WriteLine(cEncriptor.EncriptString("/************* Other Liquid Properties *************/"))
        ' The liquid density and viscosity come from modCalcOtherLiquid in the same way, as value
        ' and unit pairs.
        nNumberValue = modCalcOtherLiquid.GetOtherLiquidDensityValue
        fw.WriteLine(cEncriptor.EncriptString(nNumberValue.ToString(nfi)))
        sUnitString = modCalcOtherLiquid.GetOtherLiquidDensityUnit
        fw.WriteLine(cEncriptor.EncriptString(sUnitString))
        'save other liquid viscosity
        nNumberValue = modCalcOtherLiquid.GetOtherLiquidViscosityValue
        fw.WriteLine(cEncriptor.EncriptString(nNumberValue.ToString(nfi)))
        sUnitString = modCalcOtherLiquid.GetOtherLiquidViscosityUnit
        fw.WriteLine(cEncriptor.EncriptString(sUnitString))

        'save standard conditions
        fw.WriteLine(cEncriptor.EncriptString("/************* Standard Conditions *************/"))
        ' The standard conditions take five lines: temperature value and unit, pressure value and
        ' unit, then the gauge or absolute field.
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cStandardConditions.TemperatureValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cStandardConditions.TemperatureUnit.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cStandardConditions.PressureValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cStandardConditions.PressureUnit.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cStandardConditions.PressureGuageAbsolute.ToString))

        'save normal conditions
        fw.WriteLine(cEncriptor.EncriptString("/************* Normal Conditions *************/"))
        ' The normal conditions use the same five-line layout as the standard conditions.
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cNormalConditions.TemperatureValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cNormalConditions.TemperatureUnit.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cNormalConditions.PressureValue.ToString(nfi)))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cNormalConditions.PressureUnit.ToString))
        fw.WriteLine(cEncriptor.EncriptString(cApplication.cNormalConditions.PressureGuageAbsolute.ToString))

    End Sub

    ''' <summary>
    ''' Writes the same customer, application and meter data as StoreApplicationData, to a .vta file
    ''' named after the application in the program's startup folder. SendEmail attaches the file at
    ''' that exact path, so this must run first.
    ''' </summary>
    Public Sub SaveMeterForEmail()
        Dim i As Integer
        ' The file name is built from ApplicationName, so the name must form a valid file name;
        ' the same expression is repeated in SendEmail.
        Dim sw As New StreamWriter(System.Windows.Forms.Application.StartupPath() & "\" & cApplication.ApplicationName & ".vta")
        Dim cInfoEncriptor As New clsEncription
        Dim nfi As System.Globalization.NumberFormatInfo = (New System.Globalization.CultureInfo("en-US", False)).NumberFormat
        Dim cNewMeter As clsSpecifiedMeter

        'save customer
        SaveCustomerInfoToFile(sw, cInfoEncriptor)

        'save application
        SaveApplicationInfoToFile(sw, cInfoEncriptor)

        'save specified meters
        If Not colSpecifiedMeters Is Nothing Then
            For Each cNewMeter In colSpecifiedMeters
                sw.WriteLine(cInfoEncriptor.EncriptString("/************* Specified Meters *************/"))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.InsideDiameter.ToString(nfi)))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.InsidiameterUnit.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.MeterSizeName.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.TagNumber.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ParentNumber.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ProcessFluid.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ElectronicsMounting.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.DisplayOptions.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.InputPower.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.OutputSignal.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ProcessTemperature.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.PressureTransducer.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ProcessConnection_Flange.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ConnectionMaterial.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.ProbeLength_MeterSize.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.SerialNumber.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.SpecialNotes.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString("/************ Special Notes End **********/"))
                If cNewMeter.PrintInfo Then
                    sw.WriteLine(cInfoEncriptor.EncriptString("FALSE"))
                Else
                    sw.WriteLine(cInfoEncriptor.EncriptString("TRUE"))
                End If
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.MeterIndex.ToString))
                sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.InsidiameterUnit.ToString))

                ' For a meter without accessories nothing follows the second unit line here, so
                ' the loader sees the next meter header, or the end of the file, directly.
                If cNewMeter.SelectedAccessories.Tables(0).Rows.Count > 0 Then
                    sw.WriteLine(cInfoEncriptor.EncriptString("/************* Meter Accessories *************/"))
                    For i = 0 To cNewMeter.SelectedAccessories.Tables(0).Rows.Count - 1
                        sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.SelectedAccessories.Tables(0).Rows(i).Item("qty")))
                        sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.SelectedAccessories.Tables(0).Rows(i).Item("ordercode")))
                        sw.WriteLine(cInfoEncriptor.EncriptString(cNewMeter.SelectedAccessories.Tables(0).Rows(i).Item("description")))
                    Next i
                End If

            Next cNewMeter
            cNewMeter = Nothing
        Else
            ' As in StoreApplicationData, the end marker is written only when the collection is
            ' Nothing.
            sw.WriteLine(cInfoEncriptor.EncriptString("/************* End Of Data *************/"))
        End If

        ' Closing completes the file on disk before SendEmail opens it as an attachment.
        sw.Close()
        cInfoEncriptor = Nothing
    End Sub

    ''' <summary>
    ''' Sends the quote request through System.Web.Mail, with the message body, sender and recipient
    ''' taken from the arguments and the file saved by SaveMeterForEmail attached. Server settings
    ''' are passed as configuration fields on the message.
    ''' </summary>
    Public Sub SendEmail(ByRef sMessage As String, ByVal sSender As String, ByVal sReceive As String)

        Try
            Dim objMessage As New System.Web.Mail.MailMessage

            objMessage.To = sReceive.ToString
            objMessage.From = sSender
            ' The subject joins a fixed prefix, the application name and today's date in the
            ' current culture's short date format, so an application named "Line1" gives "Request
            ' For Quote Line1 " followed by the date.
            objMessage.Subject = "Request For Quote " & cApplication.ApplicationName.ToString & " " & Date.Now.ToShortDateString.ToString
            objMessage.Body = sMessage

            ' The attachment path must match the one used in SaveMeterForEmail, and the file must
            ' already exist when the message is built.
            Dim at As New System.Web.Mail.MailAttachment(System.Windows.Forms.Application.StartupPath() & "\" & cApplication.ApplicationName & ".vta")
            objMessage.Attachments.Add(at)

            objMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpauthenticate", 1)  ' basic (cleartext) authentication
            objMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendusername", MySettings.Default.QuoteMailUserName)  ' send account
            objMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendpassword", MySettings.Default.QuoteMailPassword)  ' password

            ' A sendusing value of 2 sends the message over the network to the SMTP server named
            ' in the next field, rather than through a local pickup folder.
            objMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/sendusing", 2)
            objMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpserver", "mail.quotes.example")
            ' The connection timeout is given in seconds.
            objMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpconnectiontimeout", 10)
            objMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpserverport", 25)    ' Remote SMTP port, Default is 25.
            objMessage.Fields.Add("http://schemas.microsoft.com/cdo/configuration/smtpusessl", False) ' ssl not used

            ' The success message is shown only when Send returns without an exception.
            System.Web.Mail.SmtpMail.Send(objMessage)
            MsgBox("Message Sent.", MsgBoxStyle.OkOnly, "Message Sent")

        Catch
            ' Every failure ends here, including a missing attachment, bad addresses or an
            ' unreachable server, and all of them show this one message.
            MsgBox("Improper mail message format.", MsgBoxStyle.Critical, "Improper Message Format")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the email dialog and, when the user confirms, saves the current data and sends it
    ''' once. At most one email is sent, however many meters qualify.
    ''' </summary>
    Public Sub SendEmailForQuote()
        Dim frmEmail As New frmEmailMessage
        Dim cSpecMeter As clsSpecifiedMeter

        ' ShowDialog blocks until the form closes, and its text boxes stay readable afterwards
        ' because the form is not disposed until later.
        frmEmail.ShowDialog()

        ' Proceeds only when the send button's DialogResult is OK; otherwise the form is disposed
        ' without saving or sending anything.
        If frmEmail.btnSend.DialogResult = DialogResult.OK Then
            For Each cSpecMeter In colSpecifiedMeters


                ' The first meter with PrintInfo False starts the send. SaveMeterForEmail writes
                ' every meter in the collection, not only this one, and the method then returns so
                ' no second email is sent.
                If cSpecMeter.PrintInfo = False Then
                    'this writes the meter data to disk
                    SaveMeterForEmail()
                    'this sends the email containing this meter data
                    SendEmail(frmEmail.txtEmailMessage.Text, frmEmail.txtSenderEmail.Text, frmEmail.txtEmailTo.Text)
                    cSpecMeter = Nothing
                    ' The form is disposed here because Exit Sub skips the Dispose call at the end
                    ' of the method.
                    frmEmail.Dispose()
                    Exit Sub
                End If
            Next cSpecMeter

            ' This line is reached only when every meter has PrintInfo True, including when the
            ' collection is empty.
            MsgBox("Specified meters are not to be printed." & Chr(13) & "Un-check the print information box on at least one specified meter.", MsgBoxStyle.Critical, "No printable specified meters")

        End If

        ' Disposes the form on the paths that send nothing: a cancelled dialog, or no meter with
        ' PrintInfo False.
        frmEmail.Dispose()

    End Sub

End Module
