Partial Class fmAdminMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents bnChgPwd As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents bnUser As System.Windows.Forms.Button
    Friend WithEvents bnExit As System.Windows.Forms.Button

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
        Me.bnChgPwd = New System.Windows.Forms.Button
        Me.bnUser = New System.Windows.Forms.Button
        Me.bnExit = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'bnChgPwd
        '
        Me.bnChgPwd.Location = New System.Drawing.Point(48, 64)
        Me.bnChgPwd.Name = "bnChgPwd"
        Me.bnChgPwd.Size = New System.Drawing.Size(160, 24)
        Me.bnChgPwd.TabIndex = 1
        Me.bnChgPwd.Text = "Change Admin Password"
        '
        'bnUser
        '
        Me.bnUser.Location = New System.Drawing.Point(48, 104)
        Me.bnUser.Name = "bnUser"
        Me.bnUser.Size = New System.Drawing.Size(160, 24)
        Me.bnUser.TabIndex = 3
        Me.bnUser.Text = "User Management"
        '
        'bnExit
        '
        Me.bnExit.Location = New System.Drawing.Point(192, 160)
        Me.bnExit.Name = "bnExit"
        Me.bnExit.Size = New System.Drawing.Size(72, 24)
        Me.bnExit.TabIndex = 4
        Me.bnExit.Text = "Exit"
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(-8, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(304, 3)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(24, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(200, 32)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Please select the task to perform by clicking on the buttons."
        '
        'fmAdminMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(274, 200)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label1, Me.GroupBox1, Me.bnExit, Me.bnUser, Me.bnChgPwd})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "fmAdminMain"
        Me.Text = "CUMiner Administrative Tools"
        Me.ResumeLayout(False)

    End Sub

End Class
