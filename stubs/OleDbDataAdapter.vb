' Stand-in for System.Data.OleDb's OleDbDataAdapter and OleDbCommandBuilder over
' Mono.Data.Sqlite (see OleDbConnection.vb).
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbDataAdapter
        Friend ReadOnly Adapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Adapter = New SqliteDataAdapter(selectCommandText, selectConnection.Connection)
        End Sub

        Public ReadOnly Property SelectCommand() As OleDbCommand
            Get
                Return New OleDbCommand(Adapter.SelectCommand)
            End Get
        End Property

        ''' <summary>
        ''' Read-only here, wrapping the same SqliteCommand anew on each get; OleDb's can be set and
        ''' returns its one stored command.
        ''' </summary>
        Public Function FillSchema(ByVal dataSet As DataSet, ByVal schemaType As SchemaType, ByVal srcTable As String) As DataTable()
            Return Adapter.FillSchema(dataSet, schemaType, srcTable)
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter.Fill(dataSet, srcTable)
        End Function

        Public Function Update(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            Return Adapter.Update(dataSet, srcTable)
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly mBuilder As SqliteCommandBuilder

        ' Gives the adapter's Update the INSERT, UPDATE and DELETE commands built from its select.
        Public Sub New(ByVal adapter As OleDbDataAdapter)
            mBuilder = New SqliteCommandBuilder(adapter.Adapter)
        End Sub
    End Class

End Namespace
