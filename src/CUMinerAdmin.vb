Imports System.Data.OleDb

Module CUMinerAdmin
    ' Test DB connectivity
    <STAThread()> _
    Public Sub Main()
        Try
            ' Opening and closing a throwaway connection checks that the database is reachable;
            ' any failure skips the main form and shows the error instead.
            Dim adoConn As New OleDbConnection(AdminTool.strConn)
            adoConn.Open()
            adoConn.Close()

            Dim AdminForm As New fmAdminMain
            AdminForm.ShowDialog()
        Catch excp As Exception
            MsgBox(excp.Message, MsgBoxStyle.Critical, excp.Source)
        End Try
    End Sub
End Module
