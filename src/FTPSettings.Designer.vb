Partial Public Class FTPSettings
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

    Friend WithEvents FTPPort As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ckDebug As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents FTPPathToMxm As System.Windows.Forms.TextBox
    Friend WithEvents FTPIP As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents FTPSaveSettings As System.Windows.Forms.Button
    Friend WithEvents FTPUsername As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.FTPPort = New System.Windows.Forms.TextBox
        Me.FTPIP = New System.Windows.Forms.TextBox
        Me.FTPPathToMxm = New System.Windows.Forms.TextBox
        Me.FTPPassword = New System.Windows.Forms.TextBox
        Me.FTPUsername = New System.Windows.Forms.TextBox
        Me.FTPSaveSettings = New System.Windows.Forms.Button
        Me.ckDebug = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "XBox IP:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(112, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Port"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "User Name:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Password:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(152, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 20)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Path to MXM:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FTPPort
        '
        Me.FTPPort.Location = New System.Drawing.Point(112, 32)
        Me.FTPPort.Name = "FTPPort"
        Me.FTPPort.Size = New System.Drawing.Size(24, 20)
        Me.FTPPort.TabIndex = 5
        Me.FTPPort.Text = "21"
        '
        'FTPIP
        '
        Me.FTPIP.Location = New System.Drawing.Point(8, 32)
        Me.FTPIP.Name = "FTPIP"
        Me.FTPIP.TabIndex = 6
        Me.FTPIP.Text = "192.168.1.101"
        '
        'FTPPathToMxm
        '
        Me.FTPPathToMxm.Location = New System.Drawing.Point(152, 32)
        Me.FTPPathToMxm.Name = "FTPPathToMxm"
        Me.FTPPathToMxm.TabIndex = 7
        Me.FTPPathToMxm.Text = "C:\"
        '
        'FTPPassword
        '
        Me.FTPPassword.Location = New System.Drawing.Point(88, 88)
        Me.FTPPassword.Name = "FTPPassword"
        Me.FTPPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.FTPPassword.Size = New System.Drawing.Size(160, 20)
        Me.FTPPassword.TabIndex = 8
        Me.FTPPassword.Text = "myxbox"
        '
        'FTPUsername
        '
        Me.FTPUsername.Location = New System.Drawing.Point(88, 64)
        Me.FTPUsername.Name = "FTPUsername"
        Me.FTPUsername.Size = New System.Drawing.Size(160, 20)
        Me.FTPUsername.TabIndex = 9
        Me.FTPUsername.Text = "xbox"
        '
        'FTPSaveSettings
        '
        Me.FTPSaveSettings.Location = New System.Drawing.Point(64, 152)
        Me.FTPSaveSettings.Name = "FTPSaveSettings"
        Me.FTPSaveSettings.Size = New System.Drawing.Size(128, 23)
        Me.FTPSaveSettings.TabIndex = 10
        Me.FTPSaveSettings.Text = "Save FTP Settings"
        '
        'ckDebug
        '
        Me.ckDebug.Location = New System.Drawing.Point(8, 120)
        Me.ckDebug.Name = "ckDebug"
        Me.ckDebug.Size = New System.Drawing.Size(240, 24)
        Me.ckDebug.TabIndex = 11
        Me.ckDebug.Text = "Output debug.txt?"
        '
        'FTPSettings
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(256, 182)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.ckDebug, Me.FTPSaveSettings, Me.FTPUsername, Me.FTPPassword, Me.FTPPathToMxm, Me.FTPIP, Me.FTPPort, Me.Label5, Me.Label4, Me.Label3, Me.Label2, Me.Label1})
        Me.Name = "FTPSettings"
        Me.Text = "FTP Settings"
        Me.ResumeLayout(False)

    End Sub

End Class
