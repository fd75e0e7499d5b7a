Option Strict Off
Option Explicit On

Module modCalculateInlineMeterSize
	
	''' <summary>
	''' Adds one MODEL_M22 entry for each inline row whose inside diameter lies strictly between 0.5
	''' and 1.75 times the pipe ID in inches. Entries are appended and colSizedMeters is never
	''' cleared here.
	''' </summary>
	Public Sub GetInlineMeter(ByRef oledbConnection As OleDb.OleDbConnection, ByRef oledbDataAdapter As OleDb.OleDbDataAdapter)
		'----------------------------
		'Populate the collection with viable inline meters from the *.MDB databases used in VortexSizer
		'
		'Inputs: oledbConnection - Object of type System.Data.OLEDB.OLEDBConnection
		'        oledbDataAdapter - Object of type System.Data.OLEDB.OLEDBDataAdapter
		'
		'Outputs: Assigns values to collection of clsSizedMeters
		'
		'----------------------------
		
		'Setup temporary objects
        Dim cSizedMeter As clsSizedMeters
		Dim pipeUpperBound, pipeLowerBound, pipeDiameter As Double
		Dim dataset As New DataSet
		Dim dataview As New DataView
		Dim iteratorCount As Integer
		Dim rowCount As Integer
		Dim numberFormat As System.Globalization.NumberFormatInfo
		Dim cultureInfo As System.Globalization.CultureInfo
		Dim strSQL As String
		
		'-----------------
		'Setup number format
		cultureInfo = New System.Globalization.CultureInfo("en-US", False)
		numberFormat = cultureInfo.NumberFormat
		
		'-----------------
		'Convert pipe diameter to inches for later comparisons
		pipeDiameter = modConversion.ConvertPipeID_To("in", cApplication.cPipeData)
		
		'-----------------
		'SQL for callibration estimate, inline meters
		strSQL = "SELECT inline.* " & _
		"FROM inline " & _
		"WHERE "
		'---
		pipeLowerBound = pipeDiameter * SMALLEST_INLINE
		' The en-US format forces a '.' decimal separator, so the SQL literal parses under any
		' user culture. For a 4 in pipe the bounds are written as 00002.0 and 00007.0.
		strSQL = strSQL & "(insidedia > " & pipeLowerBound.ToString("00000.0###", numberFormat) & ") AND "
		'---
		pipeUpperBound = pipeDiameter * LARGEST_INLINE
		strSQL = strSQL & "(insidedia < " & pipeUpperBound.ToString("00000.0###", numberFormat) & ")"
		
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
		' Ascending sort, so entries are added smallest diameter first. When no rows match,
		' nothing is added.
		dataview.Sort = "InsideDia ASC"
		rowCount = dataview.Count
		
		'-----------------
		'Load data into collection
		For iteratorCount = 0 To rowCount - 1
			
			'----------------------------
			cSizedMeter = New clsSizedMeters("MODEL_M22")
			'----------------------------
			
			'Assign values to cSizedMeter
			cSizedMeter.cMeterM22.MeterSizeName = CStr(dataview.Item(iteratorCount).Item("name"))
			cSizedMeter.cMeterM22.MeterInsideDiameter = CDbl(dataview.Item(iteratorCount).Item("InsideDia"))
			cSizedMeter.cMeterM22.MeterInsideDiameterUnit = "in"
			
			'Save the pipe schedule to a collection
			colSizedMeters.Add(cSizedMeter)
			cSizedMeter = Nothing
			
		Next 
		
		'Dispose of objects and close the connection
		dataview.Dispose()
		dataset.Dispose()
		oledbConnection.Close()
		
	End Sub
	
End Module
