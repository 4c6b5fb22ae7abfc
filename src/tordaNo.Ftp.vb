' Fetches mxm.xml from an Xbox over FTP so the form can edit it, and sends the edited file back,
' using the Chilkat FTP object held in ftpModule. The connection details live in fields that
' readSettings fills from ftpSettings.ini, and each FTP button and menu item reloads them first,
' so changes made in the settings dialog apply at once. The download stores the file as
' mxm_edit.xml and hands it to parseXML. The upload writes the form to mxm_edit2.xml, keeps the
' console's current file as mxm_backup.xml and puts the new one in its place. When DEBUGFTP is
' set, each step's outcome is written through writeToFile after saveFileName is pointed at
' debug.txt.
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Diagnostics
Imports System.Windows.Forms
Imports System.Xml
Imports System.IO
Imports Chilkat


Partial Public Class tordaNo
    Inherits System.Windows.Forms.Form

#Region " other code"


    ''' <summary>
    ''' Fills buttonNamesOBJ and buttonNamesSTR in step, putting each pair into the first Nothing
    ''' slot, so one index holds both a control and its lowercased name. Each call needs a free
    ''' slot: with none left, IndexOf returns -1 and the assignment throws. The sub then removes
    ''' temp files left over from an earlier run.
    ''' </summary>
    Private Sub tordaNo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Add the name of all form fields that we want persistence for; so we can easily load/save them
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = MainLoadSkin
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = MainLoadSkin.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = MainDiscSubtitle
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = MainDiscSubtitle.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = MainDiscTitle
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = MainDiscTitle.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = MainSkinsPath
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = MainSkinsPath.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = MainAllowVideoSound
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = MainAllowVideoSound.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = MainRemoveInvalid
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = MainRemoveInvalid.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = MainRemoveDuplicates
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = MainRemoveDuplicates.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesUseEuroNumbers
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesUseEuroNumbers.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesFTPPriority
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesFTPPriority.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesNickname
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesNickname.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesTimeServerIP
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesTimeServerIP.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesTimeServerIP
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesTimeServerIP.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesTimeSepChar
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesTimeSepChar.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesDateSepChar
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesDateSepChar.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesTimeFormat
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesTimeFormat.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesDateFormat
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesDateFormat.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesUseCelsius
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesUseCelsius.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesDVDPlayerCommandLine
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesDVDPlayerCommandLine.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesDVDPlayer
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesDVDPlayer.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesAutoLaunchMovie
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesAutoLaunchMovie.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesAutoLaunchGame
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesAutoLaunchGame.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesAutoloadMulti
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesAutoloadMulti.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesDeepMultiSearch
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesDeepMultiSearch.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = PreferencesSynchronizeClock
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = PreferencesSynchronizeClock.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = OverridesForceRandomMusic
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = OverridesForceRandomMusic.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = OverridesForceLocalMusic
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = OverridesForceLocalMusic.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = OverridesForceGlobalMusic
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = OverridesForceGlobalMusic.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = OverridesPreviewEnableSound
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = OverridesPreviewEnableSound.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = OverridesPreviewSuspendMusic
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = OverridesPreviewSuspendMusic.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = NetworkUseDHCP
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = NetworkUseDHCP.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = NetworkDNS2
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = NetworkDNS2.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = NetworkDNS1
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = NetworkDNS1.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = NetworkSubnetMask
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = NetworkSubnetMask.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = NetworkDefaultGateway
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = NetworkDefaultGateway.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = NetworkIP
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = NetworkIP.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = FTPServerAnonRoot
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = FTPServerAnonRoot.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = FTPServerServerPort
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = FTPServerServerPort.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = FTPServerUser
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = FTPServerUser.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = FTPServerAllowAnon
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = FTPServerAllowAnon.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = MusicDirectory
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = MusicDirectory.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = MusicRandom
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = MusicRandom.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = MusicGlobal
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = MusicGlobal.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = MusicUseMusic
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = MusicUseMusic.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = NewsfeedNewsFeed
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = NewsfeedNewsFeed.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = NewsfeedGlobal
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = NewsfeedGlobal.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = NewsfeedRotateChannels
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = NewsfeedRotateChannels.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = NewsfeedURL
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = NewsfeedURL.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = NewsfeedUpdateIntervalMin
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = NewsfeedUpdateIntervalMin.Name.ToLower
        buttonNamesOBJ(Array.IndexOf(buttonNamesOBJ, Nothing)) = NewsfeedRotateItemInterval
        buttonNamesSTR(Array.IndexOf(buttonNamesSTR, Nothing)) = NewsfeedRotateItemInterval.Name.ToLower

        ' Removing these at start keeps an earlier session's downloaded, saved or debug files from
        ' carrying over into this run.
        If File.Exists("mxm_edit.xml") Then
            File.Delete("mxm_edit.xml")
        End If
        If File.Exists("mxm_edit2.xml") Then
            File.Delete("mxm_edit2.xml")
        End If
        If File.Exists("debug.txt") Then
            File.Delete("debug.txt")
        End If

    End Sub

