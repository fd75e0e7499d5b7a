' Stand-in for the Jet OLE DB provider's connection (System.Data.OleDb), which has no engine here:
' it opens the file named by "Data Source=" as a SQLite database through Mono.Data.Sqlite, and
' creates that file first from the SQL script of the same name with ".sql" beside it.
Imports System.Data.Common
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Private sConnectionString As String = ""
        Friend Inner As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            sConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return sConnectionString
            End Get
            Set(ByVal Value As String)
                sConnectionString = Value
            End Set
        End Property

        ''' <summary>
        ''' The database file: the Data Source value, with |DataDirectory| as the program's folder
        ''' (or the folder the AppDomain's DataDirectory names) and "\" as the path separator.
        ''' </summary>
        Public ReadOnly Property FilePath() As String
            Get
                Dim sSource As String = ""
                For Each sPart As String In sConnectionString.Split(";"c)
                    Dim i As Integer = sPart.IndexOf("="c)
                    ' Only Data Source is read; Provider and all other keywords are ignored,
                    ' though OleDb needs a Provider to open.
                    If i > 0 AndAlso sPart.Substring(0, i).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                        sSource = sPart.Substring(i + 1).Trim()
                    End If
                Next
                Dim sDataDirectory As String = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(sDataDirectory) Then sDataDirectory = AppDomain.CurrentDomain.BaseDirectory
                sSource = sSource.Replace("|DataDirectory|", sDataDirectory.TrimEnd("\"c, "/"c) & "\")
                Return sSource.Replace("\"c, Path.DirectorySeparatorChar)
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return Path.GetFileNameWithoutExtension(FilePath)
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource() As String
            Get
                Return FilePath
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                ' A fixed string, unlike OleDb, which reports the data source's own version.
                Return "SQLite"
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                If Inner Is Nothing Then Return ConnectionState.Closed
                Return Inner.State
            End Get
        End Property

        Public Overrides Sub Open()
            If State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Dim sFile As String = FilePath
            Dim bCreate As Boolean = Not File.Exists(sFile)
            Dim sScript As String = Path.ChangeExtension(sFile, ".sql")
            If bCreate And Not File.Exists(sScript) Then Throw New OleDbException("Could not find file '" & sFile & "'.")
            Inner = New SqliteConnection("Data Source=" & sFile)
            Inner.Open()
            If bCreate Then
                Using cmd As New SqliteCommand(File.ReadAllText(sScript), Inner)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Overrides Sub Close()
            If Inner IsNot Nothing Then
                Inner.Dispose()
                Inner = Nothing
            End If
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            ' Always throws, unlike OleDb, which switches an open connection to the named
            ' database.
            Throw New NotSupportedException()
        End Sub

        Public Shadows Function BeginTransaction() As OleDbTransaction
            Return CType(BeginDbTransaction(IsolationLevel.Unspecified), OleDbTransaction)
        End Function

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            ' The requested isolation level is ignored, unlike OleDb, which asks the provider for
            ' it.
            Return New OleDbTransaction(Me, Inner.BeginTransaction())
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>
    ''' An error reported by the database.
    ''' </summary>
    Public Class OleDbException
        Inherits DbException

        ''' <summary>
        ''' Only a message is kept; unlike OleDb's exception, there is no Errors collection from the
        ''' provider.
        ''' </summary>
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class OleDbTransaction
        Inherits DbTransaction

        Private cConnection As OleDbConnection
        Friend Inner As SqliteTransaction

        Friend Sub New(ByVal connection As OleDbConnection, ByVal transaction As SqliteTransaction)
            cConnection = connection
            Inner = transaction
        End Sub

        Protected Overrides ReadOnly Property DbConnection() As DbConnection
            Get
                Return cConnection
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel() As IsolationLevel
            Get
                Return Inner.IsolationLevel
            End Get
        End Property

        Public Overrides Sub Commit()
            Inner.Commit()
        End Sub

        Public Overrides Sub Rollback()
            Inner.Rollback()
        End Sub
    End Class
End Namespace
