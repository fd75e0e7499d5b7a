Imports System.Data
''' <summary>
''' A meter the user has specified: its size, model code (ParentNumber), chosen features and
''' accessories. PrintInfo True means the meter is neither printed nor quoted.
''' </summary>
Public Class clsSpecifiedMeter

    ''' <summary>
    ''' The String fields start as "", so a freshly made meter reads empty text rather than Nothing
    ''' on every string property.
    ''' </summary>
    Private sTagNumber As String = ""
    Private sMeterSizeName As String = ""
    Private dInsideDiameter As Double
    Private sInsidiameterUnit As String = ""
    ''' <summary>
    ''' The model code is held as free text. Nothing here builds or checks it against the features.
    ''' </summary>
    Private sParentNumber As String = ""
    Private sProcessFluid As String = ""
    Private sElectronicsMounting As String = ""
    Private sDisplayOptions As String = ""
    Private sInputPower As String = ""
    Private sOutputSignal As String = ""
    Private sProcessTemperature As String = ""
    Private sPressureTransducer As String = ""
    Private sProcessConnection_Flange As String = ""
    Private sConnectionMaterial As String = ""
    Private sProbeLength_MeterSize As String = ""
    Private sSerialNumber As String = ""
    Private sSpecialNotes As String = ""
    ''' <summary>
    ''' This defaults to False. Going by the class summary, a new meter is therefore printed and
    ''' quoted until PrintInfo is set to True.
    ''' </summary>
    Private bPrintInfo As Boolean
    ''' <summary>
    ''' The index starts at 0 and is never assigned inside this class.
    ''' </summary>
    Private iMeterIndex As Integer
    ''' <summary>
    ''' This is filled by the constructor, so it is only Nothing if a caller sets it to Nothing.
    ''' </summary>
    Private dsSelectedAccessories As DataSet

    Public Property TagNumber() As String
        Get
            Return sTagNumber
        End Get
        Set(ByVal Value As String)
            sTagNumber = Value
        End Set
    End Property

    Public Property MeterSizeName() As String
        Get
            Return sMeterSizeName
        End Get
        Set(ByVal Value As String)
            sMeterSizeName = Value
        End Set
    End Property

    Public Property InsideDiameter() As Double
        Get
            Return dInsideDiameter
        End Get
        Set(ByVal Value As Double)
            dInsideDiameter = Value
        End Set
    End Property

    Public Property InsidiameterUnit() As String
        Get
            Return sInsidiameterUnit
        End Get
        Set(ByVal Value As String)
            sInsidiameterUnit = Value
        End Set
    End Property

    Public Property ParentNumber() As String
        Get
            Return sParentNumber
        End Get
        Set(ByVal Value As String)
            sParentNumber = Value
        End Set
    End Property

    Public Property ProcessFluid() As String
        Get
            Return sProcessFluid
        End Get
        Set(ByVal Value As String)
            sProcessFluid = Value
        End Set
    End Property

    Public Property ElectronicsMounting() As String
        Get
            Return sElectronicsMounting
        End Get
        Set(ByVal Value As String)
            sElectronicsMounting = Value
        End Set
    End Property

    Public Property DisplayOptions() As String
        Get
            Return sDisplayOptions
        End Get
        Set(ByVal Value As String)
            sDisplayOptions = Value
        End Set
    End Property

    Public Property InputPower() As String
        Get
            Return sInputPower
        End Get
        Set(ByVal Value As String)
            sInputPower = Value
        End Set
    End Property

    Public Property OutputSignal() As String
        Get
            Return sOutputSignal
        End Get
        Set(ByVal Value As String)
            sOutputSignal = Value
        End Set
    End Property

    Public Property ProcessTemperature() As String
        Get
            Return sProcessTemperature
        End Get
        Set(ByVal Value As String)
            sProcessTemperature = Value
        End Set
    End Property

    Public Property PressureTransducer() As String
        Get
            Return sPressureTransducer
        End Get
        Set(ByVal Value As String)
            sPressureTransducer = Value
        End Set
    End Property

    Public Property ProcessConnection_Flange() As String
        Get
            Return sProcessConnection_Flange
        End Get
        Set(ByVal Value As String)
            sProcessConnection_Flange = Value
        End Set
    End Property

    Public Property ConnectionMaterial() As String
        Get
            Return sConnectionMaterial
        End Get
        Set(ByVal Value As String)
            sConnectionMaterial = Value
        End Set
    End Property

    Public Property ProbeLength_MeterSize() As String
        Get
            Return sProbeLength_MeterSize
        End Get
        Set(ByVal Value As String)
            sProbeLength_MeterSize = Value
        End Set
    End Property

    Public Property SerialNumber() As String
        Get
            Return sSerialNumber
        End Get
        Set(ByVal Value As String)
            sSerialNumber = Value
        End Set
    End Property

    Public Property SpecialNotes() As String
        Get
            Return sSpecialNotes
        End Get
        Set(ByVal Value As String)
            sSpecialNotes = Value
        End Set
    End Property

    Public Property PrintInfo() As Boolean
        Get
            Return bPrintInfo
        End Get
        Set(ByVal Value As Boolean)
            bPrintInfo = Value
        End Set
    End Property

    Public Property MeterIndex() As Integer
        Get
            Return iMeterIndex
        End Get
        Set(ByVal Value As Integer)
            iMeterIndex = Value
        End Set
    End Property

    ''' <summary>
    ''' The getter hands out the meter's own DataSet, not a copy, so changes made through it change
    ''' this meter's accessories. The setter replaces the whole set, and the replacement need not
    ''' contain an Accessories table.
    ''' </summary>
    Public Property SelectedAccessories() As DataSet
        Get
            Return dsSelectedAccessories
        End Get
        Set(ByVal Value As DataSet)
            dsSelectedAccessories = Value
        End Set
    End Property
    ''' <summary>
    ''' A new meter starts with an empty accessory table of qty, ordercode and description.
    ''' </summary>
    Public Sub New()
        dsSelectedAccessories = New DataSet
        ' Tables.Add returns the new table, so the With block defines its columns. The table can
        ' then be reached as Tables("Accessories") or as Tables(0).
        With dsSelectedAccessories.Tables.Add("Accessories").Columns
            ' qty is typed Integer, so a value that cannot be converted to Integer is rejected
            ' when set. The ordercode and description columns take strings.
            .Add("qty", GetType(Integer))
            .Add("ordercode", GetType(String))
            .Add("description", GetType(String))
        End With
    End Sub
End Class
