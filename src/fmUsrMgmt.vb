' Manages the logins stored in the Clients table of a Jet database. It lists each row's Login
' value in a list box, deletes the selected login, and opens separate dialogs to add a user or
' edit the selected one. After an add or a delete, the list is reloaded from the database and the
' button state is refreshed. Each database operation opens and disposes its own connection.
Imports System.Data.OleDb

Public Class fmUsrMgmt

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private Sub bnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnClose.Click
        Me.Close()
    End Sub

    Private Sub fmUsrMgmt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call PopulateListBox()
            Call UpdateListBox()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Edit and Remove both act on lbUser.SelectedItem, so they are enabled only while an item is
    ''' selected; SelectedIndex -1 means nothing is selected.
    ''' </summary>
    Private Sub UpdateListBox()
        If lbUser.SelectedIndex = -1 Then
            bnEdit.Enabled = False
            bnRemove.Enabled = False
        Else
            bnEdit.Enabled = True
            bnRemove.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Errors are rethrown so that each caller reports them with its own message box.
    ''' </summary>
    Private Sub PopulateListBox()
        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim iCounter As Integer

        Try
            cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                "Password=""""" & _
                ";User ID=Admin;Data Source=Clients.mdb" & _
                ";Mode=ReadWrite")

            cn.Open()

            da = New OleDbDataAdapter("Select * From [Clients]", cn)
            ds = New DataSet("Clients")

            da.FillSchema(ds, SchemaType.Source, "Clients")
            da.Fill(ds, "Clients")

            ' Clearing first keeps repeated reloads from duplicating entries; it also drops the
            ' selection, so callers follow with UpdateListBox.
            lbUser.Items.Clear()

            ' With three rows, for example, indices 0 to 2 are added; an empty table runs no
            ' iterations and leaves the list empty.
            For iCounter = 0 To ds.Tables("Clients").Rows.Count - 1
                lbUser.Items.Add(ds.Tables("Clients").Rows(iCounter).Item("Login"))
            Next

            cn.Close()

        Catch ex As Exception
            Throw ex
        Finally
            If cn IsNot Nothing Then cn.Dispose()
        End Try
    End Sub

    Private Sub bnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnAdd.Click
        Dim fm As New fmAddUser
        fm.ShowDialog(Me)
        fm.Dispose()
        Try
            Call PopulateListBox()
            Call UpdateListBox()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
        End Try
    End Sub

    Private Sub bnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnRemove.Click
        If MsgBox("Do you want to delete user '" & lbUser.SelectedItem & "'?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then
            Exit Sub
        End If

        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim cb As OleDbCommandBuilder
        Dim drTable As DataRow

        Try
            cn = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                "Password=""""" & _
                ";User ID=Admin;Data Source=Clients.mdb" & _
                ";Mode=ReadWrite")

            cn.Open()

            ' OleDb binds the ? placeholder by position, so the name "@Login" given below is only
            ' a label.
            da = New OleDbDataAdapter("SELECT * FROM [Clients]" & " WHERE [Login] = ?", cn)
            da.SelectCommand.Parameters.AddWithValue("@Login", lbUser.SelectedItem)
            ds = New DataSet("Clients")

            da.FillSchema(ds, SchemaType.Source, "Clients")
            da.Fill(ds, "Clients")

            ' Takes the first matching row; if no row matches, Rows(0) throws and the Catch block
            ' shows the message.
            drTable = ds.Tables("Clients").Rows(0)
            drTable.Delete()

            ' The builder derives the DELETE command from the select query, and Update uses it to
            ' send the row marked as deleted above.
            cb = New OleDbCommandBuilder(da)

            da.Update(ds, "Clients")

            cn.Close()
            MsgBox("User '" & lbUser.SelectedItem & "' deleted.", MsgBoxStyle.Information)
            Call PopulateListBox()
            Call UpdateListBox()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ex.Source)
        Finally
            If cn IsNot Nothing Then cn.Dispose()
        End Try
    End Sub

    Private Sub bnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bnEdit.Click
        ' The selected login is passed to the dialog as a string; afterwards the list is not
        ' reloaded and only the button state is refreshed.
        Dim fm As New fmChgUsrPwd(CStr(lbUser.SelectedItem))
        fm.ShowDialog(Me)
        fm.Dispose()
        Call UpdateListBox()
    End Sub

    Private Sub lbUser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbUser.SelectedIndexChanged
        Call UpdateListBox()
    End Sub
End Class
