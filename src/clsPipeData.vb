Imports System.Data
Imports System.Data.OleDb
''' <summary>
''' The pipe of an application (ANSI, DIN or Other) with its inside diameter, and the area and
''' velocity calculated for it.
''' </summary>
Public Class clsPipeData

    ''' <summary>
    ''' The pipe type decides which of the following fields GetApplicationPipeInformation fills.
    ''' "ANSI Pipe" fills the OD and schedule, "DIN Pipe" fills the DIN number, and "Other" fills
    ''' the outside diameter and wall thickness.
    ''' </summary>
    Private sApplicationPipeType As String = ""
    Private sApplicationPipeOD As String = ""
    Private sApplicationPipeSchedule As String = ""
    Private dPipeInsideDiameter As Double
    Private sApplicationPipeUnits As String = ""
    Private sDIN_Number As String = ""
    Private dAppOtherWallThick As Double
    Private dAppOtherOutsideDia As Double
    ''' <summary>
    ''' The area and velocity values are not set by any method in this class. They change only
    ''' through their properties, each paired with its own unit string.
    ''' </summary>
    Private dPipeAreaValue As Double
    Private sPipeAreaUnits As String = ""
    Private dPipeVelocityValue As Double
    Private sPipeVelocityUnit As String = ""

    Public Property ApplicationPipeType() As String
        Get
            Return sApplicationPipeType
        End Get
        Set(ByVal Value As String)
            sApplicationPipeType = Value
        End Set
    End Property

    Public Property ApplicationPipeOD() As String
        Get
            Return sApplicationPipeOD
        End Get
        Set(ByVal Value As String)
            sApplicationPipeOD = Value
        End Set
    End Property

    Public Property ApplicationPipeSchedule() As String
        Get
            Return sApplicationPipeSchedule
        End Get
        Set(ByVal Value As String)
            sApplicationPipeSchedule = Value
        End Set
    End Property

    Public Property PipeInsideDiameter() As Double
        Get
            Return dPipeInsideDiameter
        End Get
        Set(ByVal Value As Double)
            dPipeInsideDiameter = Value
        End Set
    End Property

    Public Property ApplicationPipeUnits() As String
        Get
            Return sApplicationPipeUnits
        End Get
        Set(ByVal Value As String)
            sApplicationPipeUnits = Value
        End Set
    End Property

    Public Property DIN_Number() As String
        Get
            Return sDIN_Number
        End Get
        Set(ByVal Value As String)
            sDIN_Number = Value
        End Set
    End Property

    Public Property AppOtherWallThick() As Double
        Get
            Return dAppOtherWallThick
        End Get
        Set(ByVal Value As Double)
            dAppOtherWallThick = Value
        End Set
    End Property

    Public Property AppOtherOutsideDia() As Double
        Get
            Return dAppOtherOutsideDia
        End Get
        Set(ByVal Value As Double)
            dAppOtherOutsideDia = Value
        End Set
    End Property

    Public Property PipeAreaValue() As Double
        Get
            Return dPipeAreaValue
        End Get
        Set(ByVal Value As Double)
            dPipeAreaValue = Value
        End Set
    End Property

    Public Property PipeAreaUnits() As String
        Get
            Return sPipeAreaUnits
        End Get
        Set(ByVal Value As String)
            sPipeAreaUnits = Value
        End Set
    End Property

    Public Property PipeVelocityValue() As Double
        Get
            Return dPipeVelocityValue
        End Get
        Set(ByVal Value As Double)
            dPipeVelocityValue = Value
        End Set
    End Property

    Public Property PipeVelocityUnit() As String
        Get
            Return sPipeVelocityUnit
        End Get
        Set(ByVal Value As String)
            sPipeVelocityUnit = Value
        End Set
    End Property
    ''' <summary>
    ''' Copies every value from this object into obj.
    ''' </summary>
    Public Sub CopyData(ByRef obj As clsPipeData)
        ' The values are written straight into obj's private fields, which is allowed within the
        ' same class, so the property setters are bypassed. obj must already exist. The reference
        ' itself is never reassigned, only its fields.
        obj.sApplicationPipeType = sApplicationPipeType
        obj.sApplicationPipeOD = sApplicationPipeOD
        obj.sApplicationPipeSchedule = sApplicationPipeSchedule
        obj.dPipeInsideDiameter = dPipeInsideDiameter
        obj.sApplicationPipeUnits = sApplicationPipeUnits
        obj.sDIN_Number = sDIN_Number
        obj.dAppOtherWallThick = dAppOtherWallThick
        obj.dAppOtherOutsideDia = dAppOtherOutsideDia
        obj.dPipeAreaValue = dPipeAreaValue
        obj.sPipeAreaUnits = sPipeAreaUnits
        obj.dPipeVelocityValue = dPipeVelocityValue
        obj.sPipeVelocityUnit = sPipeVelocityUnit
    End Sub

    ''' <summary>
    ''' Reads the Pipe row that modDatabaseAccess.UpdatePipeTable stored for the application.
    ''' </summary>
    Public Sub GetApplicationPipeInformation(ByRef oledbConnection As Data.OleDb.OleDbConnection, ByRef oledbDataAdapter As Data.OleDb.OleDbDataAdapter, ByVal sAppIndex As String)
        Dim DatasetPipe As New DataSet

        ' The adapter's SelectCommand text is overwritten, so the caller's adapter keeps this
        ' query afterwards. CLng makes the index pass through as a plain integer and throws if
        ' sAppIndex is not numeric. For example, "12" gives "SELECT * FROM Pipe WHERE (AppIndex =
        ' 12)".
        oledbDataAdapter.SelectCommand.CommandText = "SELECT * FROM Pipe WHERE (AppIndex = " & CLng(sAppIndex).ToString & ")"
        ' A connection in any state other than Closed is closed and opened again, so Fill always
        ' starts on a freshly opened connection.
        If oledbConnection.State = ConnectionState.Closed Then
            oledbConnection.Open()
        Else
            oledbConnection.Close()
            oledbConnection.Open()
        End If
        oledbDataAdapter.Fill(DatasetPipe)

        ' Only the first returned row is read. If no Pipe row exists for the index, Rows(0) throws
        ' before any field is changed.
        With DatasetPipe.Tables(0).Rows(0)
            ' These are implicit conversions from the row's objects. A DBNull in pipetype,
            ' InsideDia or units throws when converted to String or Double.
            sApplicationPipeType = .Item("pipetype")
            dPipeInsideDiameter = .Item("InsideDia")
            sApplicationPipeUnits = .Item("units")
            ' The match is an exact string comparison. A type that matches none of the cases
            ' leaves every type-specific field as it was, and so does each case for the fields it
            ' does not set, so values from an earlier load can remain.
            Select Case sApplicationPipeType
                Case "ANSI Pipe"
                    sApplicationPipeOD = .Item("nominalod")
                    sApplicationPipeSchedule = .Item("schedule")
                Case "DIN Pipe"
                    ' ToString turns a DBNull DN number into "" instead of throwing, unlike the
                    ' direct assignments around it.
                    sDIN_Number = .Item("DNNumber").ToString
                Case "Other"
                    ' For "Other", the same nominalod column that ANSI reads as text is converted
                    ' to a Double.
                    dAppOtherOutsideDia = .Item("nominalod")
                    dAppOtherWallThick = .Item("wall")
            End Select
        End With

        DatasetPipe.Dispose()
        oledbConnection.Close()
    End Sub
End Class
