' Stand-in for System.Data.OleDb's OleDbCommand over Mono.Data.Sqlite (see OleDbConnection.vb).
' The ? parameters are bound by their position, as OLE DB binds them.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbCommand
        Friend ReadOnly Command As SqliteCommand

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            Command = New SqliteCommand(cmdText, connection.Connection)
        End Sub

        Friend Sub New(ByVal command As SqliteCommand)
            Me.Command = command
        End Sub

        Public ReadOnly Property Parameters() As SqliteParameterCollection
            Get
                Return Command.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Command.ExecuteNonQuery()
        End Function
    End Class

End Namespace
