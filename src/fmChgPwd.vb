Imports System.Data.OleDb

''' <summary>
''' Dialog that checks the typed old password against the stored one, then saves a new password once
''' it has been typed twice identically.
''' </summary>
Public Class fmChgPwd
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Filled from the first Admin row on load; if loading fails it stays Nothing, and
    ''' String.Equals then returns False for any typed old password.
    ''' </summary>
    Private OldPass As String

    Private Sub bnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnCancel.Click
        Me.Close()
    End Sub

    Private Sub fmChgPwd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Connect to Clients.mdb and obtain Administrator's current password
        Dim adoConn As New OleDb.OleDbConnection(AdminTool.strConn)
        Try
            adoConn.Open()

            Dim adoAdapter As New OleDb.OleDbDataAdapter("Select * From [Admin]", adoConn)

            Dim adoDs As New DataSet("Admin")
            ' FillSchema before Fill copies the source column definitions and keys into the Admin
            ' table before any rows are loaded.
            adoAdapter.FillSchema(adoDs, SchemaType.Source, "Admin")
            adoAdapter.Fill(adoDs, "Admin")

            ' Only the first row is read; an empty Admin table throws here, the catch reports it,
            ' and OldPass stays unset.
            OldPass = CStr(adoDs.Tables("Admin").Rows(0).Item("Password"))

            adoConn.Close()
        Catch excp As Exception
            MsgBox(excp.Message, MsgBoxStyle.Critical, excp.Source)
        Finally
            adoConn.Dispose()
        End Try
    End Sub

    Private Sub bnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnOk.Click
        ' Check whether old password is correct
        If (Not txOld.Text.Equals(OldPass)) Then
            MsgBox("Old password does not match.", MsgBoxStyle.Critical)
        Else
            ' String.Equals compares ordinally, so the two new-password entries must match
            ' exactly, including case.
            If (Not txNew.Text.Equals(txConfirm.Text)) Then
                MsgBox("New password does not match.", MsgBoxStyle.Critical)
            Else
                Dim adoConn As New OleDb.OleDbConnection(AdminTool.strConn)
                Try
                    adoConn.Open()

                    ' The value binds to the positional ? marker; OLE DB matches parameters by
                    ' order, so the @Password name plays no part.
                    Dim adoCmd As New OleDb.OleDbCommand("UPDATE [Admin] SET [Password] = ?" & _
                    " WHERE [Login] = 'Admin'", adoConn)
                    adoCmd.Parameters.AddWithValue("@Password", txNew.Text)
                    adoCmd.ExecuteNonQuery()
                    adoConn.Close()

                    MsgBox("Administrator password has been changed.", MsgBoxStyle.OKOnly + MsgBoxStyle.Information)

                    ' The dialog closes only after a successful update; on failure the catch shows
                    ' the error and the dialog stays open for another try.
                    Me.Close()
                Catch excp As Exception
                    MsgBox(excp.Message, MsgBoxStyle.Critical, excp.Source)
                Finally
                    adoConn.Dispose()
                End Try
            End If
        End If
    End Sub
End Class
