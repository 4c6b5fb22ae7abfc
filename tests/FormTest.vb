<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs in a folder of its own, where the program keeps its working files, and opens
''' the main window as Sub Main does.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    ''' <summary>
    ''' Each instance gets a fresh random folder under the temp path. xUnit builds the class anew
    ''' for every test, so tests never share working files, and Dispose deletes the folder with
    ''' everything in it.
    ''' </summary>
    Protected ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' Field initializers run before the constructor body, so this keeps the directory from before
    ''' the switch to folder, and Dispose restores it.
    ''' </summary>
    Private ReadOnly startFolder As String = Environment.CurrentDirectory
    Private ReadOnly forms As New List(Of Form)

    ''' <summary>
    ''' The assertions in FormTests are traced from these values: FTPPriority BelowNormal gives
    ''' index 2, UseCelsius TRUE gives index 0, UseDHCP FALSE gives index 1, and bob's empty Root
    ''' and the escaped ampersand cover their own cases.
    ''' </summary>
    Public Const Sample As String = "<MXM>" & _
        "<Main><SkinsPath>E:\Skins</SkinsPath><DiscTitle>Tom &amp; Jerry</DiscTitle><AllowVideoSound>FALSE</AllowVideoSound></Main>" & _
        "<Preferences><UseCelsius>TRUE</UseCelsius><FTPPriority>BelowNormal</FTPPriority><TimeFormat>2</TimeFormat><UseEuroNumbers>true</UseEuroNumbers></Preferences>" & _
        "<Network><UseDHCP>FALSE</UseDHCP></Network>" & _
        "<FTPServer><ServerPort>2121</ServerPort>" & _
        "<User><Name>ann</Name><Password>a1</Password><Root>E:\</Root></User>" & _
        "<User><Name>bob</Name><Password>b2</Password><Root></Root></User></FTPServer>" & _
        "<Newsfeed Name=""One""><URL>http://one/</URL><Global>TRUE</Global><RotateChannels>FALSE</RotateChannels><UpdateIntervalMin>5</UpdateIntervalMin><RotateItemInterval>7</RotateItemInterval></Newsfeed>" & _
        "<Newsfeed Name=""Two""><URL>http://two/</URL><Global>FALSE</Global><RotateChannels>TRUE</RotateChannels><UpdateIntervalMin>20</UpdateIntervalMin><RotateItemInterval>30</RotateItemInterval></Newsfeed>" & _
        "</MXM>"

    ''' <summary>
    ''' The current directory belongs to the whole process, so the assembly attribute above turns
    ''' off parallel tests.
    ''' </summary>
    Protected Sub New()
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
    End Sub

    ''' <summary>
    ''' Every window opened here goes into forms, so Dispose closes it even when an assertion fails
    ''' first.
    ''' </summary>
    Protected Function Open(Of T As {Form, New})(Optional ByVal owner As Form = Nothing) As T
        Dim window As New T
        forms.Add(window)
        window.Show(owner)
        Return window
    End Function

    Protected Function OpenWithSample() As tordaNo
        File.WriteAllText("sample.xml", Sample)
        Dim main As tordaNo = Open(Of tordaNo)()
        main.parseXML("sample.xml")
        Return main
    End Function

    ' Answers the message box with this title when it opens, as a user clicking its button would.
    Protected Shared Sub Answer(ByVal title As String, ByVal result As DialogResult)
        Dim clicker As New Timer
        clicker.Interval = 100
        AddHandler clicker.Tick, Sub()
                                     For Each box As Form In Application.OpenForms
                                         If box.Text = title Then
                                             clicker.Dispose()
                                             box.DialogResult = result
                                             Exit Sub
                                         End If
                                     Next
                                 End Sub
        clicker.Start()
    End Sub

    ''' <summary>
    ''' Joins each item's subitem texts with a bar, so a row with fewer subitems is shorter: bob's
    ''' user row gives bob|b2.
    ''' </summary>
    Protected Shared Function Rows(ByVal list As ListView) As String()
        Dim result As New List(Of String)
        For Each item As ListViewItem In list.Items
            Dim cells As New List(Of String)
            For Each cell As ListViewItem.ListViewSubItem In item.SubItems
                cells.Add(cell.Text)
            Next
            result.Add(String.Join("|", cells))
        Next
        Return result.ToArray()
    End Function

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        For Each window As Form In forms
            window.Dispose()
        Next
        ' The process leaves the folder before the folder is deleted.
        Environment.CurrentDirectory = startFolder
        Directory.Delete(folder, True)
    End Sub
End Class
