' Stand-in for System.Data.OleDb's OleDbConnection, which Mono does not implement: the
' Jet provider is a Windows DLL. It hands the work on to SQLite through Mono.Data.Sqlite;
' Clients.mdb is an SQLite file. Compiled in on builds other than Windows (stubs/).
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend ReadOnly Connection As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            ' Like Jet, opening a file that is not there fails.
            Connection = New SqliteConnection(connectionString & ";FailIfMissing=True")
        End Sub

        Public Sub Open()
            Connection.Open()
        End Sub

        Public Sub Close()
            Connection.Close()
        End Sub

        Public Sub Dispose()
            Connection.Dispose()
        End Sub
    End Class

End Namespace
