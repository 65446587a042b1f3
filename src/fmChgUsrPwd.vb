''' <summary>
''' Sets a new password for one login, which is passed to the constructor and shown in the window
''' title. On OK it checks that both password boxes match, then updates the Password column of the
''' Clients row with that login and reports success or the error in a message box.
''' </summary>
Public Class fmChgUsrPwd
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' This is Nothing when the parameterless constructor is used, and the update then matches the
    ''' empty login instead.
    ''' </summary>
    Dim strLogin As String
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Public Sub New(ByVal login As String)
        MyBase.New()
        InitializeComponent()
        strLogin = login
    End Sub

    Private Sub bnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnOk.Click
        If Not txPass.Text.Equals(txConfirm.Text) Then
            MsgBox("Password does not match.", MsgBoxStyle.OKOnly Or MsgBoxStyle.Critical)
            Return
        End If

        Dim conn As System.Data.OleDb.OleDbConnection
        Try
            Dim cmd As System.Data.OleDb.OleDbCommand

            conn = New System.Data.OleDb.OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Password=""""" & _
            ";User ID=Admin;Data Source=Clients.mdb;Mode=ReadWrite")
            conn.Open()
            cmd = New System.Data.OleDb.OleDbCommand( _
            "UPDATE [Clients] SET [Password] = ? WHERE [Login] = ?", conn)
            ' The placeholders are positional, so Password must be added before Login to match the
            ' SET value and then the WHERE value.
            cmd.Parameters.AddWithValue("Password", txPass.Text)
            cmd.Parameters.AddWithValue("Login", If(strLogin, String.Empty))
            cmd.ExecuteNonQuery()
            conn.Close()

            MsgBox("User password changed.", MsgBoxStyle.OKOnly Or MsgBoxStyle.Information)

            Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OKOnly Or MsgBoxStyle.Critical, ex.Source)
        Finally
            ' This runs on both paths, and conn stays Nothing if creating the connection threw,
            ' which is why it is checked first.
            If conn IsNot Nothing Then conn.Dispose()
        End Try
    End Sub

    Private Sub bnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnCancel.Click
        Close()
    End Sub

    Private Sub fmChgUsrPwd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Change Password for User " & strLogin
    End Sub
End Class
