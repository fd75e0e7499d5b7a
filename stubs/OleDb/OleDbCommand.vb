' Stand-in for the Jet OLE DB provider's command (System.Data.OleDb): it runs its text on the
' SQLite database of its OleDbConnection, binding its parameters to the "?" marks by position.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Inherits DbCommand

        Private sCommandText As String = ""
        Private cConnection As OleDbConnection
        Private cTransaction As OleDbTransaction
        Private ReadOnly cParameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            sCommandText = commandText
            cConnection = connection
        End Sub

        Public Overrides Property CommandText() As String
            Get
                Return sCommandText
            End Get
            Set(ByVal Value As String)
                sCommandText = Value
            End Set
        End Property

        ''' <summary>
        ''' The timeout defaults to 0 and never reaches SQLite, unlike OleDb, where it defaults to
        ''' 30 seconds.
        ''' </summary>
        Public Overrides Property CommandTimeout() As Integer
        Public Overrides Property CommandType() As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible() As Boolean
        Public Overrides Property UpdatedRowSource() As UpdateRowSource = UpdateRowSource.None

        Public Shadows Property Connection() As OleDbConnection
            Get
                Return cConnection
            End Get
            Set(ByVal Value As OleDbConnection)
                cConnection = Value
            End Set
        End Property

        Protected Overrides Property DbConnection() As DbConnection
            Get
                Return cConnection
            End Get
            Set(ByVal Value As DbConnection)
                cConnection = CType(Value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return cParameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As DbParameterCollection
            Get
                Return cParameters
            End Get
        End Property

        Protected Overrides Property DbTransaction() As DbTransaction
            Get
                Return cTransaction
            End Get
            Set(ByVal Value As DbTransaction)
                cTransaction = CType(Value, OleDbTransaction)
            End Set
        End Property

        ''' <summary>
        ''' The same text and parameters as a command on the open SQLite connection.
        ''' </summary>
        Private Function CreateSqliteCommand() As SqliteCommand
            If cConnection Is Nothing OrElse cConnection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException("The command's connection is not open.")
            End If
            Dim cmd As New SqliteCommand(sCommandText, cConnection.Inner)
            If cTransaction IsNot Nothing Then cmd.Transaction = cTransaction.Inner
            For Each p As OleDbParameter In cParameters
                ' Unnamed, so SQLite binds them to the "?" marks in order.
                Dim sp As New SqliteParameter()
                sp.Value = If(p.Value Is Nothing, DBNull.Value, p.Value)
                cmd.Parameters.Add(sp)
            Next
            Return cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = CreateSqliteCommand()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using cmd As SqliteCommand = CreateSqliteCommand()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return CreateSqliteCommand().ExecuteReader(behavior)
        End Function

        ''' <summary>
        ''' Cancel and Prepare do nothing, unlike OleDb, where Cancel tries to stop a running
        ''' command and Prepare readies it on the data source.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return New OleDbParameter()
        End Function
    End Class

    ''' <summary>
    ''' The data types the program's parameters name.
    ''' </summary>
    Public Enum OleDbType
        SmallInt = 2
        [Integer] = 3
        [Double] = 5
        [Boolean] = 11
        VarWChar = 202
    End Enum
End Namespace
