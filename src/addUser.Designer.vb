Partial Public Class addUser
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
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
    Friend WithEvents bAddUserNew As System.Windows.Forms.Button
    Friend WithEvents tRootDir As System.Windows.Forms.TextBox
    Friend WithEvents tAddUserName As System.Windows.Forms.TextBox
    Friend WithEvents tAddUserPass As System.Windows.Forms.TextBox
    Friend WithEvents lAddUserPass As System.Windows.Forms.Label
    Friend WithEvents lAddUserRoot As System.Windows.Forms.Label
    Friend WithEvents ladduserName As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lAddUserPass = New System.Windows.Forms.Label
        Me.lAddUserRoot = New System.Windows.Forms.Label
        Me.ladduserName = New System.Windows.Forms.Label
        Me.tAddUserName = New System.Windows.Forms.TextBox
        Me.tAddUserPass = New System.Windows.Forms.TextBox
        Me.tRootDir = New System.Windows.Forms.TextBox
        Me.bAddUserNew = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lAddUserPass
        '
        Me.lAddUserPass.Location = New System.Drawing.Point(8, 32)
        Me.lAddUserPass.Name = "lAddUserPass"
        Me.lAddUserPass.Size = New System.Drawing.Size(80, 20)
        Me.lAddUserPass.TabIndex = 0
        Me.lAddUserPass.Text = "User Pass:"
        '
        'lAddUserRoot
        '
        Me.lAddUserRoot.Location = New System.Drawing.Point(8, 56)
        Me.lAddUserRoot.Name = "lAddUserRoot"
        Me.lAddUserRoot.Size = New System.Drawing.Size(80, 20)
        Me.lAddUserRoot.TabIndex = 1
        Me.lAddUserRoot.Text = "Root Dir:"
        '
        'ladduserName
        '
        Me.ladduserName.Location = New System.Drawing.Point(8, 8)
        Me.ladduserName.Name = "ladduserName"
        Me.ladduserName.Size = New System.Drawing.Size(80, 20)
        Me.ladduserName.TabIndex = 2
        Me.ladduserName.Text = "User Name:"
        '
        'tAddUserName
        '
        Me.tAddUserName.Location = New System.Drawing.Point(88, 8)
        Me.tAddUserName.Name = "tAddUserName"
        Me.tAddUserName.Size = New System.Drawing.Size(136, 20)
        Me.tAddUserName.TabIndex = 3
        Me.tAddUserName.Text = ""
        '
        'tAddUserPass
        '
        Me.tAddUserPass.Location = New System.Drawing.Point(88, 32)
        Me.tAddUserPass.Name = "tAddUserPass"
        Me.tAddUserPass.Size = New System.Drawing.Size(136, 20)
        Me.tAddUserPass.TabIndex = 4
        Me.tAddUserPass.Text = ""
        '
        'tRootDir
        '
        Me.tRootDir.Location = New System.Drawing.Point(88, 56)
        Me.tRootDir.Name = "tRootDir"
        Me.tRootDir.Size = New System.Drawing.Size(136, 20)
        Me.tRootDir.TabIndex = 5
        Me.tRootDir.Text = ""
        '
        'bAddUserNew
        '
        Me.bAddUserNew.Location = New System.Drawing.Point(80, 88)
        Me.bAddUserNew.Name = "bAddUserNew"
        Me.bAddUserNew.TabIndex = 6
        Me.bAddUserNew.Text = "Add User"
        '
        'addUser
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(232, 118)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.bAddUserNew, Me.tRootDir, Me.tAddUserPass, Me.tAddUserName, Me.ladduserName, Me.lAddUserRoot, Me.lAddUserPass})
        Me.Name = "addUser"
        Me.Text = "Add New FTP User"
        Me.ResumeLayout(False)

    End Sub
End Class
