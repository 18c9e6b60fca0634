' Stand-in for the SQL Server client: keeps each database in SQLite through Microsoft.Data.Sqlite.
Imports System.Data.Common
Imports Microsoft.Data.Sqlite

Namespace System.Data.SqlClient

    ''' <summary>
    ''' Opens the file "(Initial Catalog).db" in the working directory; the Data Source host is not
    ''' contacted.
    ''' </summary>
    Public Class SqlConnection

        Private ReadOnly _connection As SqliteConnection

        Public Sub New(connectionString As String)
            Dim settings As New DbConnectionStringBuilder With {.ConnectionString = connectionString}
            ' A string without Initial Catalog fails here, whereas SqlConnection accepts one and
            ' opens the login's default database.
            _connection = New SqliteConnection("Data Source=" & CStr(settings("Initial Catalog")) & ".db")
        End Sub

        Public Sub Open()
            _connection.Open()
        End Sub

        Public Sub Close()
            _connection.Close()
        End Sub

        Public Function CreateCommand() As SqlCommand
            Return New SqlCommand(_connection.CreateCommand())
        End Function

    End Class

    Public Class SqlCommand

        Private ReadOnly _command As SqliteCommand

        Friend Sub New(command As SqliteCommand)
            _command = command
        End Sub

        Public Property CommandText As String
            Get
                Return _command.CommandText
            End Get
            Set(value As String)
                _command.CommandText = value
            End Set
        End Property

        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return _command.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            ' Failures raise SqliteException here, not the SqlException that SqlClient raises.
            Return _command.ExecuteNonQuery()
        End Function

    End Class

End Namespace
