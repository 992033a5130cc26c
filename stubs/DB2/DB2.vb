' Stand-in for IBM's DB2 client (IBM.Data.DB2), which is not served for Mono on Linux. It holds
' only the members that MoistRoom3 calls and hands the work on to a PostgreSQL server through
' Npgsql: the DB2 connection string's Server=host:port, Database, User ID and Password become
' Npgsql's, and the ? markers are filled in the order in which the parameters were added.
Imports Npgsql

Namespace IBM.Data.DB2
    Public Class DB2Connection
        Implements IDisposable
        Friend ReadOnly Connection As NpgsqlConnection

        Public Sub New(ByVal connectionString As String)
            Dim db2 As New System.Data.Common.DbConnectionStringBuilder()
            db2.ConnectionString = connectionString
            Dim server As String() = CStr(db2("Server")).Split(":"c)
            Dim pg As New NpgsqlConnectionStringBuilder()
            pg.Host = server(0)
            If server.Length > 1 AndAlso server(1) <> "" Then pg.Port = Integer.Parse(server(1))
            pg.Database = CStr(db2("Database"))
            pg.Username = CStr(db2("User ID"))
            pg.Password = CStr(db2("Password"))
            Connection = New NpgsqlConnection(pg.ConnectionString)
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Connection.Dispose()
        End Sub
    End Class

    Public Class DB2Parameter
        Friend ReadOnly Name As String
        Friend ReadOnly Value As Object

        Public Sub New(ByVal parameterName As String, ByVal parameterValue As Object)
            Name = parameterName
            Value = parameterValue
        End Sub
    End Class

    Public Class DB2ParameterCollection
        Friend ReadOnly Items As New List(Of DB2Parameter)

        Public Function Add(ByVal parameter As DB2Parameter) As DB2Parameter
            Items.Add(parameter)
            Return parameter
        End Function
    End Class

    Public Class DB2Command
        Private ReadOnly sql As String
        Private ReadOnly connection As DB2Connection
        Public ReadOnly Property Parameters As New DB2ParameterCollection

        Public Sub New(ByVal commandText As String, ByVal commandConnection As DB2Connection)
            sql = commandText
            connection = commandConnection
        End Sub

        ' Each ? outside a quoted literal becomes the positional parameter @p0, @p1, ...
        Public Function ExecuteNonQuery() As Integer
            Dim text As New Text.StringBuilder()
            Dim marker As Integer = 0
            Dim quoted As Boolean = False
            For Each c As Char In sql
                If c = "'"c Then quoted = Not quoted
                If c = "?"c AndAlso Not quoted Then
                    text.Append("@p" & marker)
                    marker += 1
                Else
                    text.Append(c)
                End If
            Next
            Using command As New NpgsqlCommand(text.ToString(), connection.Connection)
                For i As Integer = 0 To Parameters.Items.Count - 1
                    command.Parameters.AddWithValue("p" & i, Parameters.Items(i).Value)
                Next
                Return command.ExecuteNonQuery()
            End Using
        End Function
    End Class
End Namespace
