Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite

' Runs the program from its Sub Main in a folder of the test's own, with a fresh Clients.mdb
' made from the shipped schema, and acts on each form it opens as a user would: a Windows
' Forms timer hands the newest visible form (under Mono a MsgBox is a form too) to the next
' step while the program waits in ShowDialog.
Friend Class Driver
    Private WithEvents mTimer As New Timer With {.Interval = 50}
    Private ReadOnly mSteps As New Queue(Of Action(Of Form))
    Private mLast As Form
    Private mDeadline As Date
    Private mError As Exception

    Public ReadOnly Messages As New List(Of String)

    Public Sub New(Optional ByVal withDatabase As Boolean = True)
        Environment.CurrentDirectory = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
        If withDatabase Then
            Execute(File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Clients.sql")))
        End If
    End Sub

    Public Sub Run(ByVal ParamArray steps() As Action(Of Form))
        For Each s As Action(Of Form) In steps
            mSteps.Enqueue(s)
        Next
        mDeadline = Now.AddSeconds(10)
        mTimer.Start()
        GetType(fmAdminMain).Assembly.EntryPoint.Invoke(Nothing, Nothing)
        mTimer.Stop()
        If mError IsNot Nothing Then Throw mError
        Assert.Empty(mSteps)
        Assert.True(Now < mDeadline, "The program did not end by its own steps.")
    End Sub

    Private Sub mTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles mTimer.Tick
        Dim fm As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible)
        If fm Is Nothing Then Return
        ' A step that fails, or never comes, closes the forms: the test fails instead of hanging.
        If Now > mDeadline Then
            fm.Close()
        ElseIf mSteps.Count > 0 AndAlso fm IsNot mLast Then
            mLast = fm
            Dim s As Action(Of Form) = mSteps.Dequeue()
            fm.BeginInvoke(New MethodInvoker(Sub()
                                                 Try
                                                     s(fm)
                                                 Catch ex As Exception
                                                     mError = ex
                                                     mDeadline = Date.MinValue
                                                 End Try
                                             End Sub))
        End If
    End Sub

    ' The text of a MsgBox; answers it with the button named.
    Public Function Answer(ByVal button As String) As Action(Of Form)
        Return Sub(fm)
                   Assert.Equal("MessageBoxForm", fm.GetType().Name)
                   Messages.Add(CStr(fm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(fm)))
                   Click(fm, button)
               End Sub
    End Function

    Public Shared Function Press(ByVal text As String) As Action(Of Form)
        Return Sub(fm) Click(fm, text)
    End Function

    ' Selects the login in the user list, then presses the button.
    Public Shared Function SelectAndPress(ByVal login As String, ByVal text As String) As Action(Of Form)
        Return Sub(fm)
                   CType(fm.Controls("lbUser"), ListBox).SelectedItem = login
                   Click(fm, text)
               End Sub
    End Function

    Public Shared Sub Click(ByVal fm As Form, ByVal text As String)
        CType(fm.Controls.Cast(Of Control)().First(Function(c) TypeOf c Is Button AndAlso c.Text = text), Button).PerformClick()
    End Sub

    Public Shared Sub Type(ByVal fm As Form, ByVal ParamArray fields() As String)
        For i As Integer = 0 To fields.Length - 1 Step 2
            fm.Controls(fields(i)).Text = fields(i + 1)
        Next
    End Sub

    Public Shared Function Logins(ByVal fm As Form) As String()
        Return CType(fm.Controls("lbUser"), ListBox).Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToArray()
    End Function

    Public Shared Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using cn As New SqliteConnection("Data Source=Clients.mdb")
            cn.Open()
            Using cmd As New SqliteCommand(sql, cn)
                For Each v As Object In values
                    cmd.Parameters.Add(New SqliteParameter With {.Value = v})
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function
End Class
