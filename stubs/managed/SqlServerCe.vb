' Stand-in for System.Data.SqlServerCe (SQL Server Compact), which is not served for this platform.
' Only the members the program calls; the work is handed on to Mono.Data.Sqlite, so an .sdf here is
' an SQLite file. Backslashes in the data source are turned into this system's separator.
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Implements IDisposable

        Friend Inner As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            Inner = New SqliteConnection(SqlCeEngine.ToSqlite(connectionString))
        End Sub

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class SqlCeCommand
        Implements IDisposable

        Private m_Inner As New SqliteCommand()
        Private m_Connection As SqlCeConnection
        Private m_Parameters As New SqlCeParameterCollection(m_Inner)

        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Property CommandText() As String
            Get
                Return m_Inner.CommandText
            End Get
            Set(ByVal value As String)
                m_Inner.CommandText = value
            End Set
        End Property

        Public Property Connection() As SqlCeConnection
            Get
                Return m_Connection
            End Get
            Set(ByVal value As SqlCeConnection)
                m_Connection = value
                ' A Nothing connection throws here, so the constructor throws too, while SQL
                ' Server Compact's command takes a null connection and only fails when it runs.
                m_Inner.Connection = value.Inner
            End Set
        End Property

        Public ReadOnly Property Parameters() As SqlCeParameterCollection
            Get
                Return m_Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return m_Inner.ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return m_Inner.ExecuteScalar()
        End Function

        Public Function ExecuteReader() As SqlCeDataReader
            Return New SqlCeDataReader(m_Inner.ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Inner.Dispose()
        End Sub
    End Class

    Public Class SqlCeParameterCollection
        Private m_Command As SqliteCommand

        Friend Sub New(ByVal command As SqliteCommand)
            m_Command = command
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            m_Command.Parameters.AddWithValue(parameterName, If(value, DBNull.Value))
        End Sub
    End Class

    ''' <summary>
    ''' Unlike the library's reader, this one is not IDisposable, so it cannot stand in a Using
    ''' block.
    ''' </summary>
    Public Class SqlCeDataReader
        Private m_Inner As SqliteDataReader

        Friend Sub New(ByVal inner As SqliteDataReader)
            m_Inner = inner
        End Sub

        Public Function Read() As Boolean
            Return m_Inner.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return m_Inner.GetValue(ordinal)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return m_Inner.GetValue(m_Inner.GetOrdinal(name))
            End Get
        End Property

        Public ReadOnly Property FieldCount() As Integer
            Get
                Return m_Inner.FieldCount
            End Get
        End Property

        Public Function GetName(ByVal ordinal As Integer) As String
            Return m_Inner.GetName(ordinal)
        End Function

        Public Sub Close()
            m_Inner.Close()
        End Sub
    End Class

    Public Class SqlCeEngine
        Private m_File As String

        Public Sub New(ByVal connectionString As String)
            m_File = New SqliteConnectionStringBuilder(ToSqlite(connectionString)).DataSource
        End Sub

        ''' <summary>Makes the empty database file; it fails when the file is already there.</summary>
        Public Sub CreateDatabase()
            ' The stub throws InvalidOperationException, where SQL Server Compact throws a
            ' SqlCeException for a file that is already there.
            If IO.File.Exists(m_File) Then Throw New InvalidOperationException("Database already exists: " & m_File)
            SqliteConnection.CreateFile(m_File)
        End Sub

        Friend Shared Function ToSqlite(ByVal connectionString As String) As String
            Dim builder As New SqliteConnectionStringBuilder(connectionString)
            builder.DataSource = builder.DataSource.Replace("\"c, IO.Path.DirectorySeparatorChar)
            Return builder.ConnectionString
        End Function
    End Class

End Namespace
