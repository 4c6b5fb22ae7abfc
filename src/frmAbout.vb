Option Strict On
Option Explicit On 

Public Class frmAbout

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Needs an Owner set by the caller; without one, the first Owner access throws and
        ' designer defaults stay.
        Try
            ' Change the title of the form.
            Dim ainfo As New AssemblyInfo
            Me.Text = "About " & Me.Owner.Text & ainfo.Version.ToString
            Me.Icon = Me.Owner.Icon
            Me.pbIcon.Image = Me.Owner.Icon.ToBitmap
            Me.lblTitle.Text = ainfo.Title
            Me.lblDescription.Text = ainfo.Description
        Catch ex As Exception
            ' Title still reads "About ..." if building it failed.
            MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
