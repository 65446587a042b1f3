Imports System.IO
Imports CUMinerAdmin.Tests.Driver

' The program's forms share one UI thread and the working directory: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test builds its Driver first: the constructor moves the working directory to a fresh folder
''' and makes Clients.mdb there, so AddUsers and Execute, which open Clients.mdb by its relative
''' name, must run after it.
''' </summary>
Public Class JobTests
    ''' <summary>
    ''' group_concat joins each row as login=password with commas between rows, so two users give a
    ''' string like "alice=a1,bob=b2".
    ''' </summary>
    Private Const AllUsers As String = "SELECT group_concat([Login] || '=' || [Password]) FROM [Clients]"

    <Fact>
    Public Sub StartShowsMainWindowAndExitEndsProgram()
        Dim d As New Driver()
        ' The only step acts on the main window, and pressing Exit must end Sub Main by itself;
        ' otherwise Run's deadline check fails.
        d.Run(Sub(fm)
                  Assert.IsType(Of fmAdminMain)(fm)
                  Assert.Equal({"Change Admin Password", "User Management", "Exit"}, {"bnChgPwd", "bnUser", "bnExit"}.Select(Function(n) fm.Controls(n).Text))
                  Click(fm, "Exit")
              End Sub)
    End Sub

    <Fact>
    Public Sub StartWithoutDatabaseReportsAndEnds()
        ' Without the database the folder stays empty, so the program's open fails and its one
        ' message is answered with OK.
        Dim d As New Driver(withDatabase:=False)
        d.Run(d.Answer("OK"))
        Assert.Equal("Unable to open the database file", d.Messages.Single())
        ' Checks that the failed open did not leave an empty Clients.mdb behind.
        Assert.False(File.Exists("Clients.mdb"))
    End Sub

    <Fact>
    Public Sub ChangeAdminPasswordWritesIt()
        Dim d As New Driver()
        ' Steps are matched to forms in the order they appear: main window, password dialog, the
        ' confirming MsgBox, then the main window again for Exit.
        d.Run(Press("Change Admin Password"),
              Sub(fm)
                  Type(fm, "txOld", "admin", "txNew", "s3cret", "txConfirm", "s3cret")
                  Click(fm, "OK")
              End Sub,
              d.Answer("OK"), Press("Exit"))
        Assert.Equal({"Administrator password has been changed."}, d.Messages)
        ' Read after Run returns, so the value is what the program wrote to the file; "Admin"
        ' binds to the ? by position.
        Assert.Equal("s3cret", Execute("SELECT [Password] FROM [Admin] WHERE [Login] = ?", "Admin"))
    End Sub

    <Fact>
    Public Sub UserListShowsLoginsAndEnablesButtonsOnSelection()
        Dim d As New Driver()
        AddUsers()
        d.Run(Press("User Management"),
              Sub(fm)
                  Assert.Equal({"alice", "bob"}, Logins(fm))
                  ' Neither button is enabled before a selection; SelectedIndex 1 picks bob, the
                  ' second login listed.
                  Assert.False(fm.Controls("bnEdit").Enabled Or fm.Controls("bnRemove").Enabled)
                  CType(fm.Controls("lbUser"), ListBox).SelectedIndex = 1
                  Assert.True(fm.Controls("bnEdit").Enabled And fm.Controls("bnRemove").Enabled)
                  Click(fm, "Close")
              End Sub,
              Press("Exit"))
    End Sub

    <Fact>
    Public Sub AddUserInsertsAndListsIt()
        Dim d As New Driver()
        d.Run(Press("User Management"), Press("Add User"),
              Sub(fm)
                  Type(fm, "txLogin", "carol", "txPass", "c1", "txConfirm", "c1")
                  Click(fm, "OK")
              End Sub,
              d.Answer("OK"),
              Sub(fm)
                  ' After the MsgBox the next newest form is the user list, so the add dialog has
                  ' closed itself and the list has reloaded to show carol.
                  Assert.Equal({"carol"}, Logins(fm))
                  Click(fm, "Close")
              End Sub,
              Press("Exit"))
        Assert.Equal({"New user created."}, d.Messages)
        Assert.Equal("carol=c1", Execute(AllUsers))
    End Sub

    <Fact>
    Public Sub ChangeUserPasswordWritesThatLoginsRow()
        Dim d As New Driver()
        AddUsers()
        d.Run(Press("User Management"),
              SelectAndPress("bob", "Change Password"),
              Sub(fm)
                  ' The title shows the dialog took its login from the list's selection.
                  Assert.Equal("Change Password for User bob", fm.Text)
                  Type(fm, "txPass", "b2", "txConfirm", "b2")
                  Click(fm, "OK")
              End Sub,
              d.Answer("OK"), Press("Close"), Press("Exit"))
        Assert.Equal({"User password changed."}, d.Messages)
        Assert.Equal("alice=a1,bob=b2", Execute(AllUsers))
    End Sub

    <Fact>
    Public Sub RemoveUserDeletesOnYesOnly()
        Dim d As New Driver()
        AddUsers()
        ' The same step is used twice: once from the queue, then called directly on the user list
        ' after No, so the second Remove needs no new queue entry.
        Dim remove As Action(Of Form) = SelectAndPress("bob", "Remove User")
        Dim unchanged As New List(Of String)
        d.Run(Press("User Management"), remove, d.Answer("No"),
              Sub(fm)
                  unchanged.AddRange(Logins(fm))
                  remove(fm)
              End Sub,
              d.Answer("Yes"), d.Answer("OK"),
              Sub(fm)
                  Assert.Equal({"alice"}, Logins(fm))
                  Click(fm, "Close")
              End Sub,
              Press("Exit"))
        Assert.Equal({"alice", "bob"}, unchanged)
        ' Each Remove press asks, so the question is recorded twice; only the Yes answer leads to
        ' the delete and its notice.
        Assert.Equal({"Do you want to delete user 'bob'?", "Do you want to delete user 'bob'?", "User 'bob' deleted."}, d.Messages)
        Assert.Equal("alice=a1", Execute(AllUsers))
    End Sub

    <Fact>
    Public Sub MismatchedPasswordsWriteNothing()
        Dim d As New Driver()
        AddUsers()
        ' Each of the four tries fails one check: a wrong old admin password, then new and confirm
        ' differing, then the same mismatch in Add User and Change Password; each dialog stays
        ' open after its message, so Cancel closes it.
        d.Run(Press("Change Admin Password"),
              Sub(fm)
                  Type(fm, "txOld", "guess", "txNew", "one", "txConfirm", "one")
                  Click(fm, "OK")
              End Sub,
              d.Answer("OK"),
              Sub(fm)
                  Type(fm, "txOld", "admin", "txNew", "one", "txConfirm", "two")
                  Click(fm, "OK")
              End Sub,
              d.Answer("OK"), Press("Cancel"), Press("User Management"), Press("Add User"),
              Sub(fm)
                  Type(fm, "txLogin", "carol", "txPass", "one", "txConfirm", "two")
                  Click(fm, "OK")
              End Sub,
              d.Answer("OK"), Press("Cancel"),
              SelectAndPress("bob", "Change Password"),
              Sub(fm)
                  Type(fm, "txPass", "one", "txConfirm", "two")
                  Click(fm, "OK")
              End Sub,
              d.Answer("OK"), Press("Cancel"), Press("Close"), Press("Exit"))
        Assert.Equal({"Old password does not match.", "New password does not match.", "Password does not match.", "Password does not match."}, d.Messages)
        ' The admin password and bob's b1 are still the seeded values, so none of the rejected
        ' dialogs wrote anything.
        Assert.Equal("admin", Execute("SELECT [Password] FROM [Admin]"))
        Assert.Equal("alice=a1,bob=b1", Execute(AllUsers))
    End Sub

    Private Shared Sub AddUsers()
        ' One INSERT with two row tuples; the four values bind to the ? marks in order.
        Execute("INSERT INTO [Clients] ([Login], [Password]) VALUES (?, ?), (?, ?)", "alice", "a1", "bob", "b1")
    End Sub

End Class
