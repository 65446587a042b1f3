Partial Class fmChgPwd
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txConfirm As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txNew As System.Windows.Forms.TextBox
    Friend WithEvents txOld As System.Windows.Forms.TextBox
    Friend WithEvents bnOk As System.Windows.Forms.Button
    Friend WithEvents bnCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'Form overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.bnOk = New System.Windows.Forms.Button
        Me.bnCancel = New System.Windows.Forms.Button
        Me.txOld = New System.Windows.Forms.TextBox
        Me.txNew = New System.Windows.Forms.TextBox
        Me.txConfirm = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Old Password:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(24, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "New Password:"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(24, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 16)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Confirm Password:"
        '
        'bnOk
        '
        Me.bnOk.Location = New System.Drawing.Point(96, 144)
        Me.bnOk.Name = "bnOk"
        Me.bnOk.Size = New System.Drawing.Size(72, 24)
        Me.bnOk.TabIndex = 4
        Me.bnOk.Text = "OK"
        '
        'bnCancel
        '
        Me.bnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bnCancel.Location = New System.Drawing.Point(176, 144)
        Me.bnCancel.Name = "bnCancel"
        Me.bnCancel.Size = New System.Drawing.Size(72, 24)
        Me.bnCancel.TabIndex = 5
        Me.bnCancel.Text = "Cancel"
        '
        'txOld
        '
        Me.txOld.Location = New System.Drawing.Point(128, 30)
        Me.txOld.Name = "txOld"
        Me.txOld.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txOld.Size = New System.Drawing.Size(104, 20)
        Me.txOld.TabIndex = 1
        Me.txOld.Text = ""
        '
        'txNew
        '
        Me.txNew.Location = New System.Drawing.Point(128, 58)
        Me.txNew.Name = "txNew"
        Me.txNew.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txNew.Size = New System.Drawing.Size(104, 20)
        Me.txNew.TabIndex = 2
        Me.txNew.Text = ""
        '
        'txConfirm
        '
        Me.txConfirm.Location = New System.Drawing.Point(128, 86)
        Me.txConfirm.Name = "txConfirm"
        Me.txConfirm.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txConfirm.Size = New System.Drawing.Size(104, 20)
        Me.txConfirm.TabIndex = 3
        Me.txConfirm.Text = ""
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(0, 128)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(264, 3)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'fmChgPwd
        '
        Me.AcceptButton = Me.bnOk
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.bnCancel
        Me.ClientSize = New System.Drawing.Size(264, 182)
        Me.ControlBox = False
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.txConfirm, Me.txNew, Me.txOld, Me.bnCancel, Me.bnOk, Me.Label3, Me.Label2, Me.Label1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fmChgPwd"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Administrator Password"
        Me.ResumeLayout(False)

    End Sub

End Class
