Option Strict Off
Option Explicit On
Partial Public Class addUser
    Inherits System.Windows.Forms.Form
    Public mainForm As tordaNo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Public Sub bAddUserNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAddUserNew.Click

        Dim litem As ListViewItem = New ListViewItem(Me.tAddUserName.Text)

        litem.SubItems.Add(Me.tAddUserPass.Text)
        litem.SubItems.Add(Me.tRootDir.Text)

        ' The caller must set mainForm first; name, password, root folder order must match the
        ' list's columns.
        mainForm.FTPServerUser.Items.Add(litem)

        Me.Close()

    End Sub
End Class
