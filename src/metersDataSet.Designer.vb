Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("metersDataSet"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class metersDataSet
    Inherits Global.System.Data.DataSet
    
    Private tableAccessories As AccessoriesDataTable
    
    Private tableDefault As DefaultDataTable
    
    Private tableFeatureList As FeatureListDataTable
    
    Private tableFeatureNums As FeatureNumsDataTable
    
    Private tableFlangeTests_ASME As FlangeTests_ASMEDataTable
    
    Private tableFlangeTests_DIN As FlangeTests_DINDataTable
    
    Private tableInLine As InLineDataTable
    
    Private tableM22_featurelist As M22_featurelistDataTable
    
    Private tableM23_featurelist As M23_featurelistDataTable
    
    Private tablePXDTest As PXDTestDataTable
    
    Private tableDefaultdesc As DefaultdescDataTable
    
    Private tableFullList As FullListDataTable
    
    Private relationFeatureListDefault As Global.System.Data.DataRelation
    
    Private relationFeatureNumsDefault As Global.System.Data.DataRelation
    
    Private relationFeatureNumsFeatureList As Global.System.Data.DataRelation
    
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
            If (Not (ds.Tables("Default")) Is Nothing) Then
                MyBase.Tables.Add(New DefaultDataTable(ds.Tables("Default")))
            End If
            If (Not (ds.Tables("FeatureList")) Is Nothing) Then
                MyBase.Tables.Add(New FeatureListDataTable(ds.Tables("FeatureList")))
            End If
            If (Not (ds.Tables("FeatureNums")) Is Nothing) Then
                MyBase.Tables.Add(New FeatureNumsDataTable(ds.Tables("FeatureNums")))
            End If
            If (Not (ds.Tables("FlangeTests_ASME")) Is Nothing) Then
                MyBase.Tables.Add(New FlangeTests_ASMEDataTable(ds.Tables("FlangeTests_ASME")))
            End If
            If (Not (ds.Tables("FlangeTests_DIN")) Is Nothing) Then
                MyBase.Tables.Add(New FlangeTests_DINDataTable(ds.Tables("FlangeTests_DIN")))
            End If
            If (Not (ds.Tables("InLine")) Is Nothing) Then
                MyBase.Tables.Add(New InLineDataTable(ds.Tables("InLine")))
            End If
            If (Not (ds.Tables("M22_featurelist")) Is Nothing) Then
                MyBase.Tables.Add(New M22_featurelistDataTable(ds.Tables("M22_featurelist")))
            End If
            If (Not (ds.Tables("M23_featurelist")) Is Nothing) Then
                MyBase.Tables.Add(New M23_featurelistDataTable(ds.Tables("M23_featurelist")))
            End If
            If (Not (ds.Tables("PXDTest")) Is Nothing) Then
                MyBase.Tables.Add(New PXDTestDataTable(ds.Tables("PXDTest")))
            End If
            If (Not (ds.Tables("Defaultdesc")) Is Nothing) Then
                MyBase.Tables.Add(New DefaultdescDataTable(ds.Tables("Defaultdesc")))
            End If
            If (Not (ds.Tables("FullList")) Is Nothing) Then
                MyBase.Tables.Add(New FullListDataTable(ds.Tables("FullList")))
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
    Public ReadOnly Property _Default() As DefaultDataTable
        Get
            Return Me.tableDefault
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FeatureList() As FeatureListDataTable
        Get
            Return Me.tableFeatureList
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FeatureNums() As FeatureNumsDataTable
        Get
            Return Me.tableFeatureNums
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FlangeTests_ASME() As FlangeTests_ASMEDataTable
        Get
            Return Me.tableFlangeTests_ASME
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FlangeTests_DIN() As FlangeTests_DINDataTable
        Get
            Return Me.tableFlangeTests_DIN
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property InLine() As InLineDataTable
        Get
            Return Me.tableInLine
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property M22_featurelist() As M22_featurelistDataTable
        Get
            Return Me.tableM22_featurelist
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property M23_featurelist() As M23_featurelistDataTable
        Get
            Return Me.tableM23_featurelist
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PXDTest() As PXDTestDataTable
        Get
            Return Me.tablePXDTest
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Defaultdesc() As DefaultdescDataTable
        Get
            Return Me.tableDefaultdesc
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property FullList() As FullListDataTable
        Get
            Return Me.tableFullList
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
        Dim cln As metersDataSet = CType(MyBase.Clone,metersDataSet)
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
            If (Not (ds.Tables("Default")) Is Nothing) Then
                MyBase.Tables.Add(New DefaultDataTable(ds.Tables("Default")))
            End If
            If (Not (ds.Tables("FeatureList")) Is Nothing) Then
                MyBase.Tables.Add(New FeatureListDataTable(ds.Tables("FeatureList")))
            End If
            If (Not (ds.Tables("FeatureNums")) Is Nothing) Then
                MyBase.Tables.Add(New FeatureNumsDataTable(ds.Tables("FeatureNums")))
            End If
            If (Not (ds.Tables("FlangeTests_ASME")) Is Nothing) Then
                MyBase.Tables.Add(New FlangeTests_ASMEDataTable(ds.Tables("FlangeTests_ASME")))
            End If
            If (Not (ds.Tables("FlangeTests_DIN")) Is Nothing) Then
                MyBase.Tables.Add(New FlangeTests_DINDataTable(ds.Tables("FlangeTests_DIN")))
            End If
            If (Not (ds.Tables("InLine")) Is Nothing) Then
                MyBase.Tables.Add(New InLineDataTable(ds.Tables("InLine")))
            End If
            If (Not (ds.Tables("M22_featurelist")) Is Nothing) Then
                MyBase.Tables.Add(New M22_featurelistDataTable(ds.Tables("M22_featurelist")))
            End If
            If (Not (ds.Tables("M23_featurelist")) Is Nothing) Then
                MyBase.Tables.Add(New M23_featurelistDataTable(ds.Tables("M23_featurelist")))
            End If
            If (Not (ds.Tables("PXDTest")) Is Nothing) Then
                MyBase.Tables.Add(New PXDTestDataTable(ds.Tables("PXDTest")))
            End If
            If (Not (ds.Tables("Defaultdesc")) Is Nothing) Then
                MyBase.Tables.Add(New DefaultdescDataTable(ds.Tables("Defaultdesc")))
            End If
            If (Not (ds.Tables("FullList")) Is Nothing) Then
                MyBase.Tables.Add(New FullListDataTable(ds.Tables("FullList")))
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
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableAccessories = CType(MyBase.Tables("Accessories"),AccessoriesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAccessories) Is Nothing) Then
                Me.tableAccessories.InitVars
            End If
        End If
        Me.tableDefault = CType(MyBase.Tables("Default"),DefaultDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDefault) Is Nothing) Then
                Me.tableDefault.InitVars
            End If
        End If
        Me.tableFeatureList = CType(MyBase.Tables("FeatureList"),FeatureListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFeatureList) Is Nothing) Then
                Me.tableFeatureList.InitVars
            End If
        End If
        Me.tableFeatureNums = CType(MyBase.Tables("FeatureNums"),FeatureNumsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFeatureNums) Is Nothing) Then
                Me.tableFeatureNums.InitVars
            End If
        End If
        Me.tableFlangeTests_ASME = CType(MyBase.Tables("FlangeTests_ASME"),FlangeTests_ASMEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFlangeTests_ASME) Is Nothing) Then
                Me.tableFlangeTests_ASME.InitVars
            End If
        End If
        Me.tableFlangeTests_DIN = CType(MyBase.Tables("FlangeTests_DIN"),FlangeTests_DINDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFlangeTests_DIN) Is Nothing) Then
                Me.tableFlangeTests_DIN.InitVars
            End If
        End If
        Me.tableInLine = CType(MyBase.Tables("InLine"),InLineDataTable)
        If (initTable = true) Then
            If (Not (Me.tableInLine) Is Nothing) Then
                Me.tableInLine.InitVars
            End If
        End If
        Me.tableM22_featurelist = CType(MyBase.Tables("M22_featurelist"),M22_featurelistDataTable)
        If (initTable = true) Then
            If (Not (Me.tableM22_featurelist) Is Nothing) Then
                Me.tableM22_featurelist.InitVars
            End If
        End If
        Me.tableM23_featurelist = CType(MyBase.Tables("M23_featurelist"),M23_featurelistDataTable)
        If (initTable = true) Then
            If (Not (Me.tableM23_featurelist) Is Nothing) Then
                Me.tableM23_featurelist.InitVars
            End If
        End If
        Me.tablePXDTest = CType(MyBase.Tables("PXDTest"),PXDTestDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePXDTest) Is Nothing) Then
                Me.tablePXDTest.InitVars
            End If
        End If
        Me.tableDefaultdesc = CType(MyBase.Tables("Defaultdesc"),DefaultdescDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDefaultdesc) Is Nothing) Then
                Me.tableDefaultdesc.InitVars
            End If
        End If
        Me.tableFullList = CType(MyBase.Tables("FullList"),FullListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableFullList) Is Nothing) Then
                Me.tableFullList.InitVars
            End If
        End If
        Me.relationFeatureListDefault = Me.Relations("FeatureListDefault")
        Me.relationFeatureNumsDefault = Me.Relations("FeatureNumsDefault")
        Me.relationFeatureNumsFeatureList = Me.Relations("FeatureNumsFeatureList")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "metersDataSet"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/metersDataSet.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableAccessories = New AccessoriesDataTable()
        MyBase.Tables.Add(Me.tableAccessories)
        Me.tableDefault = New DefaultDataTable()
        MyBase.Tables.Add(Me.tableDefault)
        Me.tableFeatureList = New FeatureListDataTable()
        MyBase.Tables.Add(Me.tableFeatureList)
        Me.tableFeatureNums = New FeatureNumsDataTable()
        MyBase.Tables.Add(Me.tableFeatureNums)
        Me.tableFlangeTests_ASME = New FlangeTests_ASMEDataTable()
        MyBase.Tables.Add(Me.tableFlangeTests_ASME)
        Me.tableFlangeTests_DIN = New FlangeTests_DINDataTable()
        MyBase.Tables.Add(Me.tableFlangeTests_DIN)
        Me.tableInLine = New InLineDataTable()
        MyBase.Tables.Add(Me.tableInLine)
        Me.tableM22_featurelist = New M22_featurelistDataTable()
        MyBase.Tables.Add(Me.tableM22_featurelist)
        Me.tableM23_featurelist = New M23_featurelistDataTable()
        MyBase.Tables.Add(Me.tableM23_featurelist)
        Me.tablePXDTest = New PXDTestDataTable()
        MyBase.Tables.Add(Me.tablePXDTest)
        Me.tableDefaultdesc = New DefaultdescDataTable()
        MyBase.Tables.Add(Me.tableDefaultdesc)
        Me.tableFullList = New FullListDataTable()
        MyBase.Tables.Add(Me.tableFullList)
        Me.relationFeatureListDefault = New Global.System.Data.DataRelation("FeatureListDefault", New Global.System.Data.DataColumn() {Me.tableFeatureList.CodeColumn}, New Global.System.Data.DataColumn() {Me.tableDefault.CodeColumn}, false)
        Me.Relations.Add(Me.relationFeatureListDefault)
        Me.relationFeatureNumsDefault = New Global.System.Data.DataRelation("FeatureNumsDefault", New Global.System.Data.DataColumn() {Me.tableFeatureNums.FeatureNumberColumn}, New Global.System.Data.DataColumn() {Me.tableDefault.FeatureNumberColumn}, false)
        Me.Relations.Add(Me.relationFeatureNumsDefault)
        Me.relationFeatureNumsFeatureList = New Global.System.Data.DataRelation("FeatureNumsFeatureList", New Global.System.Data.DataColumn() {Me.tableFeatureNums.FeatureNumberColumn}, New Global.System.Data.DataColumn() {Me.tableFeatureList.FeatureNumberColumn}, false)
        Me.Relations.Add(Me.relationFeatureNumsFeatureList)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeAccessories() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerialize_Default() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFeatureList() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFeatureNums() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFlangeTests_ASME() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFlangeTests_DIN() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeInLine() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeM22_featurelist() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeM23_featurelist() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePXDTest() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeDefaultdesc() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeFullList() As Boolean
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
