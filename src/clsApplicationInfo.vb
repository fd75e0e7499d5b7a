' Holds one application record's identity and fluid together with minimum, nominal and maximum
' process conditions, pipe data, and standard and normal reference conditions. The constructor
' seeds both reference conditions from the shared cDefaults object. GetApplicationInformation
' fills the four text fields from the application table and also writes a customer id and name
' into the shared cCustomer object. CopyValues duplicates the whole set into another instance.
Imports System.Data
Imports System.Data.OleDb
Public Class clsApplicationInfo

    ' Properties of Application Objects
    Private sApplicationIndex As String = ""
    Private sApplicationName As String = ""
    Private sApplicationFluidType As String = ""
    Private sApplicationFluid As String = ""
    ''' <summary>
    ''' These sub-objects are created with the instance and are public, so callers and CopyValues
    ''' can use them without a Nothing check.
    ''' </summary>
    Public cProcessCondMin As New clsProcessCondition
    Public cProcessCondNom As New clsProcessCondition
    Public cProcessCondMax As New clsProcessCondition
    Public cPipeData As New clsPipeData
    Public cStandardConditions As New clsProcessCondition, cNormalConditions As New clsProcessCondition

    Public Property ApplicationIndex() As String
        Get
            Return sApplicationIndex
        End Get
        Set(ByVal Value As String)
            sApplicationIndex = Value
        End Set
    End Property

    Public Property ApplicationName() As String
        Get
            Return sApplicationName
        End Get
        Set(ByVal Value As String)
            sApplicationName = Value
        End Set
    End Property

    Public Property ApplicationFluidType() As String
        Get
            Return sApplicationFluidType
        End Get
        Set(ByVal Value As String)
            sApplicationFluidType = Value
        End Set
    End Property

    Public Property ApplicationFluid() As String
        Get
            Return sApplicationFluid
        End Get
        Set(ByVal Value As String)
            sApplicationFluid = Value
        End Set
    End Property

    ''' <summary>
    ''' Standard and normal conditions start from the program-wide defaults rather than empty
    ''' values, and both are marked with pressure type "A".
    ''' </summary>
    Public Sub New()
        cStandardConditions.TemperatureValue = cDefaults.StandardCondTemperatureValue
        cStandardConditions.TemperatureUnit = cDefaults.StandardCondTemperatureUnit
        cStandardConditions.PressureValue = cDefaults.StandardCondPressureValue
        cStandardConditions.PressureUnit = cDefaults.StandardCondPressureUnit
        cStandardConditions.PressureGuageAbsolute = "A"
        cNormalConditions.TemperatureValue = cDefaults.NormalCondTemperatureValue
        cNormalConditions.TemperatureUnit = cDefaults.NormalCondTemperatureUnit
        cNormalConditions.PressureValue = cDefaults.NormalCondPressureValue
        cNormalConditions.PressureUnit = cDefaults.NormalCondPressureUnit
        cNormalConditions.PressureGuageAbsolute = "A"
    End Sub

    Public Sub GetApplicationInformation(ByRef oledbConnection As Data.OleDb.OleDbConnection, ByRef oledbDataAdapter As Data.OleDb.OleDbDataAdapter, ByVal iCustomerNumber As Integer)
        Dim DatasetAO As New DataSet
        Dim DataViewAO As New DataView

        'Read application.mdb file and load data into dataview so we can sort the data.
        oledbDataAdapter.SelectCommand.CommandText = "SELECT application.* FROM application"
        ' Closing an already open connection before reopening gives every read a freshly opened
        ' connection, whatever state the caller left it in.
        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        oledbDataAdapter.Fill(DatasetAO)   'Fill dataset with data.
        DataViewAO.Table = DatasetAO.Tables(0)   'Sets the dataview table equal to dataset data.
        ' Rows are read by position in this sorted view, not by key. With Index values 7, 3 and 9,
        ' the view orders them 3, 7, 9, so an iCustomerNumber of 1 selects the row whose Index is
        ' 7. A position at or past the row count raises an exception from the view.
        DataViewAO.Sort = "Index ASC"  'Sort data by index which should probably be in the parent tag.

        sApplicationIndex = DataViewAO.Item(iCustomerNumber).Item("Index")  'Modify this number with the application pulldown list selected item.
        sApplicationName = DataViewAO.Item(iCustomerNumber).Item("title")
        sApplicationFluidType = DataViewAO.Item(iCustomerNumber).Item("fluidtype")
        sApplicationFluid = DataViewAO.Item(iCustomerNumber).Item("fluid")
        ' As a side effect, the shared cCustomer object receives the customer id and name of the
        ' selected application row, so reading an application also replaces those two customer
        ' values.
        cCustomer.CustomerIndex = DataViewAO.Item(iCustomerNumber).Item("CustomerId")
        cCustomer.CompanyName = DataViewAO.Item(iCustomerNumber).Item("customername")

        DatasetAO.Dispose()
        oledbConnection.Close()

    End Sub

    Public Sub GetApplicationProcessParams(ByRef oledbConnection As Data.OleDb.OleDbConnection, ByRef oledbDataAdapter As Data.OleDb.OleDbDataAdapter, ByVal iCustomerNumber As Integer)

    End Sub

    ''' <summary>
    ''' Copies this instance into obj, which must not be Nothing; obj's private fields are reachable
    ''' here because it is the same class. Each sub-object is given its counterpart in obj through
    ''' CopyData, so obj keeps its own objects instead of sharing references with this one.
    ''' </summary>
    Public Sub CopyValues(ByRef obj As clsApplicationInfo)
        obj.sApplicationIndex = sApplicationIndex
        obj.sApplicationName = sApplicationName
        obj.sApplicationFluidType = sApplicationFluidType
        obj.sApplicationFluid = sApplicationFluid
        cProcessCondMin.CopyData(obj.cProcessCondMin)
        cProcessCondNom.CopyData(obj.cProcessCondNom)
        cProcessCondMax.CopyData(obj.cProcessCondMax)
        cStandardConditions.CopyData(obj.cStandardConditions)
        cNormalConditions.CopyData(obj.cNormalConditions)
        cPipeData.CopyData(obj.cPipeData)
        ' After CopyData, the five reference-condition values are assigned directly, so the
        ' target's standard and normal conditions match this instance whatever CopyData itself
        ' covers.
        obj.cStandardConditions.TemperatureValue = cStandardConditions.TemperatureValue
        obj.cStandardConditions.TemperatureUnit = cStandardConditions.TemperatureUnit
        obj.cStandardConditions.PressureValue = cStandardConditions.PressureValue
        obj.cStandardConditions.PressureUnit = cStandardConditions.PressureUnit
        obj.cStandardConditions.PressureGuageAbsolute = cStandardConditions.PressureGuageAbsolute
        obj.cNormalConditions.TemperatureValue = cNormalConditions.TemperatureValue
        obj.cNormalConditions.TemperatureUnit = cNormalConditions.TemperatureUnit
        obj.cNormalConditions.PressureValue = cNormalConditions.PressureValue
        obj.cNormalConditions.PressureUnit = cNormalConditions.PressureUnit
        obj.cNormalConditions.PressureGuageAbsolute = cNormalConditions.PressureGuageAbsolute
    End Sub
End Class ' end of application class
