Option Strict Off
Option Explicit On

Module modCalcInsertionMeterSize
	
	''' <summary>
	''' Chooses the source by pipe type, and any other type adds nothing. For "Other", the 1.939 in
	''' threshold is the same minimum diameter that the ANSI query applies.
	''' </summary>
	Public Sub GetInsertionMeter(ByRef oledbConnection As OleDb.OleDbConnection, ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)
		'----------------------------
		'Populate the collection with viable insertion meters from the *.MDB databases used in VortexSizer
		'
		'Inputs: oledbConnection - Object of type System.Data.OLEDB.OLEDBConnection
		'        oledbDataAdapter - Object of type System.Data.OLEDB.OLEDBDataAdapter
		'
		'Outputs: Assigns values to collection of cSizedMeters
		'
		'----------------------------
		
		Select Case cApplication.cPipeData.ApplicationPipeType
			Case "ANSI Pipe"
				CalcInsertion_STD_Pipe(oledbConnection, oledbDataAdapter)
			Case "DIN Pipe"
				CalcDIN_Pipe(oledbConnection, oledbDataAdapter)
			Case "Other"
				If ConvertPipeID_To("in", cApplication.cPipeData) > 1.939 Then
					CalcOtherPipe()
				End If
		End Select
		
		
	End Sub
	
	''' <summary>
	''' Selects pipeschedule rows with diameter strictly between 0.5 and 1.25 times the pipe ID,
	''' above 1.939 in, and with the chosen schedule. For a 4 in pipe the window is 2.0 to 5.0 in.
	''' </summary>
	Private Sub CalcInsertion_STD_Pipe(ByRef oledbConnection As OleDb.OleDbConnection, ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)
		'----------------------------
		' Summary: Populate the collection with viable insertion meters for Standard Pipes
		'          from the *.MDB databases used in VortexSizer
		'
		' Inputs: oledbConnection - Object of type System.Data.OLEDB.OLEDBConnection
		'         oledbDataAdapter - Object of type System.Data.OLEDB.OLEDBDataAdapter
		'
		' Outputs: Assigns values to collection of cSizedMeters
		'
		Dim oSizedMeter As clsSizedMeters 'constant instance
		Dim pipeUpperBound, pipeLowerBound, pipeDiameter As Double
		Dim dataset As New DataSet
		Dim dataview As New DataView
		Dim iteratorCount As Integer
		Dim rowCount As Integer
		Dim numberFormat As System.Globalization.NumberFormatInfo
		Dim cultureInfo As System.Globalization.CultureInfo
		Dim strSQL As String
		
		'Setup number format
		cultureInfo = New System.Globalization.CultureInfo("en-US", False)
		numberFormat = cultureInfo.NumberFormat
		
		'-----------------
		'Convert pipe diameter to inches for later comparisons
		pipeDiameter = modConversion.ConvertPipeID_To("in", cApplication.cPipeData)
		
		'-----------------
		'SQL for callibration estimate, pipe schedules from STD
		strSQL = "SELECT pipeschedule.* " & _
		"FROM pipeschedule " & _
		"WHERE "
		'---
		pipeUpperBound = pipeDiameter * LARGEST_INSERTION
		strSQL = strSQL & "(diameter < " & pipeUpperBound.ToString("00000.0###", numberFormat) & ") AND "
		'---
		pipeLowerBound = pipeDiameter * SMALLEST_INSERTION
		strSQL = strSQL & "(diameter > " & pipeLowerBound.ToString("00000.0###", numberFormat) & ") AND "
		'---
		strSQL = strSQL & "(diameter > " & CDbl(1.939).ToString("00000.0###", numberFormat) & ") AND "
		'--
		strSQL = strSQL & "schedule = ?"
		
		
		'-----------------
		'Get data
		oledbDataAdapter.SelectCommand.CommandText = strSQL
		' OleDb binds parameters to "?" by position, so this must be the only parameter. It is
		' cleared before adding and again after Fill, so later queries on the same shared adapter
		' do not carry it.
		oledbDataAdapter.SelectCommand.Parameters.Clear()
		' A schedule of Nothing is sent as an empty string.
		oledbDataAdapter.SelectCommand.Parameters.AddWithValue("schedule", If(cApplication.cPipeData.ApplicationPipeSchedule, ""))
		If oledbConnection.State = ConnectionState.Closed Then
			oledbConnection.Open()
		Else
			oledbConnection.Close()
			oledbConnection.Open()
		End If
		oledbDataAdapter.Fill(dataset)
		oledbDataAdapter.SelectCommand.Parameters.Clear()
		
		'-----------------
		'Place datatable into dataview, sort it
		dataview.Table = dataset.Tables(0)
		dataview.Sort = "diameter ASC"
		rowCount = dataview.Count
		
		'-----------------
		'Load data into collection
		For iteratorCount = 0 To rowCount - 1
			
			oSizedMeter = New clsSizedMeters("MODEL_M23")
			
			'Assign values to clsSizedMeters
			oSizedMeter.cMeterM23.MeterSizeName = CStr(dataview.Item(iteratorCount).Item("nominalod")) 
			oSizedMeter.cMeterM23.MeterInsideDiameter = CDbl(dataview.Item(iteratorCount).Item("diameter"))
			oSizedMeter.cMeterM23.MeterInsideDiameterUnit = "in"
			oSizedMeter.cMeterM23.MeterWallThickness = CDbl(dataview.Item(iteratorCount).Item("wallthickness"))
			oSizedMeter.cMeterM23.MeterSchedule = CStr(dataview.Item(iteratorCount).Item("schedule"))
			
			'Calculated values are different and hence must be assigned here
			'----(inches, if10 not resulting mm)
			oSizedMeter.cMeterM23.MeterInsideArea = CONST_PI * (oSizedMeter.cMeterM23.MeterInsideDiameter / 2) ^ 2
			' Area is pi*(d/2)^2 in square inches and is tagged "in". For example, 4.026 in gives
			' about 12.73.
			oSizedMeter.cMeterM23.MeterInsideAreaUnit = "in"
			
			'Save the pipe schedule to a collection
			colSizedMeters.Add(oSizedMeter)
			oSizedMeter = Nothing
			
		Next 
		
		oSizedMeter = Nothing
		
		'Dispose of objects and close the connection
		dataview.Dispose()
		dataset.Dispose()
		oledbConnection.Close()
		
	End Sub
	
	''' <summary>
	''' Same filter as the ANSI case, but in mm against pipesdin, with a floor of 51 mm. For a 100
	''' mm pipe the window is 50 to 125, but the 51 floor wins at the low end.
	''' </summary>
	Private Sub CalcDIN_Pipe(ByRef oledbConnection As OleDb.OleDbConnection, ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)
		'----------------------------
		'Populate the collection with viable insertion meters for DIN Pipes
		'from the *.MDB databases used in VortexSizer
		'
		'Inputs: oledbConnection - Object of type System.Data.OLEDB.OLEDBConnection
		'        oledbDataAdapter - Object of type System.Data.OLEDB.OLEDBDataAdapter
		'
		'Outputs: Assigns values to collection of cSizedMeters
		'
		'DIN Table:
		'
		'	DN		InsideDia		OuterDia
		'	25			29			32
		'	32			27			42 * No inside diameter given
		'
		'----------------------------
		
		'Setup temporary objects
        Dim cSizedMeter As clsSizedMeters 'constant instance
		Dim pipeUpperBound, pipeLowerBound, pipeDiameter As Double
		Dim dataset As New DataSet
		Dim dataview As New DataView
		Dim iteratorCount As Integer
		Dim rowCount As Integer
		Dim numberFormat As System.Globalization.NumberFormatInfo
		Dim cultureInfo As System.Globalization.CultureInfo
		Dim strSQL As String
		
		'Setup number format
		cultureInfo = New System.Globalization.CultureInfo("en-US", False)
		numberFormat = cultureInfo.NumberFormat
		
		'-----------------
		'Convert pipe diameter to mm for later comparisons
		pipeDiameter = modConversion.ConvertPipeID_To("mm", cApplication.cPipeData)
		
		'-----------------
		'SQL for callibration estimate, pipe schedules from DIN
		strSQL = "SELECT pipesdin.* " & _
		"FROM pipesdin " & _
		"WHERE "
		'---
		pipeUpperBound = pipeDiameter * LARGEST_INSERTION
		strSQL = strSQL & "(insidedia < " & pipeUpperBound.ToString("0000.0###", numberFormat) & ") AND "
		'---
		pipeLowerBound = pipeDiameter * SMALLEST_INSERTION
		strSQL = strSQL & "(insidedia > " & pipeLowerBound.ToString("0000.0###", numberFormat) & ") AND "
		'---
		strSQL = strSQL & "(insidedia > " & METRIC_TWO_INCH.ToString("0000.0###", numberFormat) & ")"
		
		'-----------------
		'Get data
		oledbDataAdapter.SelectCommand.CommandText = strSQL
		If oledbConnection.State = ConnectionState.Closed Then
			oledbConnection.Open()
		Else
			oledbConnection.Close()
			oledbConnection.Open()
		End If
		oledbDataAdapter.Fill(dataset)
		
		'-----------------
		'Place datatable into dataview, sort it
		dataview.Table = dataset.Tables(0)
		dataview.Sort = "InsideDia ASC"
		rowCount = dataview.Count
		
		'-----------------
		'Load data into collection
		For iteratorCount = 0 To rowCount - 1
			
			cSizedMeter = New clsSizedMeters("MODEL_M23")
			
			'----------------------------
			'
			'Assign values to cSizedMeter
			cSizedMeter.cMeterM23.MeterSizeName = "DN " & (CStr(dataview.Item(iteratorCount).Item("dn")))
			cSizedMeter.cMeterM23.MeterInsideDiameter = CDbl(dataview.Item(iteratorCount).Item("InsideDia"))
			cSizedMeter.cMeterM23.MeterInsideDiameterUnit = "mm"
			
			'Calculated values are different and hence must be assigned here
			'----(mm, ie. if10 is resulting in inches)
			cSizedMeter.cMeterM23.MeterInsideArea = CONST_PI * (cSizedMeter.cMeterM23.MeterInsideDiameter / 2) ^ 2
			' Area is in square mm and is tagged "mm". For example, 100 mm gives about 7853.98.
			cSizedMeter.cMeterM23.MeterInsideAreaUnit = "mm"
			
			'Save the pipe schedule to a collection
			colSizedMeters.Add(cSizedMeter)
			cSizedMeter = Nothing
			
		Next 
		
		cSizedMeter = Nothing
		
		'Dispose of objects and close the connection
		dataview.Dispose()
		dataset.Dispose()
		oledbConnection.Close()
		
	End Sub
	
	
	''' <summary>
	''' Adds one entry built from user-entered pipe data, in the user's own units, with no database
	''' lookup. GetInsertionMeter calls this only above 1.939 in, but the sub is Public and applies
	''' no such limit itself.
	''' </summary>
	Public Sub CalcOtherPipe()
		'----------------------------
		'Populate the collection with data for Other Pipes. These data are
		'entered by the user into cPipeData from cApplication.
		'
		'Inputs: None
		'
		'Outputs: Assigns values to collection of cSizedMeters
		'
		'----------------------------
		
		'Setup temporary objects
		Dim cSizedMeter As clsSizedMeters 'constant instance
		
		'----------------------------
		cSizedMeter = New clsSizedMeters("MODEL_M23")
		
		'Assign values to cSizedMeter
		cSizedMeter.cMeterM23.MeterSizeName = CStr(Format(cApplication.cPipeData.PipeInsideDiameter, cDefaults.LengthDisplayDigitsFormat.ToString)) & cApplication.cPipeData.ApplicationPipeUnits
		cSizedMeter.cMeterM23.MeterInsideDiameter = CDbl(cApplication.cPipeData.PipeInsideDiameter)
		cSizedMeter.cMeterM23.MeterInsideDiameterUnit = cApplication.cPipeData.ApplicationPipeUnits
		cSizedMeter.cMeterM23.MeterInsideArea = CONST_PI * (cSizedMeter.cMeterM23.MeterInsideDiameter / 2) ^ 2
		cSizedMeter.cMeterM23.MeterInsideAreaUnit = cApplication.cPipeData.ApplicationPipeUnits
		
		'Save the pipe schedule to a collection
		colSizedMeters.Add(cSizedMeter)
		cSizedMeter = Nothing
		
	End Sub
	
End Module
