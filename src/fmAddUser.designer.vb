Partial Class fmAddUser
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents bnOk As System.Windows.Forms.Button
    Friend WithEvents bnCancel As System.Windows.Forms.Button
    Friend WithEvents txLogin As System.Windows.Forms.TextBox
    Friend WithEvents txConfirm As System.Windows.Forms.TextBox
    Friend WithEvents txPass As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.bnOk = New System.Windows.Forms.Button
        Me.bnCancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txLogin = New System.Windows.Forms.TextBox
        Me.txPass = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txConfirm = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'bnOk
        '
        Me.bnOk.Location = New System.Drawing.Point(104, 160)
        Me.bnOk.Name = "bnOk"
        Me.bnOk.Size = New System.Drawing.Size(72, 24)
        Me.bnOk.TabIndex = 4
        Me.bnOk.Text = "OK"
        '
        'bnCancel
        '
        Me.bnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bnCancel.Location = New System.Drawing.Point(184, 160)
        Me.bnCancel.Name = "bnCancel"
        Me.bnCancel.Size = New System.Drawing.Size(72, 24)
        Me.bnCancel.TabIndex = 5
        Me.bnCancel.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Login:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 80)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Password:"
        '
        'txLogin
        '
        Me.txLogin.Location = New System.Drawing.Point(136, 48)
        Me.txLogin.Name = "txLogin"
        Me.txLogin.Size = New System.Drawing.Size(96, 20)
        Me.txLogin.TabIndex = 1
        Me.txLogin.Text = ""
        '
        'txPass
        '
        Me.txPass.Location = New System.Drawing.Point(136, 78)
        Me.txPass.Name = "txPass"
        Me.txPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txPass.Size = New System.Drawing.Size(96, 20)
        Me.txPass.TabIndex = 2
        Me.txPass.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(32, 112)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Confirm Password:"
        '
        'txConfirm
        '
        Me.txConfirm.Location = New System.Drawing.Point(136, 110)
        Me.txConfirm.Name = "txConfirm"
        Me.txConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txConfirm.Size = New System.Drawing.Size(96, 20)
        Me.txConfirm.TabIndex = 3
        Me.txConfirm.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(0, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(280, 3)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(192, 16)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Please enter user information."
        '
        'fmAddUser
        '
        Me.AcceptButton = Me.bnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.bnCancel
        Me.ClientSize = New System.Drawing.Size(274, 200)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label4, Me.GroupBox1, Me.txConfirm, Me.Label3, Me.txPass, Me.txLogin, Me.Label2, Me.Label1, Me.bnCancel, Me.bnOk})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "fmAddUser"
        Me.Text = "Add New User"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
