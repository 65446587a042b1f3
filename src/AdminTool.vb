''' <summary>
''' Shared OLE DB connection string that opens the Jet client database read-write.
''' </summary>
Public Class AdminTool

    Public Const strConn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Password="""";" & _
        "User ID=Admin;Data Source=Clients.mdb;Mode=ReadWrite"

End Class
