' Stands in for the Chilkat library's Ftp class, which no registry here serves: only the members
' that tordaNo calls, as a plain FTP client over TcpClient (passive mode, binary transfers).
' Each call returns True or False; LastErrorText says why the last failed call failed.
Imports System.IO
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions

Public Class Ftp
    Public Hostname As String
    Public Port As Integer = 21
    Public Username As String
    Public Password As String
    ''' <summary>
    ''' Here only a failed call sets this text, and a later success leaves it unchanged; Chilkat's
    ''' own LastErrorText instead reports on the most recent method call, whether it succeeded or
    ''' not.
    ''' </summary>
    Public LastErrorText As String = ""

    Private connection As TcpClient
    Private reader As StreamReader
    Private writer As StreamWriter
    Private lastReply As String

    ' Connects and logs in.
    Public Function Connect() As Boolean
        Disconnect()
        Try
            connection = New TcpClient(Hostname, Port)
            reader = New StreamReader(connection.GetStream(), New UTF8Encoding(False))
            writer = New StreamWriter(connection.GetStream(), New UTF8Encoding(False))
            writer.NewLine = vbCrLf
            writer.AutoFlush = True
            If Not Send(Nothing, "2") OrElse Not Send("USER " & Username, "23") Then Return False
            If lastReply.StartsWith("331") Then Return Send("PASS " & Password, "2")
            Return True
        Catch ex As Exception
            LastErrorText = ex.Message
            Return False
        End Try
    End Function

    Public Sub Disconnect()
        If connection Is Nothing Then Exit Sub
        Try
            Send("QUIT", "2")
        Catch
        End Try
        connection.Close()
        connection = Nothing
    End Sub

    Public Function ChangeRemoteDir(ByVal dir As String) As Boolean
        Return Send("CWD " & dir, "2")
    End Function

    Public Function DeleteRemoteFile(ByVal name As String) As Boolean
        Return Send("DELE " & name, "2")
    End Function

    Public Function RenameRemoteFile(ByVal oldName As String, ByVal newName As String) As Boolean
        Return Send("RNFR " & oldName, "3") AndAlso Send("RNTO " & newName, "2")
    End Function

    Public Function GetFile(ByVal remote As String, ByVal local As String) As Boolean
        Return Transfer("RETR " & remote, local, False)
    End Function

    Public Function PutFile(ByVal local As String, ByVal remote As String) As Boolean
        Return Transfer("STOR " & remote, local, True)
    End Function

    ' Sends a command (none for the greeting) and reads the reply: True when its code starts with
    ' one of the expected digits.
    Private Function Send(ByVal command As String, ByVal expected As String) As Boolean
        If connection Is Nothing Then
            LastErrorText = "Not connected"
            Return False
        End If
        Try
            If command IsNot Nothing Then writer.WriteLine(command)
            lastReply = reader.ReadLine()
            ' A reply of several lines starts with "nnn-" and ends with "nnn ".
            Do While lastReply IsNot Nothing AndAlso Regex.IsMatch(lastReply, "^\d{3}-")
                Dim code As String = lastReply.Substring(0, 3)
                Do
                    lastReply = reader.ReadLine()
                Loop Until lastReply Is Nothing OrElse lastReply.StartsWith(code & " ")
            Loop
        Catch ex As IOException
            lastReply = Nothing
        End Try
        If lastReply = "" Then lastReply = "Connection closed"
        If expected.IndexOf(lastReply.Substring(0, 1)) >= 0 Then Return True
        LastErrorText = If(command, "Greeting") & ": " & lastReply
        Return False
    End Function

    Private Function Transfer(ByVal command As String, ByVal local As String, ByVal upload As Boolean) As Boolean
        Try
            If Not Send("TYPE I", "2") OrElse Not Send("PASV", "2") Then Return False
            Dim address As Match = Regex.Match(lastReply, "(\d+),(\d+),(\d+),(\d+),(\d+),(\d+)")
            Dim numbers(5) As String
            For i As Integer = 0 To 5
                numbers(i) = address.Groups(i + 1).Value
            Next
            Using data As New TcpClient(String.Join(".", numbers, 0, 4), CInt(numbers(4)) * 256 + CInt(numbers(5)))
                Using stream As NetworkStream = data.GetStream()
                    If upload Then
                        Using source As FileStream = File.OpenRead(local)
                            If Not Send(command, "1") Then Return False
                            source.CopyTo(stream)
                        End Using
                    Else
                        If Not Send(command, "1") Then Return False
                        Using target As FileStream = File.Create(local)
                            stream.CopyTo(target)
                        End Using
                    End If
                End Using
            End Using
            Return Send(Nothing, "2")
        Catch ex As Exception
            LastErrorText = command & ": " & ex.Message
            Return False
        End Try
    End Function
End Class
