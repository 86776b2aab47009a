' Stand-in for SQL Server Compact's ADO.NET provider (System.Data.SqlServerCe), which needs Windows
' DLLs. It holds only the members the table adapter calls and hands them on to SQLite through
' Mono.Data.Sqlite: the .sdf file it opens is a SQLite database.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace System.Data.SqlServerCe

    Public Class SqlCeConnection
        Implements IDisposable

        Friend ReadOnly Connection As SqliteConnection

        ' |DataDirectory| is the AppDomain's "DataDirectory", else the program's folder; the
        ' backslash of a Windows path becomes this system's separator.
        Public Sub New(ByVal connectionString As String)
            Dim dataDirectory As Object = If(AppDomain.CurrentDomain.GetData("DataDirectory"), AppDomain.CurrentDomain.BaseDirectory)
            connectionString = connectionString.Replace("|DataDirectory|", dataDirectory.ToString() & "\")
            Connection = New SqliteConnection(connectionString.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Connection.Dispose()
        End Sub
    End Class

    Public Class SqlCeCommand
        Private ReadOnly Command As SqliteCommand

        ' SQLite names SQL Server Compact's @@IDENTITY last_insert_rowid().
        Public Sub New(ByVal commandText As String, ByVal connection As SqlCeConnection)
            Command = New SqliteCommand(commandText.Replace("@@IDENTITY", "last_insert_rowid()"), connection.Connection)
            Parameters = New SqlCeParameterCollection(Command.Parameters)
        End Sub

        Public ReadOnly Property Parameters As SqlCeParameterCollection

        Public Function ExecuteReader() As DbDataReader
            Return Command.ExecuteReader()
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Command.ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return Command.ExecuteScalar()
        End Function
    End Class

    Public Class SqlCeParameterCollection
        Private ReadOnly Parameters As SqliteParameterCollection

        Friend Sub New(ByVal parameters As SqliteParameterCollection)
            Me.Parameters = parameters
        End Sub

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Parameters.AddWithValue(parameterName, value)
        End Sub
    End Class
End Namespace
