' Dialog that turns its inputs into one row and appends it to the main form's news feed list, so
' mainForm must be set before Add is clicked.
Option Strict Off
Option Explicit On
Partial Public Class addNewsFeed
    Inherits System.Windows.Forms.Form
    Public mainForm As tordaNo

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Public Sub bAddNews_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAddNews.Click

        ' Subitems follow a fixed order: URL, global flag, rotate flag, update interval, rotate
        ' item.
        Dim litem As ListViewItem = New ListViewItem(tAddNewsName.Text)
        litem.SubItems.Add(tAddURL.Text)

        ' Flags are stored as the text TRUE or FALSE, and an indeterminate check state counts as
        ' FALSE.
        If ckAddGlobalNews.CheckState = CheckState.Checked Then
            litem.SubItems.Add("TRUE")
        Else
            litem.SubItems.Add("FALSE")
        End If

        If ckAddRotateFeeds.CheckState = CheckState.Checked Then
            litem.SubItems.Add("TRUE")
        Else
            litem.SubItems.Add("FALSE")
        End If

        litem.SubItems.Add(spAddUpdateInterval.Value.ToString)
        litem.SubItems.Add(spAddRotateItem.Value.ToString)

        mainForm.NewsfeedNewsFeed.Items.Add(litem)

        Me.Close()
    End Sub
End Class