#End Region

    ''' <summary>
    ''' Opens the FTP settings dialog, then reloads the connection fields from ftpSettings.ini.
    ''' </summary>
    Private Sub FTPSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FTPSettings.Click
        Dim settingsForm As FTPSettings = New FTPSettings()
        ' ShowDialog blocks until the dialog closes, so readSettings runs afterwards and picks up
        ' whatever the ini file holds at that point.
        settingsForm.ShowDialog(Me)
        ' ok, that's it; we'll wrap all of this up in another form.
        ' let's also read settings here.
        readSettings()
    End Sub
    ''' <summary>
    ''' Reads ftpSettings.ini as key=value lines. With "xbox_port=21", InStr gives 10 (1-based), so
    ''' value = Substring(10, 2) = "21" and setting = Substring(0, 9) = "xbox_port".
    ''' </summary>
    Sub readSettings()
        Dim filename As String
        Dim objReader As StreamReader
        Dim sLine As String, setting As String, value As String
        Dim i As Integer

        filename = "ftpSettings.ini"
        ' With no file yet (the settings were never saved), the fields keep their values.
        If Not File.Exists(filename) Then
            Exit Sub
        End If
        Try
            ' The outer Try has no Catch, so a failure to open the file goes to the caller after
            ' Finally runs; only errors inside the per-line Try below become message boxes.
            objReader = File.OpenText(filename)
            sLine = objReader.ReadLine()
            While Not sLine Is Nothing
                ' Only the first "=" splits the line, so "password=a=b" gives the key "password"
                ' and the value "a=b".
                i = InStr(sLine, "=", CompareMethod.Text)
                ' When i is zero, this takes the whole line as the value.
                value = sLine.Substring(i, sLine.Length - i)
                ' A line with no "=" (a blank one, say) makes i zero and gives an empty key, which
                ' is ignored like any unknown key.
                setting = sLine.Substring(0, Math.Max(i - 1, 0))
                Try
                    ' Keys match case-insensitively through ToLower, but values keep their case.
                    ' If a key appears twice, the later line wins, because each line overwrites
                    ' the field.
                    Select Case setting.ToLower
                        Case "xbox_ip"
                            FTPXBoxIP = value
                        Case "xbox_port"
                            ' Val reads a leading number: "21" and "21x" both give 21, and "abc"
                            ' gives 0.
                            FTPPort = Val(value)
                        Case "username"
                            FTPUser = value
                        Case "password"
                            FTPPass = value
                        Case "path_to_mxm"
                            FTPPath = value
                        Case "debug.txt"
                            ' The key "debug.txt" sets DEBUGFTP from the value text. If that
                            ' assignment fails to convert, the Catch shows the message box and
                            ' reading goes on with the next line.
                            DEBUGFTP = value
                    End Select
                Catch e As Exception
                    MsgBox("File could not be opened or written to." & vbNewLine & _
   "Please verify that the filename is correct, and that you have read " & _
   "permissions for the desired directory." & vbNewLine & vbNewLine & _
   "Exception: " & e.Message)
                End Try
                sLine = objReader.ReadLine()
            End While
        Finally
            ' Closes the file whether the loop ends normally or by an exception.
            If objReader IsNot Nothing Then objReader.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the settings before downloading, because connectAndGet uses the connection fields as
    ''' they stand.
    ''' </summary>
    Private Sub bConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bConnect.Click
        readSettings()
        connectAndGet()
    End Sub

    ''' <summary>
    ''' Menu counterpart of bConnect_Click, with the same steps.
    ''' </summary>
    Private Sub FTP_GetMXM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FTP_GetMXM.Click
        readSettings()
        connectAndGet()
    End Sub

    ''' <summary>
    ''' Downloads mxm.xml from the FTPPath folder on the console and passes it to parseXML. It stops
    ''' at the first failed step: connect, change directory, then get the file. In debug mode a
    ''' failure is only written to the log and the sub exits with no message box; otherwise ftpError
    ''' shows one.
    ''' </summary>
    Sub connectAndGet()
        Dim success As Boolean
        'ftp settings
        ftpModule.Hostname = FTPXBoxIP
        ftpModule.Username = FTPUser
        ftpModule.Password = FTPPass
        ftpModule.Port = FTPPort

        If DEBUGFTP Then
            ' Sends the writeToFile lines below to debug.txt. saveFileName is left that way when
            ' the sub ends.
            saveFileName = "debug.txt"
            writeToFile("------------------------------------------------" + vbNewLine)
            writeToFile("<FTP DBG> Getting XML from Xbox" + vbNewLine)
            writeToFile("------------------------------------------------" + vbNewLine)
            writeToFile("<FTP DBG> FTP Target Xbox IP: " + FTPXBoxIP + "   Port: " + FTPPort + vbNewLine)
            writeToFile("<FTP DBG> FTP Username: " + FTPUser + vbNewLine)
            writeToFile("<FTP DBG> FTP Password: ********" + vbNewLine)
        End If

        '// Connect and login to the FTP server.
        success = ftpModule.Connect()

        If DEBUGFTP Then
            writeToFile("<FTP DBG> --------> Connected Successfully?: " + success.ToString + vbNewLine)
            If Not success Then
                writeToFile("<FTP DBG>: Check your IP settings, username and password settings in the MXM.XML that is CURRENTLY on your XBox")
                ' The debug path disconnects and leaves here, so the ftpError below is reached
                ' only when debugging is off.
                ftpModule.Disconnect()
                Exit Sub
            End If
        End If
        If Not success Then
            ftpError("Could not connect to XBOX, please check that your IP, Port, Username and Password settings are correct.", "Could not connect!")
            Exit Sub
        End If

        'strip off the : if there is one.
        FTPPath = FTPPath.Replace(":", "")

        '// Change to the remote directory
        success = ftpModule.ChangeRemoteDir(FTPPath)
        ' Before ChangeRemoteDir, FTPPath has every colon removed, so "E:\Apps\MXM" becomes
        ' "E\Apps\MXM". The field itself stays changed until readSettings loads it again.
        If DEBUGFTP Then
            writeToFile("<FTP DBG> --------> Found FTPPath (" + FTPPath + ")?: " + success.ToString + vbNewLine)
            If Not success Then
                'chilkat built in debugging
                writeToFile("<FTP MODULE ERROR TEXT>: " + ftpModule.LastErrorText + vbNewLine)
                ftpModule.Disconnect()
                Exit Sub
            End If
        End If
        If Not success Then
            ftpError("Could not find the drive and/or directory specified in 'Path to MXM' under FTP -> Settings. Please double check.", "Cannot find MXM.XML!")
            ftpModule.Disconnect()
            Exit Sub
        End If

        'delete existing file
        If File.Exists("mxm_edit.xml") Then
            ' Removing the old local copy first means that after a failed GetFile, no earlier
            ' download is left under this name.
            File.Delete("mxm_edit.xml")
        End If

        'get file
        success = ftpModule.GetFile("mxm.xml", "mxm_edit.xml")

        ' GetFile reads "mxm.xml" from the remote directory chosen above and writes mxm_edit.xml
        ' into the local working directory.
        If DEBUGFTP Then
            writeToFile("<FTP DBG> --------> Found MXM.XML?: " + success.ToString + vbNewLine)
            If Not success Then
                'chilkat built in debugging
                writeToFile("<FTP MODULE ERROR TEXT>: " + ftpModule.LastErrorText + vbNewLine)
                ftpModule.Disconnect()
                Exit Sub
            End If
        End If
        If Not success Then
            ftpError("Could not find MXM.XML in the path specified in 'Path to MXM' under FTP -> Settings. Please double check.", "Cannot find MXM.XML!")
            ftpModule.Disconnect()
            Exit Sub
        End If

        'parse the file and close the connection
        parseXML("mxm_edit.xml")
        ' The connection closes only after parseXML returns, on this success path.
        ftpModule.Disconnect()
    End Sub

    ''' <summary>
    ''' Saves the form to mxm_edit2.xml, then replaces mxm.xml on the console with it. The replaced
    ''' file is kept as mxm_backup.xml. The steps run in order: connect, change directory, delete
    ''' the old backup, rename, put. At most one earlier copy survives, because the previous backup
    ''' is deleted before the rename.
    ''' </summary>
    Sub saveAndSend()
        Dim success As Boolean
        'save file first
        saveFileName = "mxm_edit2.xml"
        FileWrite(saveFileName)
        ' Settings are reloaded after the local save, so the connection uses what ftpSettings.ini
        ' holds now.
        readSettings()

        '// Connect and login to the FTP server.
        ftpModule.Hostname = FTPXBoxIP
        ftpModule.Username = FTPUser
        ftpModule.Password = FTPPass
        ftpModule.Port = FTPPort

        If DEBUGFTP Then
            ' Changing saveFileName here does not touch the upload file, because FileWrite has
            ' already run.
            saveFileName = "debug.txt"
            writeToFile("------------------------------------------------" + vbNewLine)
            writeToFile("<FTP DBG> Sending XML to Xbox" + vbNewLine)
            writeToFile("------------------------------------------------" + vbNewLine)
            writeToFile("<FTP DBG> FTP Target Xbox IP: " + FTPXBoxIP + "   Port: " + FTPPort + vbNewLine)
            writeToFile("<FTP DBG> FTP Username: " + FTPUser + vbNewLine)
            writeToFile("<FTP DBG> FTP Password: ********" + vbNewLine)
        End If

        success = ftpModule.Connect()
        ' Here a failed connect always shows ftpError and exits ahead of the debug block, so the
        ' debug log records the connection result only on success.
        If Not success Then
            ftpError("Could not connect to XBOX, please check that your IP, Port, Username and Password settings are correct.", "Could not connect!")
            Exit Sub
        End If

        If DEBUGFTP Then
            writeToFile("<FTP DBG> --------> Connected Successfully?: " + success.ToString + vbNewLine)
            If Not success Then
                writeToFile("<FTP DBG>: Check your IP settings, username and password settings in the MXM.XML that is CURRENTLY on your XBox")
                ftpModule.Disconnect()
                Exit Sub
            End If
        End If

        'strip off the : if there is one.
        FTPPath = FTPPath.Replace(":", "")

        '// Change to the remote directory
        success = ftpModule.ChangeRemoteDir(FTPPath)
        ' FTPPath is stripped of colons the same way as in connectAndGet before the directory
        ' change.
        If DEBUGFTP Then
            writeToFile("<FTP DBG> --------> Found FTPPath (" + FTPPath + ")?: " + success.ToString + vbNewLine)
            If Not success Then
                'chilkat built in debugging
                writeToFile("<FTP MODULE ERROR TEXT>: " + ftpModule.LastErrorText + vbNewLine)
                ftpModule.Disconnect()
                Exit Sub
            End If
        End If
        If Not success Then
            ftpError("Could not find the drive and/or directory specified in 'Path to MXM' under FTP -> Settings. Please double check.", "Cannot find MXM.XML!")
            ftpModule.Disconnect()
            Exit Sub
        End If
        'delete old backup!
        success = ftpModule.DeleteRemoteFile("mxm_backup.xml")
        ' The result of the delete is only logged, so a console with no backup still continues.
        If DEBUGFTP Then
            writeToFile("<FTP DBG> --------> Deleted old MXM_Backup.xml?: " + success.ToString + vbNewLine)
            If Not success Then
                writeToFile("<FTP DBG> MXM_Backup.xml not found on Xbox" + vbNewLine)
            End If
        End If
        'rename existing MXM to MXM_backup.XML
        success = ftpModule.RenameRemoteFile("mxm.xml", "mxm_backup.xml")
        ' Only debug mode stops on a failed rename; otherwise PutFile runs next.
        If DEBUGFTP Then
            writeToFile("<FTP DBG> --------> Renamed current MXM.XML to MXM_Backup.XML?: " + success.ToString + vbNewLine)
            If Not success Then
                'chilkat built in debugging
                writeToFile("<FTP MODULE ERROR TEXT>: " + ftpModule.LastErrorText + vbNewLine)
                ftpModule.Disconnect()
                Exit Sub
            End If
        End If
        'put new: from LOCAL to REMOTE XBOX
        success = ftpModule.PutFile("mxm_edit2.xml", "mxm.xml")
        ' PutFile copies the local mxm_edit2.xml into the current remote directory under the name
        ' mxm.xml.
        If DEBUGFTP Then
            writeToFile("<FTP DBG> --------> Copied Local MXM.XML to XBOX?: " + success.ToString + vbNewLine)
            If Not success Then
                'chilkat built in debugging
                writeToFile("<FTP MODULE ERROR TEXT>: " + ftpModule.LastErrorText + vbNewLine)
                ftpModule.Disconnect()
                Exit Sub
            End If
        End If
        If Not success Then
            ftpError("Could not write MXM.XML in the path specified in 'Path to MXM' under FTP -> Settings.", "Cannot write MXM.XML!")
            ftpModule.Disconnect()
            Exit Sub
        End If

        ' Local temp files are removed only on this success path. After a failure they stay until
        ' the next Load or Exit. File.Delete does not throw for a file that is absent.
        ftpModule.Disconnect()
        'clean up
        File.Delete("mxm_edit.xml")
        File.Delete("mxm_edit2.xml")
    End Sub
    ''' <summary>
    ''' Shared error display for both transfers: a message box with the default OK button and the
    ''' given title.
    ''' </summary>
    Public Sub ftpError(ByVal text As String, ByVal title As String)
        MsgBox(text, , title)
    End Sub

    ''' <summary>
    ''' Button counterpart of FTP_SendMXM_Click; both run the same upload.
    ''' </summary>
    Private Sub bUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bUpload.Click
        saveAndSend()
    End Sub

    ''' <summary>
    ''' Menu counterpart of bUpload_Click.
    ''' </summary>
    Private Sub FTP_SendMXM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FTP_SendMXM.Click
        saveAndSend()
    End Sub

    Private Sub About_Menu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles About_Menu.Click
        Dim AboutForm As frmAbout = New frmAbout
        ' A form shown with ShowDialog is not disposed when it closes, so Dispose releases it
        ' here.
        AboutForm.ShowDialog(Me)
        AboutForm.Dispose()
    End Sub

    Private Sub menu_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menu_Exit.Click
        ' Removes the temp files and then ends the program with End, which stops at once without
        ' raising the form's closing events. debug.txt is kept for inspection until the next Load
        ' clears it.
        If File.Exists("mxm_edit.xml") Then
            File.Delete("mxm_edit.xml")
        End If
        If File.Exists("mxm_edit2.xml") Then
            File.Delete("mxm_edit2.xml")
        End If
        End
    End Sub

End Class
