' Stand-in for System.Data.OracleClient (no Oracle server can be had here). Each class keeps the
' members the program calls and hands them on to Npgsql, so the SQL runs on the PostgreSQL that
' stubs/db.sh starts. The connection string keeps Oracle's form (Data Source=host:port/database).
Imports Npgsql

Namespace System.Data.OracleClient

    Public Class OracleConnection
        Implements IDisposable

        Friend Inner As New NpgsqlConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        ''' <summary>Oracle's EZConnect form, mapped onto Npgsql's keys.</summary>
        Public Property ConnectionString As String
            Get
                Return mstrConnectionString
            End Get
            Set(ByVal value As String)
                mstrConnectionString = value
                Dim builder As New Common.DbConnectionStringBuilder
                builder.ConnectionString = value
                Dim npg As New NpgsqlConnectionStringBuilder
                For Each key As String In builder.Keys
                    Dim strValue As String = CStr(builder(key))
                    ' Only these three keys are carried over; the real OracleConnection also
                    ' honours keys such as Pooling or Connection Timeout, which are dropped here.
                    Select Case key.ToLowerInvariant()
                        Case "data source"
                            Dim parts() As String = strValue.Split("/"c)
                            Dim host() As String = parts(0).Split(":"c)
                            npg.Host = host(0)
                            If host.Length > 1 Then npg.Port = CInt(host(1))
                            If parts.Length > 1 Then npg.Database = parts(1)
                        Case "user id"
                            npg.Username = strValue
                        Case "password"
                            npg.Password = strValue
                    End Select
                Next
                Inner.ConnectionString = npg.ConnectionString
            End Set
        End Property
        Private mstrConnectionString As String = ""

        Public ReadOnly Property State As ConnectionState
            Get
                Return Inner.State
            End Get
        End Property

        Public Sub Open()
            Inner.Open()
        End Sub

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Function BeginTransaction() As OracleTransaction
            Return New OracleTransaction(Inner.BeginTransaction())
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

    Public Class OracleTransaction
        Friend Inner As NpgsqlTransaction
        Friend Completed As Boolean

        Friend Sub New(ByVal transaction As NpgsqlTransaction)
            Inner = transaction
        End Sub

        Public Sub Commit()
            Completed = True
            Inner.Commit()
        End Sub

        Public Sub Rollback()
            Completed = True
            Inner.Rollback()
        End Sub
    End Class

    Public Class OracleParameterCollection
        Friend Inner As New List(Of NpgsqlParameter)

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As NpgsqlParameter
            ' The leading colon of an Oracle-style name is removed and Nothing is sent as DBNull;
            ' the real collection returns an OracleParameter, not an Npgsql one.
            Dim param As New NpgsqlParameter(parameterName.TrimStart(":"c), If(value, DBNull.Value))
            Inner.Add(param)
            Return param
        End Function

        Public Sub Clear()
            Inner.Clear()
        End Sub
    End Class

    Public Class OracleCommand
        Implements IDisposable

        Public Property CommandText As String = ""
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OracleConnection
        Public Property Transaction As OracleTransaction
        Public ReadOnly Property Parameters As New OracleParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OracleConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Private Function Prepare() As NpgsqlCommand
            Dim cmd As New NpgsqlCommand(CommandText, Connection.Inner)
            ' A committed or rolled-back transaction no longer binds the command.
            If Transaction IsNot Nothing AndAlso Not Transaction.Completed Then cmd.Transaction = Transaction.Inner
            For Each param As NpgsqlParameter In Parameters.Inner
                cmd.Parameters.Add(param.Clone())
            Next
            Return cmd
        End Function

        Public Function ExecuteReader() As OracleDataReader
            Return New OracleDataReader(Prepare().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As NpgsqlCommand = Prepare()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As NpgsqlCommand = Prepare()
                Return cmd.ExecuteScalar()
            End Using
        End Function

        ''' <summary>
        ''' Empty body, so disposing the command releases nothing here; the real OracleCommand is a
        ''' DbCommand whose Dispose frees its resources.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OracleDataReader
        Implements IDisposable

        Private ReadOnly Inner As NpgsqlDataReader

        Friend Sub New(ByVal reader As NpgsqlDataReader)
            Inner = reader
        End Sub

        Public Function Read() As Boolean
            Return Inner.Read()
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Inner.HasRows
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Inner(name)
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return Inner(ordinal)
            End Get
        End Property

        Public Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return Inner.IsDBNull(ordinal)
        End Function

        Public Sub Close()
            Inner.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Inner.Dispose()
        End Sub
    End Class

End Namespace
