' Loads one customer's company details and contact address from two database tables into string
' fields and exposes them as properties. ReadCustomerInformation runs two queries through the same
' adapter and connection, customer first and then address. It finds the row in each table by
' matching the Index column against the requested key. GetCustomerIndex works the other way,
' turning a position in the Index-sorted customer list into that row's Index value, which is the
' kind of key ReadCustomerInformation looks up. Both methods close the connection when they finish
' normally.
Imports System.Data
Imports System.Data.OleDb
Public Class clsCustomer

    ''*******************************************************************************
    ''Purpose: Customer class stores customer data such as Name, Company, and various
    ''        contact information.
    ''Inputs: Customer Index Value (based on the database used to read customer).
    ''Outputs: Customer Data Properties (see properties list below)

    Private sCustomerIndex As String
    ''' <summary>
    ''' The constructor sets all text fields to empty strings, so getters return "" rather than
    ''' Nothing until a read fills them.
    ''' </summary>
    Private sCompanyName As String
    Private sContactType As String
    Private sIndustry As String
    Private sFirstName As String
    Private sLastName As String
    Private sEmail As String
    Private sAddress0 As String
    Private sAddress1 As String
    Private sCity As String
    Private sState As String
    Private sPostalCode As String
    Private sCountry As String
    Private sTitle As String
    Private sPhone As String
    Private sExtension As String
    Private sFAX As String
    ''' <summary>
    ''' Defaults to True in the constructor and is overwritten by the address row's PrintFlag
    ''' column.
    ''' </summary>
    Private bPrintAddress As Boolean

    Public Property CustomerIndex() As String
        Get
            Return sCustomerIndex
        End Get
        Set(ByVal Value As String)
            sCustomerIndex = Value
        End Set
    End Property

    Public Property CompanyName() As String
        Get
            Return sCompanyName
        End Get
        Set(ByVal Value As String)
            sCompanyName = Value
        End Set
    End Property

    Public Property ContactType() As String
        Get
            Return sContactType
        End Get
        Set(ByVal Value As String)
            sContactType = Value
        End Set
    End Property

    Public Property Industry() As String
        Get
            Return sIndustry
        End Get
        Set(ByVal Value As String)
            sIndustry = Value
        End Set
    End Property

    Public Property FirstName() As String
        Get
            Return sFirstName
        End Get
        Set(ByVal Value As String)
            sFirstName = Value
        End Set
    End Property

    Public Property LastName() As String
        Get
            Return sLastName
        End Get
        Set(ByVal Value As String)
            sLastName = Value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return sEmail
        End Get
        Set(ByVal Value As String)
            sEmail = Value
        End Set
    End Property

    Public Property Address0() As String
        Get
            Return sAddress0
        End Get
        Set(ByVal Value As String)
            sAddress0 = Value
        End Set
    End Property

    Public Property Address1() As String
        Get
            Return sAddress1
        End Get
        Set(ByVal Value As String)
            sAddress1 = Value
        End Set
    End Property

    Public Property City() As String
        Get
            Return sCity
        End Get
        Set(ByVal Value As String)
            sCity = Value
        End Set
    End Property

    Public Property State() As String
        Get
            Return sState
        End Get
        Set(ByVal Value As String)
            sState = Value
        End Set
    End Property

    Public Property PostalCode() As String
        Get
            Return sPostalCode
        End Get
        Set(ByVal Value As String)
            sPostalCode = Value
        End Set
    End Property

    Public Property Country() As String
        Get
            Return sCountry
        End Get
        Set(ByVal Value As String)
            sCountry = Value
        End Set
    End Property

    Public Property Title() As String
        Get
            Return sTitle
        End Get
        Set(ByVal Value As String)
            sTitle = Value
        End Set
    End Property

    Public Property Telephone() As String
        Get
            Return sPhone
        End Get
        Set(ByVal Value As String)
            sPhone = Value
        End Set
    End Property

    Public Property Extension() As String
        Get
            Return sExtension
        End Get
        Set(ByVal Value As String)
            sExtension = Value
        End Set
    End Property

    Public Property FAX() As String
        Get
            Return Me.sFAX
        End Get
        Set(ByVal Value As String)
            sFAX = Value
        End Set
    End Property

    Public Property PrintAddress() As Boolean
        Get
            Return Me.bPrintAddress
        End Get
        Set(ByVal value As Boolean)
            bPrintAddress = value
        End Set
    End Property

    ''' <summary>
    ''' Fills every field for the customer whose Index equals iWhichCustomer. Company name and
    ''' industry come from the customer table, and all contact and address fields come from the
    ''' address table, each matched on its own Index column.
    ''' </summary>
    Public Sub ReadCustomerInformation(ByRef oledbConnection As Data.OleDb.OleDbConnection, ByRef oledbDataAdapter As Data.OleDb.OleDbDataAdapter, ByVal iWhichCustomer As Integer)
        Dim DataSetCI As New DataSet
        Dim DataViewCI As New DataView

        Dim DataSetCI_Address As New DataSet
        Dim DataViewCI_Address As New DataView

        Dim iIndexValue As Integer
        Dim iAddressIndexValue As Integer

        'Read customer.mdb file to build customer list and index into list.
        oledbDataAdapter.SelectCommand.CommandText = "SELECT customer.* FROM customer"
        ' Forcing a close before opening means the first query always starts on a freshly opened
        ' connection, regardless of its state on entry.
        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        oledbDataAdapter.Fill(DataSetCI)   'Fill dataset with data.
        DataViewCI.Table = DataSetCI.Tables(0)   'Sets the dataview table equal to dataset data.
        DataViewCI.Sort = "Index ASC"  'Sort data by index which should probably be in the parent tag.
        ' Find searches the sort key set just above, so it returns the position of the row whose
        ' Index equals iWhichCustomer. When no row matches it returns -1, and the Item reads
        ' further down then raise an exception. With Index values 3, 7, 9 and a key of 7, Find
        ' returns 1.
        iIndexValue = DataViewCI.Find(iWhichCustomer)
        oledbConnection.Close()

        'Read address.mdb file and load data into dataview so we can sort the data.
        oledbDataAdapter.SelectCommand.CommandText = "SELECT address.* FROM address"
        ' The connection was closed after the first fill, so it is reopened directly here, with
        ' the adapter now carrying the address query.
        oledbConnection.Open()
        oledbDataAdapter.Fill(DataSetCI_Address)   'Fill dataset with data.
        DataViewCI_Address.Table = DataSetCI_Address.Tables(0)   'Sets the dataview table equal to dataset data.
        DataViewCI_Address.Sort = "Index ASC"  'Sort data by index which should probably be in the parent tag.
        iAddressIndexValue = DataViewCI_Address.Find(iWhichCustomer)

        ' The integer key is stored as text; a key of 7 makes CustomerIndex "7".
        sCustomerIndex = iWhichCustomer
        ' Column values are converted implicitly to String. A database null in any of these
        ' columns raises a cast error, because Visual Basic does not convert DBNull to String.
        sCompanyName = DataViewCI.Item(iIndexValue).Item("companyname")
        sIndustry = DataViewCI.Item(iIndexValue).Item("IndustryCode")
        sContactType = DataViewCI_Address.Item(iAddressIndexValue).Item("contacttype")
        sFirstName = DataViewCI_Address.Item(iAddressIndexValue).Item("ContactFirstName")
        sLastName = DataViewCI_Address.Item(iAddressIndexValue).Item("ContactLastName")
        sEmail = DataViewCI_Address.Item(iAddressIndexValue).Item("EmailAddress")
        sAddress0 = DataViewCI_Address.Item(iAddressIndexValue).Item("Address")
        sAddress1 = DataViewCI_Address.Item(iAddressIndexValue).Item("Address1")
        sCity = DataViewCI_Address.Item(iAddressIndexValue).Item("city")
        sState = DataViewCI_Address.Item(iAddressIndexValue).Item("StateOrProvince")
        sPostalCode = DataViewCI_Address.Item(iAddressIndexValue).Item("PostalCode")
        sCountry = DataViewCI_Address.Item(iAddressIndexValue).Item("country")
        sTitle = DataViewCI_Address.Item(iAddressIndexValue).Item("ContactTitle")
        sPhone = DataViewCI_Address.Item(iAddressIndexValue).Item("PhoneNumber")
        sExtension = DataViewCI_Address.Item(iAddressIndexValue).Item("Extension")
        sFAX = DataViewCI_Address.Item(iAddressIndexValue).Item("FaxNumber")
        ' PrintFlag is converted implicitly to Boolean.
        bPrintAddress = DataViewCI_Address.Item(iAddressIndexValue).Item("PrintFlag")

        DataViewCI.Dispose()
        DataViewCI_Address.Dispose()
        DataSetCI.Dispose()
        DataSetCI_Address.Dispose()
        oledbConnection.Close()

    End Sub ' end of sub readcustomerinformation

    ''' <summary>
    ''' Maps a zero-based position in the Index-sorted customer list to that row's Index value.
    ''' Unlike ReadCustomerInformation, it reads by position rather than through Find, so with Index
    ''' values 3, 7, 9 a position of 2 returns 9. A position outside the row range raises an
    ''' exception from the view.
    ''' </summary>
    Public Function GetCustomerIndex(ByRef oledbConnection As Data.OleDb.OleDbConnection, ByRef oledbDataAdapter As Data.OleDb.OleDbDataAdapter, ByVal iWhichCustomer As Integer) As Integer
        Dim DataSetCI As New DataSet
        Dim DataViewCI As New DataView

        Dim iIndexValue As Integer

        'Read customer.mdb file to build customer list and index into list.
        oledbDataAdapter.SelectCommand.CommandText = "SELECT customer.* FROM customer"
        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        oledbDataAdapter.Fill(DataSetCI)   'Fill dataset with data.
        DataViewCI.Table = DataSetCI.Tables(0)   'Sets the dataview table equal to dataset data.
        DataViewCI.Sort = "Index ASC"  'Sort data by index which should probably be in the parent tag.

        ' The Index column value is converted implicitly to Integer before it is returned.
        iIndexValue = DataViewCI.Item(iWhichCustomer).Item("Index")
        DataViewCI.Dispose()
        DataSetCI.Dispose()
        oledbConnection.Close()
        GetCustomerIndex = iIndexValue

    End Function 'end of function getcustomerindex

    ''' <summary>
    ''' Every field gets a known value, so a customer that was never read reports empty text and a
    ''' PrintAddress of True.
    ''' </summary>
    Public Sub New()
        'Initialize variable
        sCustomerIndex = ""
        sCompanyName = ""
        sContactType = ""
        sIndustry = ""
        sFirstName = ""
        sLastName = ""
        sEmail = ""
        sAddress0 = ""
        sAddress1 = ""
        sCity = ""
        sState = ""
        sPostalCode = ""
        sCountry = ""
        sTitle = ""
        sPhone = ""
        sExtension = ""
        sFAX = ""
        bPrintAddress = True
    End Sub

End Class
