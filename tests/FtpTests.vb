Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' The console's FTP server is Debian's pyftpdlib on 127.0.0.1, user xbox/xbox, serving a folder
''' of the test's own; FTP > Settings points the program at it.
''' </summary>
Public Class FtpTests
    Inherits FormTest

    ''' <summary>
    ''' pyftpdlib serves this directory as its FTP root, so the remote path "/" is this folder, and
    ''' the tests seed and inspect the served files here directly.
    ''' </summary>
    Private ReadOnly served As String = Path.Combine(folder, "xbox")
    Private server As Process

    ''' <summary>
    ''' Binding to port 0 makes the OS choose an unused loopback port. The listener is stopped again
    ''' right away, so the port is free for the caller to hand to the server or to leave unused.
    ''' </summary>
    Private Shared Function FreePort() As Integer
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        FreePort = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
    End Function

    Private Function StartServer() As Integer
        Dim port As Integer = FreePort()
        ' The pyftpdlib options set the loopback interface, the chosen port, the user xbox with
        ' password xbox, write permission (-w, which the upload tests need) and the served
        ' directory as root.
        Dim start As New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -i 127.0.0.1 -p " & port & " -u xbox -P xbox -w -d " & served)
        start.UseShellExecute = False
        start.RedirectStandardError = True
        server = Process.Start(start)
        ' The server's standard error is redirected, so it is read asynchronously here to keep the
        ' pipe drained.
        server.BeginErrorReadLine()
        ' This polls up to 100 times, 100 ms apart, for about ten seconds in all. The first TCP
        ' connect that succeeds shows pyftpdlib is listening, and the port is returned.
        For tries As Integer = 1 To 100
            Try
                Using probe As New TcpClient("127.0.0.1", port)
                    Return port
                End Using
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Throw New InvalidOperationException("pyftpdlib did not start")
    End Function

    ' FTP > Settings, as a user fills it in and saves it.
    Private Sub SaveSettings(ByVal port As Integer, ByVal pathToMxm As String, ByVal debug As Boolean)
        ' The fields are filled on a freshly opened dialog, and its save handler is invoked
        ' directly, so ftpSettings.ini is written exactly as a user's save would write it.
        Dim settings As FTPSettings = Open(Of FTPSettings)()
        settings.FTPIP.Text = "127.0.0.1"
        settings.FTPPort.Text = port.ToString
        settings.FTPUsername.Text = "xbox"
        settings.FTPPassword.Text = "xbox"
        settings.FTPPathToMxm.Text = pathToMxm
        settings.ckDebug.Checked = debug
        settings.FTPSaveSettings_Click(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' A new instance runs for each test, so each test starts with mxm.xml holding Sample and no
    ''' backup file.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(served)
        File.WriteAllText(Path.Combine(served, "mxm.xml"), Sample)
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndReadBack()
        Dim main As tordaNo = Open(Of tordaNo)()
        ' With no ini file yet, the dialog closed without saving leaves the main form as it was.
        Answer("FTP Settings", DialogResult.Cancel)
        main.FTPSettings.PerformClick()
        ' The free port has nothing listening on it, which makes connectAndGet fail later in this
        ' test.
        SaveSettings(FreePort(), "E:\Apps", True)
        Assert.Contains("path_to_mxm=E:\Apps", File.ReadAllText("ftpSettings.ini"))

        ' Reopening the dialog checks that it loads the values back from ftpSettings.ini.
        Dim shown As FTPSettings = Open(Of FTPSettings)()
        Assert.Equal("127.0.0.1", shown.FTPIP.Text)
        Assert.Equal("E:\Apps", shown.FTPPathToMxm.Text)
        Assert.True(shown.ckDebug.Checked)

        ' With nothing listening, the debug log shows what the main form read and stops there. A
        ' blank line in the ini file is passed over.
        File.WriteAllText("ftpSettings.ini", vbCrLf & File.ReadAllText("ftpSettings.ini"))
        main.readSettings()
        main.connectAndGet()
        Dim log As String = File.ReadAllText("debug.txt")
        Assert.Contains("FTP Target Xbox IP: 127.0.0.1   Port: " & shown.FTPPort.Text, log)
        Assert.Contains("FTP Username: xbox", log)
        Assert.Contains("Connected Successfully?: False", log)
    End Sub

    <Fact>
    Public Sub GetDownloadsAndShowsTheFileAndLogsTheSteps()
        Dim main As tordaNo = Open(Of tordaNo)()
        Dim port As Integer = StartServer()
        ' The path "/" points at the served root, where the constructor placed mxm.xml.
        SaveSettings(port, "/", True)
        main.bConnect.PerformClick()
        ' These values come from Sample after it is downloaded and loaded into the main form.
        Assert.Equal("E:\Skins", main.MainSkinsPath.Text)
        Assert.Equal(2, main.NewsfeedNewsFeed.Items.Count)
        Assert.Contains("Found MXM.XML?: True", File.ReadAllText("debug.txt"))

        ' No folder named "nowhere" exists under the served root, so the lookup should be logged
        ' as failed.
        SaveSettings(port, "nowhere", True)
        main.FTP_GetMXM.PerformClick()
        Assert.Contains("Found FTPPath (nowhere)?: False", File.ReadAllText("debug.txt"))
    End Sub

    <Fact>
    Public Sub UploadReplacesTheBackupAndSendsTheForm()
        ' A stale backup is seeded first. After the upload it must hold the previous mxm.xml
        ' (Sample), which shows that the backup was replaced.
        File.WriteAllText(Path.Combine(served, "mxm_backup.xml"), "older")
        Dim main As tordaNo = OpenWithSample()
        main.MainDiscTitle.Text = "Uploaded"
        SaveSettings(StartServer(), "/", False)
        main.bUpload.PerformClick()
        Assert.Contains("<DiscTitle>Uploaded</DiscTitle>", File.ReadAllText(Path.Combine(served, "mxm.xml")))
        Assert.Equal(Sample, File.ReadAllText(Path.Combine(served, "mxm_backup.xml")))
        Assert.False(File.Exists("mxm_edit2.xml"))
    End Sub

    <Fact>
    Public Sub DebugUploadGoesOnWhenThereIsNoBackup()
        ' No backup is seeded here, so the upload must carry on without one and log that it was
        ' absent.
        Dim main As tordaNo = OpenWithSample()
        main.MainDiscTitle.Text = "First upload"
        SaveSettings(StartServer(), "/", True)
        main.FTP_SendMXM.PerformClick()
        Assert.Contains("<DiscTitle>First upload</DiscTitle>", File.ReadAllText(Path.Combine(served, "mxm.xml")))
        Assert.Equal(Sample, File.ReadAllText(Path.Combine(served, "mxm_backup.xml")))
        Assert.Contains("MXM_Backup.xml not found on Xbox", File.ReadAllText("debug.txt"))
    End Sub

    ''' <summary>
    ''' The pyftpdlib process is killed and waited for before the base cleanup runs, so the process
    ''' has exited by the time that cleanup starts.
    ''' </summary>
    Public Overrides Sub Dispose()
        If server IsNot Nothing Then
            server.Kill()
            server.WaitForExit()
        End If
        MyBase.Dispose()
    End Sub
End Class
