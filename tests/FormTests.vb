Imports System.Diagnostics

''' <summary>
''' Most tests drive the forms in process. The first runs the built program under mono and clicks it
''' with xdotool, which therefore needs an X display.
''' </summary>
Public Class FormTests
    Inherits FormTest

    ''' <summary>
    ''' Waits up to 20 seconds and kills the tool if it hangs. It returns the trimmed output, which
    ''' for a search is the window id that later commands use.
    ''' </summary>
    Private Shared Function Xdotool(ByVal arguments As String) As String
        Dim start As New ProcessStartInfo("xdotool", arguments)
        start.UseShellExecute = False
        start.RedirectStandardOutput = True
        Using run As Process = Process.Start(start)
            If Not run.WaitForExit(20000) Then run.Kill()
            Return run.StandardOutput.ReadToEnd().Trim()
        End Using
    End Function

    ' Waits for the dialog with this title and clicks it at x, y: its button.
    Private Shared Sub ClickInDialog(ByVal title As String, ByVal x As Integer, ByVal y As Integer)
        ' With --sync the search blocks until a visible window matches. The title is a regular
        ' expression, so a dot matches the space in names such as FTP Settings, and an empty
        ' result fails the test.
        Dim dialog As String = Xdotool("search --sync --onlyvisible --name " & title)
        Assert.NotEqual("", dialog)
        ' Coordinates are relative to the dialog, and the pauses give it time to appear and then
        ' react.
        Xdotool("sleep 1 mousemove --window " & dialog & " " & x & " " & y & " click 1 sleep 1")
    End Sub

    ' The program runs on its own. A user saves FTP > Settings, adds a user, adds a newsfeed, adds a
    ' user again (after each dialog, the main window's tabs and buttons act), then clicks File, Exit.
    <Fact>
    Public Sub DialogsGiveTheMainWindowBackAndExitRemovesWorkingCopies()
        ' CodeBase is a file URI, so it is turned into a local path and quoted for mono. The
        ' working directory is the test folder, where the program keeps its working files.
        Dim start As New ProcessStartInfo("mono", """" & New Uri(GetType(tordaNo).Assembly.CodeBase).LocalPath & """")
        start.UseShellExecute = False
        start.WorkingDirectory = folder
        Using program As Process = Process.Start(start)
            Try
                Dim window As String = Xdotool("search --sync --onlyvisible --name ^tordaNo$")
                ' The two clicks that open the Add New FTP User dialog; they run twice below.
                Dim addUser As String = "mousemove --window " & window & " 314 28 click 1 sleep 1 mousemove --window " & window & " 72 265 click 1"
                ' Opens FTP > Settings, whose dialog the next line waits for and confirms.
                Xdotool("sleep 1 mousemove --window " & window & " 42 10 click 1 sleep 1 mousemove --window " & window & " 66 29 click 1")
                ClickInDialog("^FTP.Settings$", 164, 162)
                Xdotool(addUser)
                ClickInDialog("^Add.New.FTP.User$", 150, 99)
                ' Opens the Create Newsfeed dialog that the next line confirms.
                Xdotool("mousemove --window " & window & " 431 28 click 1 sleep 1 mousemove --window " & window & " 532 209 click 1")
                ClickInDialog("^Create.Newsfeed$", 199, 123)
                Xdotool(addUser)
                ClickInDialog("^Add.New.FTP.User$", 150, 99)

                ' These are written after the dialogs, so the program's Exit, not its start, must
                ' remove them. The test's own current directory is this same folder.
                File.WriteAllText("mxm_edit.xml", "working copy")
                File.WriteAllText("mxm_edit2.xml", "working copy")
                Xdotool("mousemove --window " & window & " 15 10 click 1 sleep 1 mousemove --window " & window & " 28 67 click 1")
                ' The Finally kills the program if it has not exited within 10 seconds, so a
                ' failed run leaves no window behind.
                Assert.True(program.WaitForExit(10000))
            Finally
                If Not program.HasExited Then program.Kill()
            End Try
        End Using
        ' Only the settings file saved through FTP > Settings may remain; the working copies
        ' written above must be gone.
        Assert.Equal(New String() {Path.Combine(folder, "ftpSettings.ini")}, Directory.GetFiles(folder))
    End Sub

    <Fact>
    Public Sub StartRemovesStaleWorkingFiles()
        ' The main window opens with these files already present, and afterwards the folder must
        ' be empty.
        For Each name As String In New String() {"mxm_edit.xml", "mxm_edit2.xml", "debug.txt"}
            File.WriteAllText(name, "stale")
        Next
        Open(Of tordaNo)()
        Assert.Empty(Directory.GetFiles(folder))
    End Sub

    <Fact>
    Public Sub LoadFillsControlsAndLists()
        ' Expected values come from Sample: Tom &amp; Jerry decodes to an ampersand, and the
        ' lowercase true of UseEuroNumbers still checks its box.
        Dim main As tordaNo = OpenWithSample()
        Assert.Equal("E:\Skins", main.MainSkinsPath.Text)
        Assert.Equal("Tom & Jerry", main.MainDiscTitle.Text)
        Assert.False(main.MainAllowVideoSound.Checked)
        Assert.True(main.PreferencesUseEuroNumbers.Checked)
        Assert.Equal(0, main.PreferencesUseCelsius.SelectedIndex)
        Assert.Equal(2, main.PreferencesFTPPriority.SelectedIndex)
        Assert.Equal(2, main.PreferencesTimeFormat.SelectedIndex)
        Assert.Equal(1, main.NetworkUseDHCP.SelectedIndex)
        Assert.Equal("2121", main.FTPServerServerPort.Text)
        ' A user with an empty root keeps only name and password.
        Assert.Equal(New String() {"ann|a1|E:\", "bob|b2"}, Rows(main.FTPServerUser))
        ' Newsfeed rows hold the Name attribute, then URL, Global, RotateChannels,
        ' UpdateIntervalMin and RotateItemInterval.
        Assert.Equal(New String() {"One|http://one/|TRUE|FALSE|5|7", "Two|http://two/|FALSE|TRUE|20|30"}, Rows(main.NewsfeedNewsFeed))

        ' A file without users gets the default xbox user, and the earlier lists are gone.
        File.WriteAllText("nousers.xml", "<MXM><Main><DiscTitle>x</DiscTitle></Main></MXM>")
        main.parseXML("nousers.xml")
        Assert.Equal(New String() {"xbox|xbox"}, Rows(main.FTPServerUser))
        Assert.Empty(Rows(main.NewsfeedNewsFeed))
    End Sub

    <Fact>
    Public Sub SaveWritesWhatLoadReadsBackWithoutDefaults()
        Dim main As tordaNo = OpenWithSample()
        ' The skins path becomes C:\MXMSkin, yet the saved file has no SkinsPath at all, and
        ' priority index 6 is written as Highest.
        main.MainSkinsPath.Text = "C:\MXMSkin"
        ' The angle brackets, ampersand and quotes must come back unchanged after the save and
        ' reload below.
        main.MainDiscSubtitle.Text = "<Sub> & ""Title"""
        main.MusicRandom.Checked = True
        main.PreferencesDateFormat.SelectedIndex = 3
        main.PreferencesFTPPriority.SelectedIndex = 6
        main.FileWrite("saved.xml")

        Dim saved As String = File.ReadAllText("saved.xml")
        Assert.DoesNotContain("SkinsPath", saved)
        Assert.DoesNotContain("<Overrides>", saved)
        Assert.Contains("<FTPPriority>Highest</FTPPriority>", saved)

        ' File > Save, then Cancel, writes nothing, not even to the file written last.
        main.MainDiscTitle.Text = "not saved"
        ' This is set up before the click, which blocks in the modal Save As dialog until the
        ' timer cancels it.
        Answer("Save As", DialogResult.Cancel)
        main.menu_SaveXML.PerformClick()
        Assert.Equal(saved, File.ReadAllText("saved.xml"))

        Dim again As tordaNo = Open(Of tordaNo)()
        ' Loading must overwrite a value typed earlier, and values not changed in main come back
        ' from the sample through the saved file.
        again.MainDiscTitle.Text = "changed before loading"
        again.parseXML("saved.xml")
        Assert.Equal("<Sub> & ""Title""", again.MainDiscSubtitle.Text)
        Assert.Equal("Tom & Jerry", again.MainDiscTitle.Text)
        Assert.True(again.MusicRandom.Checked)
        Assert.False(again.MainAllowVideoSound.Checked)
        Assert.Equal(0, again.PreferencesUseCelsius.SelectedIndex)
        Assert.Equal(3, again.PreferencesDateFormat.SelectedIndex)
        Assert.Equal(2, again.PreferencesTimeFormat.SelectedIndex)
        Assert.Equal(6, again.PreferencesFTPPriority.SelectedIndex)
        Assert.Equal(1, again.NetworkUseDHCP.SelectedIndex)
        Assert.Equal(Rows(main.FTPServerUser), Rows(again.FTPServerUser))
        Assert.Equal(Rows(main.NewsfeedNewsFeed), Rows(again.NewsfeedNewsFeed))
    End Sub

    <Fact>
    Public Sub AddUserAndAddNewsfeedAddTheirRows()
        Dim main As tordaNo = OpenWithSample()
        ' The dialog is shown owned by main, and mainForm tells it which window gets the row. The
        ' click handler is called directly, and the new row is index 2 because ann and bob from
        ' Sample come first.
        Dim user As addUser = Open(Of addUser)(main)
        user.mainForm = main
        user.tAddUserName.Text = "carl"
        user.tAddUserPass.Text = "c3"
        user.tRootDir.Text = "F:\"
        user.bAddUserNew_Click(Nothing, EventArgs.Empty)
        Assert.Equal("carl|c3|F:\", Rows(main.FTPServerUser)(2))

        Dim feed As addNewsFeed = Open(Of addNewsFeed)(main)
        feed.mainForm = main
        feed.tAddNewsName.Text = "Three"
        feed.tAddURL.Text = "http://three/"
        feed.ckAddRotateFeeds.Checked = True
        feed.spAddUpdateInterval.Value = 15
        feed.bAddNews_Click(Nothing, EventArgs.Empty)
        ' Global was left unchecked and the rotate interval untouched, so they read FALSE and 0.
        Assert.Equal("Three|http://three/|FALSE|TRUE|15|0", Rows(main.NewsfeedNewsFeed)(2))
    End Sub

    <Fact>
    Public Sub DeleteAsksFirst()
        Dim main As tordaNo = OpenWithSample()
        main.tabMXM.SelectedTab = main.tFTPServer
        ' The focused first item is ann, so answering OK leaves only bob.
        main.FTPServerUser.Items(0).Focused = True
        Answer("Delete User?", DialogResult.OK)
        main.bDelUser.PerformClick()
        Assert.Equal(New String() {"bob|b2"}, Rows(main.FTPServerUser))

        main.tabMXM.SelectedTab = main.tNewsfeed
        main.NewsfeedNewsFeed.Items(0).Focused = True
        ' Cancel must leave both newsfeeds in place.
        Answer("Delete Newsfeed?", DialogResult.Cancel)
        main.bDelNewsfeed.PerformClick()
        Assert.Equal(2, main.NewsfeedNewsFeed.Items.Count)
    End Sub

    <Fact>
    Public Sub EditingASelectedNewsfeedChangesItsRowAndTheSavedFile()
        Dim main As tordaNo = OpenWithSample()
        main.tabMXM.SelectedTab = main.tNewsfeed
        Dim two As ListViewItem = main.NewsfeedNewsFeed.Items(1)
        two.Focused = True
        ' Selecting the row fills the Modify group with its values.
        two.Selected = True
        Assert.Equal("Modify: Two", main.gbNewsModify.Text)
        Assert.Equal("http://two/", main.NewsfeedURL.Text)

        ' Each edit changes the selected row at once, and renaming also updates the group title.
        ' Cells not edited, RotateChannels TRUE and UpdateIntervalMin 20, stay as they were.
        main.NewsfeedURL.Text = "http://changed/"
        main.NewsfeedGlobal.Checked = True
        main.NewsfeedRotateItemInterval.Value = 45
        main.tNewsName.Text = "Renamed"
        Assert.Equal("Modify: Renamed", main.gbNewsModify.Text)
        Assert.Equal(New String() {"One|http://one/|TRUE|FALSE|5|7", "Renamed|http://changed/|TRUE|TRUE|20|45"}, Rows(main.NewsfeedNewsFeed))

        ' The edited rows must come back unchanged after a save and reload.
        main.FileWrite("saved.xml")
        Dim again As tordaNo = Open(Of tordaNo)()
        again.parseXML("saved.xml")
        Assert.Equal(Rows(main.NewsfeedNewsFeed), Rows(again.NewsfeedNewsFeed))
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsTitleAndVersion()
        Dim main As tordaNo = Open(Of tordaNo)()
        Dim about As frmAbout = Open(Of frmAbout)(main)
        ' The version string follows the title with no space between them.
        Assert.Equal("About tordaNo" & GetType(tordaNo).Assembly.GetName().Version.ToString, about.Text)
        Assert.Equal("tordaNo", about.lblTitle.Text)
        Assert.Contains("MXM.XML", about.lblDescription.Text)
        Assert.NotNull(about.pbIcon.Image)
    End Sub
End Class
