' Stand-in for Oracle's managed database client (Oracle.ManagedDataAccess.Client), which is not
' served for the .NET Framework here and has no server to talk to. It keeps only the members that
' the program calls and hands each call on to PostgreSQL through Npgsql: the connection string
' "DATA SOURCE=host:port/service;USER ID=user;PASSWORD=pw" names the PostgreSQL host, port,
' database (the service name), user and password, and a stored procedure command becomes a CALL
' of that procedure with the parameters in the order they were added.
Imports System.Collections.Generic
Imports System.Data
Imports Npgsql

Namespace Oracle.ManagedDataAccess.Client

    Public Class OracleConnection
        Implements IDisposable

        Public Property ConnectionString As String
        Friend Connection As NpgsqlConnection

        Public Sub Open()
            Dim builder As New NpgsqlConnectionStringBuilder()
            For Each part As String In ConnectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length < 2 Then Continue For
                Select Case pair(0).Trim().ToUpperInvariant()
                    Case "DATA SOURCE"
                        ' host:port/service
                        Dim service() As String = pair(1).Split(New Char() {"/"c}, 2)
                        Dim hostPort() As String = service(0).Split(":"c)
                        builder.Host = hostPort(0)
                        If hostPort.Length > 1 AndAlso hostPort(1) <> "" Then builder.Port = Integer.Parse(hostPort(1))
                        If service.Length > 1 Then builder.Database = service(1)
                    Case "USER ID"
                        builder.Username = pair(1)
                    Case "PASSWORD"
                        builder.Password = pair(1)
                End Select
            Next
            Connection = New NpgsqlConnection(builder.ConnectionString)
            Connection.Open()
        End Sub

        Public Sub Close()
            If Connection IsNot Nothing Then Connection.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            If Connection IsNot Nothing Then Connection.Dispose()
        End Sub

        Public Function CreateCommand() As OracleCommand
            Return New OracleCommand(Me)
        End Function
    End Class

    Public Class OracleCommand
        Private ReadOnly owner As OracleConnection
        Public Property CommandText As String
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New List(Of OracleParameter)

        Friend Sub New(connection As OracleConnection)
            owner = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using command As New NpgsqlCommand(CommandText, owner.Connection)
                command.CommandType = CommandType
                For Each parameter As OracleParameter In Parameters
                    command.Parameters.Add(New NpgsqlParameter() With {.Value = If(parameter.Value, DBNull.Value)})
                Next
                Return command.ExecuteNonQuery()
            End Using
        End Function
    End Class

    Public Class OracleParameter
        Public Property Value As Object
    End Class

End Namespace
