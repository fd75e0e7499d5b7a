Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("newappsDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class newappsDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableAccessories As AccessoriesDataTable
    
    Private tableAddress As AddressDataTable
    
    Private tableApplication As ApplicationDataTable
    
    Private tableCustomer As CustomerDataTable
    
    Private tableOtherGas As OtherGasDataTable
    
    Private tableOtherLiquid As OtherLiquidDataTable
    
    Private tablePipe As PipeDataTable
    
    Private tableProcessParams As ProcessParamsDataTable
    
    Private tableSpecMeters As SpecMetersDataTable
    
    Private tableUserInfo As UserInfoDataTable
    
    Private relationSpecMetersAccessories As Global.System.Data.DataRelation
    
    Private relationCustomerAddress As Global.System.Data.DataRelation
    
    Private relationCustomerApplication As Global.System.Data.DataRelation
    
    Private relationApplicationOtherGas As Global.System.Data.DataRelation
    
    Private relationApplicationOtherLiquid1 As Global.System.Data.DataRelation
    
    Private relationApplicationPipe As Global.System.Data.DataRelation
    
    Private relationApplicationProcessParams As Global.System.Data.DataRelation
    
    Private relationApplicationSpecMeters As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Accessories")) Is Nothing) Then
                MyBase.Tables.Add(New AccessoriesDataTable(ds.Tables("Accessories")))
            End If
            If (Not (ds.Tables("Address")) Is Nothing) Then
                MyBase.Tables.Add(New AddressDataTable(ds.Tables("Address")))
            End If
            If (Not (ds.Tables("Application")) Is Nothing) Then
                MyBase.Tables.Add(New ApplicationDataTable(ds.Tables("Application")))
            End If
            If (Not (ds.Tables("Customer")) Is Nothing) Then
                MyBase.Tables.Add(New CustomerDataTable(ds.Tables("Customer")))
            End If
            If (Not (ds.Tables("OtherGas")) Is Nothing) Then
                MyBase.Tables.Add(New OtherGasDataTable(ds.Tables("OtherGas")))
            End If
            If (Not (ds.Tables("OtherLiquid")) Is Nothing) Then
                MyBase.Tables.Add(New OtherLiquidDataTable(ds.Tables("OtherLiquid")))
            End If
            If (Not (ds.Tables("Pipe")) Is Nothing) Then
                MyBase.Tables.Add(New PipeDataTable(ds.Tables("Pipe")))
            End If
            If (Not (ds.Tables("ProcessParams")) Is Nothing) Then
                MyBase.Tables.Add(New ProcessParamsDataTable(ds.Tables("ProcessParams")))
            End If
            If (Not (ds.Tables("SpecMeters")) Is Nothing) Then
                MyBase.Tables.Add(New SpecMetersDataTable(ds.Tables("SpecMeters")))
            End If
            If (Not (ds.Tables("UserInfo")) Is Nothing) Then
                MyBase.Tables.Add(New UserInfoDataTable(ds.Tables("UserInfo")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Accessories() As AccessoriesDataTable
        Get
            Return Me.tableAccessories
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Address() As AddressDataTable
        Get
            Return Me.tableAddress
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Application() As ApplicationDataTable
        Get
            Return Me.tableApplication
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Customer() As CustomerDataTable
        Get
            Return Me.tableCustomer
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OtherGas() As OtherGasDataTable
        Get
            Return Me.tableOtherGas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property OtherLiquid() As OtherLiquidDataTable
        Get
            Return Me.tableOtherLiquid
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Pipe() As PipeDataTable
        Get
            Return Me.tablePipe
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ProcessParams() As ProcessParamsDataTable
        Get
            Return Me.tableProcessParams
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SpecMeters() As SpecMetersDataTable
        Get
            Return Me.tableSpecMeters
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UserInfo() As UserInfoDataTable
        Get
            Return Me.tableUserInfo
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As newappsDataSet = CType(MyBase.Clone,newappsDataSet)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Accessories")) Is Nothing) Then
                MyBase.Tables.Add(New AccessoriesDataTable(ds.Tables("Accessories")))
            End If
            If (Not (ds.Tables("Address")) Is Nothing) Then
                MyBase.Tables.Add(New AddressDataTable(ds.Tables("Address")))
            End If
            If (Not (ds.Tables("Application")) Is Nothing) Then
                MyBase.Tables.Add(New ApplicationDataTable(ds.Tables("Application")))
            End If
            If (Not (ds.Tables("Customer")) Is Nothing) Then
                MyBase.Tables.Add(New CustomerDataTable(ds.Tables("Customer")))
            End If
            If (Not (ds.Tables("OtherGas")) Is Nothing) Then
                MyBase.Tables.Add(New OtherGasDataTable(ds.Tables("OtherGas")))
            End If
            If (Not (ds.Tables("OtherLiquid")) Is Nothing) Then
                MyBase.Tables.Add(New OtherLiquidDataTable(ds.Tables("OtherLiquid")))
            End If
            If (Not (ds.Tables("Pipe")) Is Nothing) Then
                MyBase.Tables.Add(New PipeDataTable(ds.Tables("Pipe")))
            End If
            If (Not (ds.Tables("ProcessParams")) Is Nothing) Then
                MyBase.Tables.Add(New ProcessParamsDataTable(ds.Tables("ProcessParams")))
            End If
            If (Not (ds.Tables("SpecMeters")) Is Nothing) Then
                MyBase.Tables.Add(New SpecMetersDataTable(ds.Tables("SpecMeters")))
            End If
            If (Not (ds.Tables("UserInfo")) Is Nothing) Then
                MyBase.Tables.Add(New UserInfoDataTable(ds.Tables("UserInfo")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Sub InitVars(ByVal initTable As Boolean)
        Me.tableAccessories = CType(MyBase.Tables("Accessories"),AccessoriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccessories) Is Nothing) Then
                Me.tableAccessories.InitVars
            End If
        End If
        Me.tableAddress = CType(MyBase.Tables("Address"),AddressDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAddress) Is Nothing) Then
                Me.tableAddress.InitVars
            End If
        End If
        Me.tableApplication = CType(MyBase.Tables("Application"),ApplicationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableApplication) Is Nothing) Then
                Me.tableApplication.InitVars
            End If
        End If
        Me.tableCustomer = CType(MyBase.Tables("Customer"),CustomerDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCustomer) Is Nothing) Then
                Me.tableCustomer.InitVars
            End If
        End If
        Me.tableOtherGas = CType(MyBase.Tables("OtherGas"),OtherGasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOtherGas) Is Nothing) Then
                Me.tableOtherGas.InitVars
            End If
        End If
        Me.tableOtherLiquid = CType(MyBase.Tables("OtherLiquid"),OtherLiquidDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOtherLiquid) Is Nothing) Then
                Me.tableOtherLiquid.InitVars
            End If
        End If
        Me.tablePipe = CType(MyBase.Tables("Pipe"),PipeDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePipe) Is Nothing) Then
                Me.tablePipe.InitVars
            End If
        End If
        Me.tableProcessParams = CType(MyBase.Tables("ProcessParams"),ProcessParamsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProcessParams) Is Nothing) Then
                Me.tableProcessParams.InitVars
            End If
        End If
        Me.tableSpecMeters = CType(MyBase.Tables("SpecMeters"),SpecMetersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSpecMeters) Is Nothing) Then
                Me.tableSpecMeters.InitVars
            End If
        End If
        Me.tableUserInfo = CType(MyBase.Tables("UserInfo"),UserInfoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUserInfo) Is Nothing) Then
                Me.tableUserInfo.InitVars
            End If
        End If
        Me.relationSpecMetersAccessories = Me.Relations("SpecMetersAccessories")
        Me.relationCustomerAddress = Me.Relations("CustomerAddress")
        Me.relationCustomerApplication = Me.Relations("CustomerApplication")
        Me.relationApplicationOtherGas = Me.Relations("ApplicationOtherGas")
        Me.relationApplicationOtherLiquid1 = Me.Relations("ApplicationOtherLiquid1")
        Me.relationApplicationPipe = Me.Relations("ApplicationPipe")
        Me.relationApplicationProcessParams = Me.Relations("ApplicationProcessParams")
        Me.relationApplicationSpecMeters = Me.Relations("ApplicationSpecMeters")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "newappsDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/newappsDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAccessories = New AccessoriesDataTable()
        MyBase.Tables.Add(Me.tableAccessories)
        Me.tableAddress = New AddressDataTable()
        MyBase.Tables.Add(Me.tableAddress)
        Me.tableApplication = New ApplicationDataTable()
        MyBase.Tables.Add(Me.tableApplication)
        Me.tableCustomer = New CustomerDataTable()
        MyBase.Tables.Add(Me.tableCustomer)
        Me.tableOtherGas = New OtherGasDataTable()
        MyBase.Tables.Add(Me.tableOtherGas)
        Me.tableOtherLiquid = New OtherLiquidDataTable()
        MyBase.Tables.Add(Me.tableOtherLiquid)
        Me.tablePipe = New PipeDataTable()
        MyBase.Tables.Add(Me.tablePipe)
        Me.tableProcessParams = New ProcessParamsDataTable()
        MyBase.Tables.Add(Me.tableProcessParams)
        Me.tableSpecMeters = New SpecMetersDataTable()
        MyBase.Tables.Add(Me.tableSpecMeters)
        Me.tableUserInfo = New UserInfoDataTable()
        MyBase.Tables.Add(Me.tableUserInfo)
        Me.relationSpecMetersAccessories = New Global.System.Data.DataRelation("SpecMetersAccessories", New Global.System.Data.DataColumn() {Me.tableSpecMeters.IndexColumn}, New Global.System.Data.DataColumn() {Me.tableAccessories.MeterIndexColumn}, false)
        Me.Relations.Add(Me.relationSpecMetersAccessories)
        Me.relationCustomerAddress = New Global.System.Data.DataRelation("CustomerAddress", New Global.System.Data.DataColumn() {Me.tableCustomer.IndexColumn}, New Global.System.Data.DataColumn() {Me.tableAddress.IndexColumn}, false)
        Me.Relations.Add(Me.relationCustomerAddress)
        Me.relationCustomerApplication = New Global.System.Data.DataRelation("CustomerApplication", New Global.System.Data.DataColumn() {Me.tableCustomer.IndexColumn}, New Global.System.Data.DataColumn() {Me.tableApplication.CustomerIDColumn}, false)
        Me.Relations.Add(Me.relationCustomerApplication)
        Me.relationApplicationOtherGas = New Global.System.Data.DataRelation("ApplicationOtherGas", New Global.System.Data.DataColumn() {Me.tableApplication.IndexColumn}, New Global.System.Data.DataColumn() {Me.tableOtherGas.AppIndexColumn}, false)
        Me.Relations.Add(Me.relationApplicationOtherGas)
        Me.relationApplicationOtherLiquid1 = New Global.System.Data.DataRelation("ApplicationOtherLiquid1", New Global.System.Data.DataColumn() {Me.tableApplication.IndexColumn}, New Global.System.Data.DataColumn() {Me.tableOtherLiquid.AppIndexColumn}, false)
        Me.Relations.Add(Me.relationApplicationOtherLiquid1)
        Me.relationApplicationPipe = New Global.System.Data.DataRelation("ApplicationPipe", New Global.System.Data.DataColumn() {Me.tableApplication.IndexColumn}, New Global.System.Data.DataColumn() {Me.tablePipe.AppIndexColumn}, false)
        Me.Relations.Add(Me.relationApplicationPipe)
        Me.relationApplicationProcessParams = New Global.System.Data.DataRelation("ApplicationProcessParams", New Global.System.Data.DataColumn() {Me.tableApplication.IndexColumn}, New Global.System.Data.DataColumn() {Me.tableProcessParams.AppIndexColumn}, false)
        Me.Relations.Add(Me.relationApplicationProcessParams)
        Me.relationApplicationSpecMeters = New Global.System.Data.DataRelation("ApplicationSpecMeters", New Global.System.Data.DataColumn() {Me.tableApplication.IndexColumn}, New Global.System.Data.DataColumn() {Me.tableSpecMeters.AppIndexColumn}, false)
        Me.Relations.Add(Me.relationApplicationSpecMeters)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeAccessories() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeAddress() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeApplication() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCustomer() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeOtherGas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeOtherLiquid() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePipe() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeProcessParams() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSpecMeters() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeUserInfo() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
