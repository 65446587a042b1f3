Partial Class fmUsrMgmt
    Inherits System.Windows.Forms.Form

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
    Friend WithEvents bnRemove As System.Windows.Forms.Button
    Friend WithEvents lbUser As System.Windows.Forms.ListBox
    Friend WithEvents lUser As System.Windows.Forms.Label
    Friend WithEvents bnEdit As System.Windows.Forms.Button
    Friend WithEvents bnClose As System.Windows.Forms.Button
    Friend WithEvents bnAdd As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lbUser = New System.Windows.Forms.ListBox()
        Me.lUser = New System.Windows.Forms.Label()
        Me.bnAdd = New System.Windows.Forms.Button()
        Me.bnRemove = New System.Windows.Forms.Button()
        Me.bnEdit = New System.Windows.Forms.Button()
        Me.bnClose = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbUser
        '
        Me.lbUser.Location = New System.Drawing.Point(32, 32)
        Me.lbUser.Name = "lbUser"
        Me.lbUser.Size = New System.Drawing.Size(136, 199)
        Me.lbUser.TabIndex = 0
        '
        'lUser
        '
        Me.lUser.Location = New System.Drawing.Point(32, 16)
        Me.lUser.Name = "lUser"
        Me.lUser.Size = New System.Drawing.Size(56, 16)
        Me.lUser.TabIndex = 1
        Me.lUser.Text = "User List:"
        '
        'bnAdd
        '
        Me.bnAdd.Location = New System.Drawing.Point(176, 32)
        Me.bnAdd.Name = "bnAdd"
        Me.bnAdd.Size = New System.Drawing.Size(120, 24)
        Me.bnAdd.TabIndex = 1
        Me.bnAdd.Text = "Add User"
        '
        'bnRemove
        '
        Me.bnRemove.Location = New System.Drawing.Point(176, 112)
        Me.bnRemove.Name = "bnRemove"
        Me.bnRemove.Size = New System.Drawing.Size(120, 24)
        Me.bnRemove.TabIndex = 3
        Me.bnRemove.Text = "Remove User"
        '
        'bnEdit
        '
        Me.bnEdit.Location = New System.Drawing.Point(176, 64)
        Me.bnEdit.Name = "bnEdit"
        Me.bnEdit.Size = New System.Drawing.Size(120, 24)
        Me.bnEdit.TabIndex = 2
        Me.bnEdit.Text = "Change Password"
        '
        'bnClose
        '
        Me.bnClose.Location = New System.Drawing.Point(176, 208)
        Me.bnClose.Name = "bnClose"
        Me.bnClose.Size = New System.Drawing.Size(120, 24)
        Me.bnClose.TabIndex = 4
        Me.bnClose.Text = "Close"
        '
        'fmUsrMgmt
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(330, 264)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lUser, Me.bnClose, Me.bnEdit, Me.bnRemove, Me.bnAdd, Me.lbUser})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fmUsrMgmt"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CUMiner User Management"
        Me.ResumeLayout(False)

    End Sub

End Class
