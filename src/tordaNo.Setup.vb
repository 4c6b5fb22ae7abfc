Partial Public Class tordaNo
    Inherits System.Windows.Forms.Form

    Private nodeIndex As Integer = 0

    ''' <summary>
    ''' VB array bounds give the upper index, so each of these arrays holds 257 slots, 0 through
    ''' 256.
    ''' </summary>
    Private buttonNamesOBJ(256) As Object
    Private buttonNamesSTR(256) As String

    Private ftpModule As Chilkat.Ftp = New Chilkat.Ftp()

    'Required by the Windows Form Designer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from the finalizer;
        ' components stays Nothing when the designer added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in both paths so the form's own window resources are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
