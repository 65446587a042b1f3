''' <summary>
''' Main admin menu form. Its buttons open fmChgPwd and fmUsrMgmt modally, with this form as owner,
''' and dispose each one after it closes. The exit button closes all forms, so the ShowDialog call
''' in Main returns and the program ends.
''' </summary>
Public Class fmAdminMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub bnChgPwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnChgPwd.Click
        Dim chgPwd As New fmChgPwd
        chgPwd.ShowDialog(Me)
        chgPwd.Dispose()
    End Sub

    Private Sub bnUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnUser.Click
        Dim usrMgmt As New fmUsrMgmt
        usrMgmt.ShowDialog(Me)
        usrMgmt.Dispose()
    End Sub

    Private Sub bnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnExit.Click
        Application.Exit()
    End Sub

End Class
