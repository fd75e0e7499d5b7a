Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true)>  _
Partial Public Class defaultsDataSet
    Inherits Global.System.Data.DataSet
    
    Private tabledefaults As defaultsDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.DataSetName = "defaultsDataSet"
        Me.tabledefaults = New defaultsDataTable()
        MyBase.Tables.Add(Me.tabledefaults)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property defaults() As defaultsDataTable
        Get
            Return Me.tabledefaults
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class defaultsDataTable
        Inherits Global.System.Data.TypedTableBase(Of defaultsRow)
        
        Private columnIndex As Global.System.Data.DataColumn
        
        Private columnOutputDensity As Global.System.Data.DataColumn
        
        Private columnOutputViscosity As Global.System.Data.DataColumn
        
        Private columnOutputVelocityLength As Global.System.Data.DataColumn
        
        Private columnOutputVelocityTime As Global.System.Data.DataColumn
        
        Private columnOutputPressureDrop As Global.System.Data.DataColumn
        
        Private columnDisplayDigitsType As Global.System.Data.DataColumn
        
        Private columnFlowRateDisplayDigitsFormat As Global.System.Data.DataColumn
        
        Private columnLengthDisplayDigitsFormat As Global.System.Data.DataColumn
        
        Private columnMassDisplayDigitsFormat As Global.System.Data.DataColumn
        
        Private columnPressureDisplayDigitsFormat As Global.System.Data.DataColumn
        
        Private columnTemperatureDisplayDigitsFormat As Global.System.Data.DataColumn
        
        Private columnVolumeDisplayDigitsFormat As Global.System.Data.DataColumn
        
        Private columnAreaDisplayDigitsFormat As Global.System.Data.DataColumn
        
        Private columnDensityDisplayDigitsFormat As Global.System.Data.DataColumn
        
        Private columnVelocityDisplayDigitsFormat As Global.System.Data.DataColumn
        
        Private columnViscosityDisplayDigitsFormat As Global.System.Data.DataColumn
        
        Private columnUnitlessDisplayDigitsFormat As Global.System.Data.DataColumn
        
        Private columnPercentageDisplayDigitsFormat As Global.System.Data.DataColumn
        
        Private columnStandardCondTemperatureValue As Global.System.Data.DataColumn
        
        Private columnStandardCondTemperatureUnit As Global.System.Data.DataColumn
        
        Private columnStandardCondPressureValue As Global.System.Data.DataColumn
        
        Private columnStandardCondPressureUnit As Global.System.Data.DataColumn
        
        Private columnNormalCondTemperatureValue As Global.System.Data.DataColumn
        
        Private columnNormalCondTemperatureUnit As Global.System.Data.DataColumn
        
        Private columnNormalCondPressureValue As Global.System.Data.DataColumn
        
        Private columnNormalCondPressureUnit As Global.System.Data.DataColumn
        
        Private columnBarometricPressureValue As Global.System.Data.DataColumn
        
        Private columnBarometricPressureUnit As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "defaults"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IndexColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndex
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OutputDensityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutputDensity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OutputViscosityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutputViscosity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OutputVelocityLengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutputVelocityLength
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OutputVelocityTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutputVelocityTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OutputPressureDropColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOutputPressureDrop
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DisplayDigitsTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisplayDigitsType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FlowRateDisplayDigitsFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlowRateDisplayDigitsFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LengthDisplayDigitsFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLengthDisplayDigitsFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MassDisplayDigitsFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMassDisplayDigitsFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PressureDisplayDigitsFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPressureDisplayDigitsFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TemperatureDisplayDigitsFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemperatureDisplayDigitsFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VolumeDisplayDigitsFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVolumeDisplayDigitsFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AreaDisplayDigitsFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAreaDisplayDigitsFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DensityDisplayDigitsFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDensityDisplayDigitsFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property VelocityDisplayDigitsFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnVelocityDisplayDigitsFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ViscosityDisplayDigitsFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnViscosityDisplayDigitsFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UnitlessDisplayDigitsFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUnitlessDisplayDigitsFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PercentageDisplayDigitsFormatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPercentageDisplayDigitsFormat
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StandardCondTemperatureValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStandardCondTemperatureValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StandardCondTemperatureUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStandardCondTemperatureUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StandardCondPressureValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStandardCondPressureValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property StandardCondPressureUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStandardCondPressureUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NormalCondTemperatureValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNormalCondTemperatureValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NormalCondTemperatureUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNormalCondTemperatureUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NormalCondPressureValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNormalCondPressureValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NormalCondPressureUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNormalCondPressureUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BarometricPressureValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarometricPressureValue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BarometricPressureUnitColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBarometricPressureUnit
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As defaultsRow
            Get
                Return CType(Me.Rows(index),defaultsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As defaultsDataTable = CType(MyBase.Clone,defaultsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New defaultsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIndex = MyBase.Columns("Index")
            Me.columnOutputDensity = MyBase.Columns("OutputDensity")
            Me.columnOutputViscosity = MyBase.Columns("OutputViscosity")
            Me.columnOutputVelocityLength = MyBase.Columns("OutputVelocityLength")
            Me.columnOutputVelocityTime = MyBase.Columns("OutputVelocityTime")
            Me.columnOutputPressureDrop = MyBase.Columns("OutputPressureDrop")
            Me.columnDisplayDigitsType = MyBase.Columns("DisplayDigitsType")
            Me.columnFlowRateDisplayDigitsFormat = MyBase.Columns("FlowRateDisplayDigitsFormat")
            Me.columnLengthDisplayDigitsFormat = MyBase.Columns("LengthDisplayDigitsFormat")
            Me.columnMassDisplayDigitsFormat = MyBase.Columns("MassDisplayDigitsFormat")
            Me.columnPressureDisplayDigitsFormat = MyBase.Columns("PressureDisplayDigitsFormat")
            Me.columnTemperatureDisplayDigitsFormat = MyBase.Columns("TemperatureDisplayDigitsFormat")
            Me.columnVolumeDisplayDigitsFormat = MyBase.Columns("VolumeDisplayDigitsFormat")
            Me.columnAreaDisplayDigitsFormat = MyBase.Columns("AreaDisplayDigitsFormat")
            Me.columnDensityDisplayDigitsFormat = MyBase.Columns("DensityDisplayDigitsFormat")
            Me.columnVelocityDisplayDigitsFormat = MyBase.Columns("VelocityDisplayDigitsFormat")
            Me.columnViscosityDisplayDigitsFormat = MyBase.Columns("ViscosityDisplayDigitsFormat")
            Me.columnUnitlessDisplayDigitsFormat = MyBase.Columns("UnitlessDisplayDigitsFormat")
            Me.columnPercentageDisplayDigitsFormat = MyBase.Columns("PercentageDisplayDigitsFormat")
            Me.columnStandardCondTemperatureValue = MyBase.Columns("StandardCondTemperatureValue")
            Me.columnStandardCondTemperatureUnit = MyBase.Columns("StandardCondTemperatureUnit")
            Me.columnStandardCondPressureValue = MyBase.Columns("StandardCondPressureValue")
            Me.columnStandardCondPressureUnit = MyBase.Columns("StandardCondPressureUnit")
            Me.columnNormalCondTemperatureValue = MyBase.Columns("NormalCondTemperatureValue")
            Me.columnNormalCondTemperatureUnit = MyBase.Columns("NormalCondTemperatureUnit")
            Me.columnNormalCondPressureValue = MyBase.Columns("NormalCondPressureValue")
            Me.columnNormalCondPressureUnit = MyBase.Columns("NormalCondPressureUnit")
            Me.columnBarometricPressureValue = MyBase.Columns("BarometricPressureValue")
            Me.columnBarometricPressureUnit = MyBase.Columns("BarometricPressureUnit")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIndex = New Global.System.Data.DataColumn("Index", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndex)
            Me.columnOutputDensity = New Global.System.Data.DataColumn("OutputDensity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutputDensity)
            Me.columnOutputViscosity = New Global.System.Data.DataColumn("OutputViscosity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutputViscosity)
            Me.columnOutputVelocityLength = New Global.System.Data.DataColumn("OutputVelocityLength", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutputVelocityLength)
            Me.columnOutputVelocityTime = New Global.System.Data.DataColumn("OutputVelocityTime", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutputVelocityTime)
            Me.columnOutputPressureDrop = New Global.System.Data.DataColumn("OutputPressureDrop", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOutputPressureDrop)
            Me.columnDisplayDigitsType = New Global.System.Data.DataColumn("DisplayDigitsType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDisplayDigitsType)
            Me.columnFlowRateDisplayDigitsFormat = New Global.System.Data.DataColumn("FlowRateDisplayDigitsFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFlowRateDisplayDigitsFormat)
            Me.columnLengthDisplayDigitsFormat = New Global.System.Data.DataColumn("LengthDisplayDigitsFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLengthDisplayDigitsFormat)
            Me.columnMassDisplayDigitsFormat = New Global.System.Data.DataColumn("MassDisplayDigitsFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMassDisplayDigitsFormat)
            Me.columnPressureDisplayDigitsFormat = New Global.System.Data.DataColumn("PressureDisplayDigitsFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPressureDisplayDigitsFormat)
            Me.columnTemperatureDisplayDigitsFormat = New Global.System.Data.DataColumn("TemperatureDisplayDigitsFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTemperatureDisplayDigitsFormat)
            Me.columnVolumeDisplayDigitsFormat = New Global.System.Data.DataColumn("VolumeDisplayDigitsFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVolumeDisplayDigitsFormat)
            Me.columnAreaDisplayDigitsFormat = New Global.System.Data.DataColumn("AreaDisplayDigitsFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAreaDisplayDigitsFormat)
            Me.columnDensityDisplayDigitsFormat = New Global.System.Data.DataColumn("DensityDisplayDigitsFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDensityDisplayDigitsFormat)
            Me.columnVelocityDisplayDigitsFormat = New Global.System.Data.DataColumn("VelocityDisplayDigitsFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnVelocityDisplayDigitsFormat)
            Me.columnViscosityDisplayDigitsFormat = New Global.System.Data.DataColumn("ViscosityDisplayDigitsFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnViscosityDisplayDigitsFormat)
            Me.columnUnitlessDisplayDigitsFormat = New Global.System.Data.DataColumn("UnitlessDisplayDigitsFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUnitlessDisplayDigitsFormat)
            Me.columnPercentageDisplayDigitsFormat = New Global.System.Data.DataColumn("PercentageDisplayDigitsFormat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPercentageDisplayDigitsFormat)
            Me.columnStandardCondTemperatureValue = New Global.System.Data.DataColumn("StandardCondTemperatureValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandardCondTemperatureValue)
            Me.columnStandardCondTemperatureUnit = New Global.System.Data.DataColumn("StandardCondTemperatureUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandardCondTemperatureUnit)
            Me.columnStandardCondPressureValue = New Global.System.Data.DataColumn("StandardCondPressureValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandardCondPressureValue)
            Me.columnStandardCondPressureUnit = New Global.System.Data.DataColumn("StandardCondPressureUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnStandardCondPressureUnit)
            Me.columnNormalCondTemperatureValue = New Global.System.Data.DataColumn("NormalCondTemperatureValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNormalCondTemperatureValue)
            Me.columnNormalCondTemperatureUnit = New Global.System.Data.DataColumn("NormalCondTemperatureUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNormalCondTemperatureUnit)
            Me.columnNormalCondPressureValue = New Global.System.Data.DataColumn("NormalCondPressureValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNormalCondPressureValue)
            Me.columnNormalCondPressureUnit = New Global.System.Data.DataColumn("NormalCondPressureUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNormalCondPressureUnit)
            Me.columnBarometricPressureValue = New Global.System.Data.DataColumn("BarometricPressureValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarometricPressureValue)
            Me.columnBarometricPressureUnit = New Global.System.Data.DataColumn("BarometricPressureUnit", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBarometricPressureUnit)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnIndex}, true))
            Me.columnIndex.AutoIncrement = true
            Me.columnIndex.AutoIncrementSeed = -1
            Me.columnIndex.AutoIncrementStep = -1
            Me.columnIndex.AllowDBNull = false
            Me.columnIndex.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewdefaultsRow() As defaultsRow
            Return CType(Me.NewRow,defaultsRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New defaultsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(defaultsRow)
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class defaultsRow
        Inherits Global.System.Data.DataRow
        
        Private tabledefaults As defaultsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabledefaults = CType(Me.Table,defaultsDataTable)
        End Sub
    End Class
    
End Class
