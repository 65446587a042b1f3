Partial Class fmChgUsrPwd
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents txConfirm As System.Windows.Forms.TextBox
    Friend WithEvents bnCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bnOk As System.Windows.Forms.Button
    Friend WithEvents txPass As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.bnOk = New System.Windows.Forms.Button
        Me.bnCancel = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txPass = New System.Windows.Forms.TextBox
        Me.txConfirm = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SuspendLayout()
        '
        'bnOk
        '
        Me.bnOk.Location = New System.Drawing.Point(104, 128)
        Me.bnOk.Name = "bnOk"
        Me.bnOk.Size = New System.Drawing.Size(72, 24)
        Me.bnOk.TabIndex = 2
        Me.bnOk.Text = "OK"
        '
        'bnCancel
        '
        Me.bnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bnCancel.Location = New System.Drawing.Point(184, 128)
        Me.bnCancel.Name = "bnCancel"
        Me.bnCancel.Size = New System.Drawing.Size(72, 24)
        Me.bnCancel.TabIndex = 3
        Me.bnCancel.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(32, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "New Password:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(32, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Confirm Password:"
        '
        'txPass
        '
        Me.txPass.Location = New System.Drawing.Point(136, 32)
        Me.txPass.Name = "txPass"
        Me.txPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txPass.Size = New System.Drawing.Size(88, 20)
        Me.txPass.TabIndex = 0
        Me.txPass.Text = ""
        '
        'txConfirm
        '
        Me.txConfirm.Location = New System.Drawing.Point(136, 70)
        Me.txConfirm.Name = "txConfirm"
        Me.txConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txConfirm.Size = New System.Drawing.Size(88, 20)
        Me.txConfirm.TabIndex = 1
        Me.txConfirm.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(0, 112)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(272, 3)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'fmChgUsrPwd
        '
        Me.AcceptButton = Me.bnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.bnCancel
        Me.ClientSize = New System.Drawing.Size(266, 168)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.txConfirm, Me.txPass, Me.Label2, Me.Label1, Me.bnCancel, Me.bnOk})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "fmChgUsrPwd"
        Me.Text = "Change User Password"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
