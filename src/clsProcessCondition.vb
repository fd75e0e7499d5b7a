Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' One set of process conditions: flow, temperature and pressure with their units, and the
''' density and viscosity calculated for them.
''' </summary>
Public Class clsProcessCondition

    Private dFlowRateValue As Double
    Private sFlowRateUnit As String = ""
    Private sFlowRateTime As String = ""
    Private dTemperatureValue As Double
    Private sTemperatureUnit As String = ""
    Private dPressureValue As Double
    Private sPressureUnit As String = ""
    Private sPressureGuageAbsolute As String = ""
    Private dDensityValue As Double
    Private sDensityUnit As String = ""
    Private dViscosityValue As Double
    Private sViscosityUnit As String = ""

    Public Property FlowRateValue() As Double
        Get
            Return dFlowRateValue
        End Get
        Set(ByVal Value As Double)
            dFlowRateValue = Value
        End Set
    End Property

    Public Property FlowRateUnit() As String
        Get
            Return sFlowRateUnit
        End Get
        Set(ByVal Value As String)
            sFlowRateUnit = Value
        End Set
    End Property

    Public Property FlowRateTime() As String
        Get
            Return sFlowRateTime
        End Get
        Set(ByVal Value As String)
            sFlowRateTime = Value
        End Set
    End Property

    Public Property TemperatureValue() As Double
        Get
            Return dTemperatureValue
        End Get
        Set(ByVal Value As Double)
            dTemperatureValue = Value
        End Set
    End Property

    Public Property TemperatureUnit() As String
        Get
            Return sTemperatureUnit
        End Get
        Set(ByVal Value As String)
            sTemperatureUnit = Value
        End Set
    End Property

    Public Property PressureValue() As Double
        Get
            Return dPressureValue
        End Get
        Set(ByVal Value As Double)
            dPressureValue = Value
        End Set
    End Property

    Public Property PressureUnit() As String
        Get
            Return sPressureUnit
        End Get
        Set(ByVal Value As String)
            sPressureUnit = Value
        End Set
    End Property

    Public Property PressureGuageAbsolute() As String
        Get
            Return sPressureGuageAbsolute
        End Get
        Set(ByVal Value As String)
            sPressureGuageAbsolute = Value
        End Set
    End Property

    Public Property DensityValue() As Double
        Get
            Return dDensityValue
        End Get
        Set(ByVal Value As Double)
            dDensityValue = Value
        End Set
    End Property

    Public Property DensityUnit() As String
        Get
            Return sDensityUnit
        End Get
        Set(ByVal Value As String)
            sDensityUnit = Value
        End Set
    End Property

    Public Property ViscosityValue() As Double
        Get
            Return dViscosityValue
        End Get
        Set(ByVal Value As Double)
            dViscosityValue = Value
        End Set
    End Property

    Public Property ViscosityUnit() As String
        Get
            Return sViscosityUnit
        End Get
        Set(ByVal Value As String)
            sViscosityUnit = Value
        End Set
    End Property
    ''' <summary>
    ''' Copies every value from this object into obj.
    ''' </summary>
    Public Sub CopyData(ByRef obj As clsProcessCondition)
        ' The values go directly into obj's private fields, bypassing its setters. obj must not be
        ' Nothing, and only its fields change, never the reference.
        obj.dFlowRateValue = dFlowRateValue
        obj.sFlowRateUnit = sFlowRateUnit
        obj.sFlowRateTime = sFlowRateTime
        obj.dTemperatureValue = dTemperatureValue
        obj.sTemperatureUnit = sTemperatureUnit
        obj.dPressureValue = dPressureValue
        obj.sPressureUnit = sPressureUnit
        obj.sPressureGuageAbsolute = sPressureGuageAbsolute
        obj.dDensityValue = dDensityValue
        obj.sDensityUnit = sDensityUnit
        obj.dViscosityValue = dViscosityValue
        obj.sViscosityUnit = sViscosityUnit
    End Sub

    ''' <summary>
    ''' Reads the flow, temperature and pressure rows that modDatabaseAccess stored for the
    ''' application, in that order. iWhich 1, 2 or 3 takes the minimum, nominal or maximum column.
    ''' </summary>
    Public Sub GetApplicationProcessParameters(ByRef oledbConnection As Data.OleDb.OleDbConnection, ByRef oledbDataAdapter As Data.OleDb.OleDbDataAdapter, ByVal sAppIndex As String, ByVal iWhich As Integer)
        Dim DatasetPP As New DataSet
        Dim DataViewPP As New DataView
        ' Choose maps iWhich 1 to "minimum", 2 to "nominal" and 3 to "maximum". For any other
        ' value it returns Nothing, so sColumn names no column.
        Dim sColumn As String = Choose(iWhich, "minimum", "nominal", "maximum")

        ' The adapter's select text is replaced. CLng throws on a non-numeric index, and a value
        ' of "7" produces "SELECT * FROM ProcessParams WHERE (AppIndex = 7)".
        oledbDataAdapter.SelectCommand.CommandText = "SELECT * FROM ProcessParams WHERE (AppIndex = " & CLng(sAppIndex).ToString & ")"
        ' Any connection that is not Closed is closed and reopened before Fill.
        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        oledbDataAdapter.Fill(DatasetPP)
        DataViewPP.Table = DatasetPP.Tables(0)
        ' The rows are read by position after sorting on Index, not in the order the database
        ' returns them. The lowest Index is flow, the next is temperature and the third is
        ' pressure. Fewer than three rows makes Item(2) throw.
        DataViewPP.Sort = "Index ASC"

        ' Only the value comes from the chosen column. With iWhich = 2, the flow is the nominal
        ' column of the lowest-Index row, while its units come from unit0 and unit1 whatever
        ' iWhich is.
        dFlowRateValue = DataViewPP.Item(0).Item(sColumn)
        sFlowRateUnit = DataViewPP.Item(0).Item("unit0")
        ' unit1 means different things by row. On the flow row it is the time part, and on the
        ' pressure row it is the gauge or absolute setting. The temperature row's unit1 is not
        ' read.
        sFlowRateTime = DataViewPP.Item(0).Item("unit1")
        dTemperatureValue = DataViewPP.Item(1).Item(sColumn)
        sTemperatureUnit = DataViewPP.Item(1).Item("unit0")
        dPressureValue = DataViewPP.Item(2).Item(sColumn)
        sPressureUnit = DataViewPP.Item(2).Item("unit0")
        sPressureGuageAbsolute = DataViewPP.Item(2).Item("unit1")

        ' The density and viscosity fields are not loaded here. They keep whatever values they
        ' already had.
        DatasetPP.Dispose()
        oledbConnection.Close()
    End Sub
End Class
