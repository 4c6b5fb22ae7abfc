' Loads FTP connection settings from ftpSettings.ini into the form's fields when the form opens,
' and writes them back as key=value lines when the save button is clicked, then closes the form.
' Saving deletes the old file and sends each line through writeToFile, which relies on
' saveFileName having been set first. Reading matches keys case-insensitively and ignores unknown
' keys. A bad value shows a message, and the remaining lines are still read. The file name is
' relative, so it resolves against the current working directory.
Partial Public Class FTPSettings

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public saveFileName As String
    Public mainForm As tordaNo

    Sub FTPSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FTPSaveSettings.Click
        saveFileName = "ftpSettings.ini"

        ' writeToFile only appends, so without this delete the new lines would follow the old
        ' contents and the file would grow on every save.
        If System.IO.File.Exists(saveFileName) Then
            System.IO.File.Delete(saveFileName)
        End If
        writeToFile("xbox_ip=" & FTPIP.Text & vbCrLf)
        writeToFile("xbox_port=" & FTPPort.Text & vbCrLf)
        writeToFile("username=" & FTPUsername.Text & vbCrLf)
        writeToFile("password=" & FTPPassword.Text & vbCrLf)
        writeToFile("path_to_mxm=" & FTPPathToMxm.Text & vbCrLf)
        ' This line has no trailing vbCrLf, which ReadLine still returns as a last line. ToString
        ' gives "True" or "False", which CBool in readSettings converts back.
        writeToFile("debug.txt=" & ckDebug.Checked.ToString)

        Me.Close()
    End Sub

    ''' <summary>
    ''' Each call opens, writes and closes the file. Errors only show a message and are not
    ''' rethrown, so saving continues and the form still closes after a failed write.
    ''' </summary>
    Sub writeToFile(ByVal stringToWrite As String)
        Dim objWriter As System.IO.StreamWriter
        Dim filename As String = saveFileName

        Try
            ' AppendText creates the file if it does not exist.
            objWriter = System.IO.File.AppendText(filename)
            objWriter.Write(stringToWrite)
            objWriter.Flush()
        Catch exc As Exception
            MsgBox("File could not be opened or written to." & vbCrLf & "Please verify that the filename is correct, and that you have read permissions for the desired directory." & vbCrLf & vbCrLf & "Exception: " & exc.Message)
        Finally
            If Not objWriter Is Nothing Then
                objWriter.Close()
            End If
        End Try
    End Sub

    Private Sub FTPSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        readSettings()
    End Sub

    Sub readSettings()
        Dim filename As String = "ftpSettings.ini"
        Dim objReader As System.IO.StreamReader

        ' With no file, the fields keep their designer defaults.
        If Not System.IO.File.Exists(filename) Then
            Exit Sub
        End If

        Try
            objReader = System.IO.File.OpenText(filename)
            Dim sLine As String
            Dim iPosition As Integer

            sLine = objReader.ReadLine()
            While Not (sLine Is Nothing)
                'This pulls the value off the line
                iPosition = InStr(sLine, "=", CompareMethod.Text)
                Dim value As String
                Dim setting As String
                ' InStr is 1-based, so with "xbox_port=21" it returns 10: the value is
                ' Substring(10, 2) = "21" and the key is Substring(0, 9) = "xbox_port". A line
                ' with no "=" gives an empty key, which is ignored. Only the first "=" splits, so a
                ' value may itself contain "=".
                value = sLine.Substring(iPosition, sLine.Length - iPosition)
                setting = sLine.Substring(0, Math.Max(iPosition - 1, 0))
                Try
                    Select Case setting.ToLower
                        Case "xbox_ip"
                            FTPIP.Text = value
                        Case "xbox_port"
                            ' Val reads only the leading number, so "21abc" gives 21 and
                            ' non-numeric text gives 0 without throwing.
                            FTPPort.Text = Val(value)
                        Case "username"
                            FTPUsername.Text = value
                        Case "password"
                            FTPPassword.Text = value
                        Case "path_to_mxm"
                            FTPPathToMxm.Text = value
                        Case "debug.txt"
                            ' CBool throws on text that is neither a boolean nor a number. That
                            ' error is caught below, and only this line is skipped.
                            ckDebug.Checked = CBool(value)
                    End Select
                Catch exc As Exception
                    MsgBox("File could not be opened or written to." & vbCrLf & "Please verify that the filename is correct, and that you have read permissions for the desired directory." & vbCrLf & vbCrLf & "Exception: " & exc.Message)
                End Try
                sLine = objReader.ReadLine()
            End While
        Finally
            If Not objReader Is Nothing Then
                objReader.Close()
            End If
        End Try

    End Sub
End Class
