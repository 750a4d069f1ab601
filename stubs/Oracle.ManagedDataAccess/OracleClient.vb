' Stand-in for Oracle's driver (Oracle.ManagedDataAccess.Client), which cannot be had on these
' machines: only the members OracleExport calls, handing the work on to Npgsql against a local
' PostgreSQL that stands in for the Oracle schema (see oracle-dictionary.sql beside this folder).
Imports System.Text.RegularExpressions
Imports Npgsql

Namespace Oracle.ManagedDataAccess.Client

    Public Class OracleConnection
        Implements IDisposable

        Friend ReadOnly Inner As NpgsqlConnection

        ''' <summary>
        ''' Takes "User Id=u;Password=p;Data Source=(DESCRIPTION=(ADDRESS=(PROTOCOL=tcp)(HOST=h)(PORT=n))
        ''' (CONNECT_DATA=(SERVICE_NAME=s)))" (a value may be quoted, as a connection string allows)
        ''' and connects to database s on h:n as u.
        ''' </summary>
        Public Sub New(connectionString As String)
            Dim given As New Data.Common.DbConnectionStringBuilder With {.ConnectionString = connectionString}
            Dim builder As New NpgsqlConnectionStringBuilder With {
                .Host = Part(connectionString, "\(HOST=([^)]*)\)"),
                .Port = Integer.Parse(Part(connectionString, "\(PORT=([^)]*)\)")),
                .Database = Part(connectionString, "\(SERVICE_NAME=([^)]*)\)"),
                .Username = CStr(given("User Id")),
                .Password = CStr(given("Password")),
                .Pooling = False}
            Inner = New NpgsqlConnection(builder.ConnectionString)
        End Sub

        Private Shared Function Part(connectionString As String, pattern As String) As String
            Return Regex.Match(connectionString, pattern, RegexOptions.IgnoreCase).Groups(1).Value.Trim()
        End Function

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

    Public Class OracleCommand
        Implements IDisposable

        Private ReadOnly _inner As NpgsqlCommand

        ''' <summary>
        ''' Bind variables are written :name, as Oracle takes them; Npgsql reads the same form. Like
        ''' Oracle's (CommandTimeout 0), a command runs with no time limit.
        ''' </summary>
        Public Sub New(commandText As String, connection As OracleConnection)
            _inner = New NpgsqlCommand(commandText, connection.Inner) With {.CommandTimeout = 0}
            Parameters = New OracleParameterCollection(_inner.Parameters)
        End Sub

        ''' <summary>Parameters are always matched by name here.</summary>
        Public Property BindByName As Boolean

        Public ReadOnly Property Parameters As OracleParameterCollection

        Public Function ExecuteReader() As OracleDataReader
            Return New OracleDataReader(_inner.ExecuteReader())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _inner.Dispose()
        End Sub
    End Class

    Public Class OracleParameterCollection
        Private ReadOnly _inner As NpgsqlParameterCollection

        Friend Sub New(inner As NpgsqlParameterCollection)
            _inner = inner
        End Sub

        Public Sub Add(name As String, value As Object)
            _inner.AddWithValue(name.TrimStart(":"c), value)
        End Sub
    End Class

    Public Class OracleDataReader
        Implements IDisposable

        Private ReadOnly _inner As NpgsqlDataReader

        Friend Sub New(inner As NpgsqlDataReader)
            _inner = inner
        End Sub

        Public Function Read() As Boolean
            Return _inner.Read()
        End Function

        Public Function GetString(ordinal As Integer) As String
            Return _inner.GetString(ordinal)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _inner.Dispose()
        End Sub
    End Class

End Namespace
