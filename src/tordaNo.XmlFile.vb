' Loads an MXM XML settings file into the form's controls and writes the controls back out as the
' same kind of XML. parseXML walks each section element under the root, using the form fields
' config and nodeIndex as a cursor that searchTag both reads and advances. searchTag picks how to
' apply a value by the runtime type of the control found in buttonNamesOBJ. FileWrite compares
' each registered control with a fresh designer-default form, writes only changed values plus the
' user and newsfeed lists, and hands the text to writeToFile, which appends to saveFileName. The
' user and newsfeed list views are also edited directly through the dialogs and the "Modify:"
' group.
Imports Chilkat
Partial Public Class tordaNo
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    Private Sub menu_LoadXML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu_LoadXML.Click
        Dim fileName As String

        Dim openFileDialog As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()

        openFileDialog.InitialDirectory = "c:\"
        openFileDialog.Filter = "MXM XML files (*.xml)|*.xml|All files (*.*)|*.*"
        openFileDialog.FilterIndex = 1
        openFileDialog.RestoreDirectory = True

        If openFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            fileName = openFileDialog.FileName
        End If

        ' A cancelled dialog leaves fileName Nothing. In VB an empty string also compares equal to
        ' Nothing, so either case stops before parsing.
        If fileName = Nothing Then
            Exit Sub
        End If

        parseXML(fileName)
    End Sub

    Public Sub parseXML(ByVal fileName As String)
        Dim rootNode As New Chilkat.Xml

        ' A file that cannot be read as XML leaves the form as it was.
        If Not rootNode.LoadXmlFile(fileName) Then
            MsgBox("File could not be opened or is not valid XML: " + fileName)
            Exit Sub
        End If
        ' Both lists are filled by appending in searchTag, so they are emptied only after the file
        ' has loaded, and a reload does not duplicate rows.
        FTPServerUser.Items.Clear()
        NewsfeedNewsFeed.Items.Clear()

        ' config is a form field shared with searchTag. Its first child is the first section under
        ' the document root, and the outer loop moves across sibling sections.
        config = rootNode.FirstChild()

        'Searches all nodes (siblings) in the config node.
        Do Until config Is Nothing
            ' searchTag, not this loop, increments nodeIndex, so every path through the inner loop
            ' must call it or exit.
            nodeIndex = 0
            'Search through the chidren nodes
            Do While nodeIndex < config.NumChildren
                'When we find the tag in the button array, add it.
                Dim currentTag As String
                Dim currentObject As Object

                currentTag = config.GetChild(nodeIndex).Tag
                ' The lookup key is section tag plus child tag in lower case. For example, section
                ' "Preferences" with child "UseCelsius" gives "preferencesusecelsius", and its
                ' index in buttonNamesSTR selects the matching control in buttonNamesOBJ.
                currentObject = buttonNamesOBJ(Array.IndexOf(buttonNamesSTR, (config.Tag + config.GetChild(nodeIndex).Tag).ToLower))

                'If we are searching the newsfeed
                If config.Tag.ToUpper = "NEWSFEED" Then
                    ' A Newsfeed section is one list row rather than one control per child. It is
                    ' handled once with key "newsfeednewsfeed" and the tag "Newsfeed", and then
                    ' the loop leaves for the next sibling.
                    currentTag = config.Tag
                    currentObject = buttonNamesOBJ(Array.IndexOf(buttonNamesSTR, (config.Tag.ToLower + config.Tag.ToLower)))
                    searchTag(currentTag, currentObject)
                    Exit Do
                End If

                searchTag(currentTag, currentObject)
            Loop
            config = config.NextSibling()
        Loop

        'These options can be edited from the GUI.
        If FTPServerUser.Items.Count = 0 Then
            Dim FTPxbox As New ListViewItem("xbox")
            FTPxbox.SubItems.Add("xbox")
            FTPServerUser.Items.Add(FTPxbox)
        End If
    End Sub

    Public Sub searchTag(ByVal tagToSearch As String, ByVal buttonToEdit As Object)
        Dim countChildren As Integer
        Dim currentValue As String
        Dim currentObject As String
        Dim i As Integer
        Dim listViewData As ListViewItem
        Dim listViewNewsfeed As ListViewItem
        Dim objectSwitch As String
        Dim buttonSwitch As String

        ' The control is late-bound as Object, so the branch is chosen from its runtime type name,
        ' such as "TEXTBOX" or "NUMERICUPDOWN".
        objectSwitch = buttonToEdit.GetType().Name.ToUpper

        'If we have a Textbox, set the users input to the text box
        If objectSwitch = "TEXTBOX" Then
            buttonToEdit.Text = config.GetChildContent(tagToSearch)
            'If we have a Checkbox, change the check state.
        ElseIf objectSwitch = "CHECKBOX" Then
            ' Only the text "true", in any letter case, checks the box; any other content,
            ' including an empty one, unchecks it.
            If config.GetChildContent(tagToSearch).ToUpper = "TRUE" Then
                buttonToEdit.CheckState = CheckState.Checked
            Else
                buttonToEdit.CheckState = CheckState.Unchecked
            End If
            'If we have a ComboBox, change the index to the value id
        ElseIf objectSwitch = "COMBOBOX" Then
            ' Text names and digits map onto the same indexes, so "BELOWNORMAL" and "2" both
            ' select index 2, and "TRUE" selects 0. Content that matches none of these leaves the
            ' current selection unchanged.
            currentValue = config.GetChildContent(tagToSearch).ToUpper
            If currentValue = "TRUE" Or currentValue = "LOWEST" Or currentValue = "0" Then buttonToEdit.SelectedIndex = 0
            If currentValue = "FALSE" Or currentValue = "LOW" Or currentValue = "1" Then buttonToEdit.SelectedIndex = 1
            If currentValue = "BELOWNORMAL" Or currentValue = "2" Then buttonToEdit.SelectedIndex = 2
            If currentValue = "NORMAL" Or currentValue = "3" Then buttonToEdit.SelectedIndex = 3
            If currentValue = "ABOVENORMAL" Then buttonToEdit.SelectedIndex = 4
            If currentValue = "HIGH" Then buttonToEdit.SelectedIndex = 5
            If currentValue = "HIGHEST" Then buttonToEdit.SelectedIndex = 6
            'If we have a ListView, add it to the listview
        ElseIf objectSwitch = "LISTVIEW" Then
            buttonSwitch = tagToSearch.ToUpper
            If buttonSwitch = "USER" Then
                countChildren = config.GetChildWithTag(tagToSearch).NumChildren
                i = 0
                ' A user row has three columns, name, password and root. SubItems(0) is the item's
                ' own text, so two extra sub-items are added.
                listViewData = New ListViewItem("")
                listViewData.SubItems.Add("")
                listViewData.SubItems.Add("")
                Do While i <= countChildren - 1
                    ' GetChildWithTag returns the first child tagged User. Earlier users have
                    ' already been renamed "user_p", so this is the user at nodeIndex.
                    currentObject = config.GetChildWithTag(tagToSearch).GetChild(i).Tag.ToUpper
                    currentValue = config.GetChildWithTag(tagToSearch).GetChild(i).Content
                    Select Case currentObject
                        Case "NAME"
                            listViewData.SubItems(0).Text = currentValue
                        Case "PASSWORD"
                            listViewData.SubItems(1).Text = currentValue
                        Case "ROOT"
                            If currentValue = "" Then
                                ' An empty root removes the third column. FileWrite writes an
                                ' empty Root for any row with only two columns.
                                listViewData.SubItems.RemoveAt(2)
                            Else
                                listViewData.SubItems(2).Text = currentValue
                            End If
                    End Select
                    i += 1
                Loop
                ' Renaming the processed User element lets the next call's GetChildWithTag("User")
                ' reach the following User element in the same section.
                config.GetChild(nodeIndex).Tag = "user_p"
                buttonToEdit.Items.Add(listViewData)

            ElseIf buttonSwitch = "NEWSFEED" Then
                ' Attribute 0 is taken as the feed name, which is the Name attribute FileWrite
                ' writes. The five child values fill columns 1 to 5 in the order that
                ' NewsfeedModify_Changed and FileWrite use.
                listViewNewsfeed = New ListViewItem(config.GetAttributeValue(0))
                listViewNewsfeed.SubItems.Add(config.GetChildContent("URL"))
                listViewNewsfeed.SubItems.Add(config.GetChildContent("Global"))
                listViewNewsfeed.SubItems.Add(config.GetChildContent("RotateChannels"))
                listViewNewsfeed.SubItems.Add(config.GetChildContent("UpdateIntervalMin"))
                listViewNewsfeed.SubItems.Add(config.GetChildContent("RotateItemInterval"))

                config.Tag = "Newsfeed_p"
                buttonToEdit.Items.Add(listViewNewsfeed)
            End If
        ElseIf objectSwitch = "NUMERICUPDOWN" Then
            ' Val reads the leading number, so "15min" gives 15 and empty content gives 0.
            buttonToEdit.Value = Val(config.GetChildContent(tagToSearch))
        End If
        ' Advancing the shared index here is what moves parseXML's inner loop to the next child.
        nodeIndex += 1
    End Sub

    'Functions required to edit the contents of the listview.
    Public Sub NewsFeedNewsFeed_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NewsfeedNewsFeed.SelectedIndexChanged
        ' With no focused feed there is nothing to edit, so the "Modify:" group is hidden.
        If NewsfeedNewsFeed.FocusedItem Is Nothing Then
            gbNewsModify.Visible = False
            Exit Sub
        End If

        gbNewsModify.Visible = True

        gbNewsModify.Text = "Modify: " + NewsfeedNewsFeed.FocusedItem.SubItems(0).Text

        Dim currentIndex As Integer = NewsfeedNewsFeed.FocusedItem.Index

        ' Setting these editors raises NewsfeedModify_Changed, which writes each value back into
        ' the same focused row.
        tNewsName.Text = NewsfeedNewsFeed.FocusedItem.SubItems(0).Text
        NewsfeedURL.Text = NewsfeedNewsFeed.FocusedItem.SubItems(1).Text

        If NewsfeedNewsFeed.FocusedItem.SubItems(2).Text.ToUpper = "TRUE" Then
            NewsfeedGlobal.CheckState = CheckState.Checked
        Else
            NewsfeedGlobal.CheckState = CheckState.Unchecked
        End If

        If NewsfeedNewsFeed.FocusedItem.SubItems(3).Text.ToUpper = "TRUE" Then
            NewsfeedRotateChannels.CheckState = CheckState.Checked
        Else
            NewsfeedRotateChannels.CheckState = CheckState.Unchecked
        End If

        NewsfeedUpdateIntervalMin.Value = Val(NewsfeedNewsFeed.FocusedItem.SubItems(4).Text)
        NewsfeedRotateItemInterval.Value = Val(NewsfeedNewsFeed.FocusedItem.SubItems(5).Text)
    End Sub

    ' An edit in the "Modify:" group goes back to the matching column of the focused feed.
    Private Sub NewsfeedModify_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles tNewsName.TextChanged, NewsfeedURL.TextChanged, NewsfeedGlobal.CheckedChanged, NewsfeedRotateChannels.CheckedChanged, NewsfeedUpdateIntervalMin.ValueChanged, NewsfeedRotateItemInterval.ValueChanged
        If NewsfeedNewsFeed.FocusedItem Is Nothing Then Exit Sub
        ' The sender's position in this array is the column it edits. For example, NewsfeedGlobal
        ' is at position 2 and edits the Global column.
        Dim column As Integer = Array.IndexOf(New Object() {tNewsName, NewsfeedURL, NewsfeedGlobal, NewsfeedRotateChannels, NewsfeedUpdateIntervalMin, NewsfeedRotateItemInterval}, sender)

        If TypeOf sender Is CheckBox Then
            ' Check boxes store "TRUE" or "FALSE", the form that searchTag and the selection
            ' handler test for.
            NewsfeedNewsFeed.FocusedItem.SubItems(column).Text = sender.Checked.ToString.ToUpper
        ElseIf TypeOf sender Is NumericUpDown Then
            NewsfeedNewsFeed.FocusedItem.SubItems(column).Text = sender.Value.ToString
        Else
            NewsfeedNewsFeed.FocusedItem.SubItems(column).Text = sender.Text
        End If
        gbNewsModify.Text = "Modify: " + tNewsName.Text
    End Sub

    Public Sub bAddUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAddUser.Click
        Dim addUserForm As New addUser
        ' The dialog receives this form through mainForm and runs modally, so the list is not
        ' touched here.
        addUserForm.mainForm = Me
        addUserForm.ShowDialog(Me)
    End Sub

    Public Sub bDelUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bDelUser.Click
        If Not FTPServerUser.FocusedItem Is Nothing Then
            ' Deletion applies only to the focused row and only after OK is pressed.
            Dim result As MsgBoxResult = MsgBox("Delete User: " + FTPServerUser.FocusedItem.SubItems(0).Text, MsgBoxStyle.OKCancel, "Delete User?")
            If result = MsgBoxResult.Ok Then FTPServerUser.FocusedItem.Remove()
        End If
    End Sub

    Public Sub bAddFeed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bAddFeed.Click
        Dim addNewsFeedForm As New addNewsFeed
        addNewsFeedForm.mainForm = Me
        addNewsFeedForm.ShowDialog(Me)
    End Sub

    Private Sub bDelNewsfeed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bDelNewsfeed.Click
        If Not NewsfeedNewsFeed.FocusedItem Is Nothing Then
            Dim result As MsgBoxResult = MsgBox("Delete Newsfeed: " + NewsfeedNewsFeed.FocusedItem.SubItems(0).Text, MsgBoxStyle.OKCancel, "Delete Newsfeed?")

            If result = MsgBoxResult.Ok Then NewsfeedNewsFeed.FocusedItem.Remove()
        End If
    End Sub

    '******saveFile Save button function
    Private Sub menu_SaveXML_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menu_SaveXML.Click

        Dim SaveFileDialog As New SaveFileDialog

        SaveFileDialog.InitialDirectory = "c:\"
        SaveFileDialog.Filter = "MXM XML files (*.xml)|*.xml|All files (*.*)|*.*"
        SaveFileDialog.FilterIndex = 1
        SaveFileDialog.RestoreDirectory = True
        ' saveFileName is the form's field, which other jobs set too: a cancelled dialog leaves it Nothing.
        saveFileName = Nothing
        If SaveFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            saveFileName = SaveFileDialog.FileName
            ' writeToFile appends, so an existing file is deleted first to keep old content out of
            ' the result.
            If IO.File.Exists(saveFileName) Then
                IO.File.Delete(saveFileName)
            End If
        End If

        If saveFileName = Nothing Then
            Exit Sub
        End If

        FileWrite(saveFileName)

    End Sub

    '******write to file function
    Public Sub writeToFile(ByVal stringToWrite As String)
        Dim sFile As System.IO.StreamWriter
        Dim sFileName As String = saveFileName
        Try
            'Append text to a file.
            sFile = IO.File.AppendText(sFileName)
            sFile.Write(stringToWrite)
            sFile.Flush()
        Catch ex As Exception
            MsgBox("File could not be opened or written to." + vbCrLf + _
            "Please verify that the filename is correct, and that you have read permissions for the desired directory." + vbCrLf + vbCrLf + _
            "Exception: " + ex.Message)
        Finally
            'Close the stream.
            If Not sFile Is Nothing Then
                sFile.Close()
            End If
        End Try
    End Sub

    '******write the form to fileName as MXM XML; a setting still at the designer's default is left out
    Public Sub FileWrite(ByVal fileName As String)
        ' A new, never-shown instance of this form holds the designer's initial values, which
        ' every control's current value is compared against.
        Dim defaults As New tordaNo
        Dim root As New XElement("MXM")
        Dim item As ListViewItem
        Dim i As Integer

        ' The output file is set and cleared here as well, so FileWrite also works when it is
        ' called without the save dialog.
        saveFileName = fileName
        If IO.File.Exists(saveFileName) Then
            IO.File.Delete(saveFileName)
        End If

        For Each section As String In New String() {"Main", "Preferences", "Overrides", "Network", "FTPServer", "Music"}
            Dim sectionNode As New XElement(section)
            ' Only entries before the first Nothing slot in buttonNamesOBJ are scanned.
            For i = 0 To Array.IndexOf(buttonNamesOBJ, Nothing) - 1
                Dim setting As Control = buttonNamesOBJ(i)
                ' A control registered twice is written once; the lists are written below.
                If setting.Name.StartsWith(section) And Not TypeOf setting Is ListView And Array.IndexOf(buttonNamesOBJ, setting) = i Then
                    Dim value As String = settingValue(setting)
                    If value <> settingValue(defaults.Controls.Find(setting.Name, True)(0)) Then
                        ' The element name is the control name without its section prefix. For
                        ' example, PreferencesUseCelsius becomes UseCelsius inside a Preferences
                        ' element, which is the section and child pair parseXML joins back into
                        ' the lookup key.
                        sectionNode.Add(New XElement(setting.Name.Substring(section.Length), value))
                    End If
                End If
            Next
            If section = "FTPServer" Then
                For Each item In FTPServerUser.Items
                    sectionNode.Add(New XElement("User", New XElement("Name", item.SubItems(0).Text), New XElement("Password", item.SubItems(1).Text), _
                        New XElement("Root", If(item.SubItems.Count > 2, item.SubItems(2).Text, ""))))
                Next
            End If
            ' A section with no changed values and no users is left out entirely.
            If sectionNode.HasElements Then root.Add(sectionNode)
        Next

        For Each item In NewsfeedNewsFeed.Items
            Dim feed As New XElement("Newsfeed", New XAttribute("Name", item.SubItems(0).Text))
            For i = 1 To 5
                ' Index 0 of the name array is never used, so column i is written under the i-th
                ' name, from URL through RotateItemInterval.
                feed.Add(New XElement(New String() {"", "URL", "Global", "RotateChannels", "UpdateIntervalMin", "RotateItemInterval"}(i), item.SubItems(i).Text))
            Next
            root.Add(feed)
        Next
        ' The defaults form is no longer needed once all comparisons are done, so it is disposed
        ' before writing.
        defaults.Dispose()

        writeToFile(root.ToString() + vbNewLine)
    End Sub

    ' A setting's value as FileWrite writes it, in a form that searchTag reads back.
    Private Function settingValue(ByVal setting As Object) As String
        ' Every branch returns text that searchTag maps back to the same state. For example, a
        ' checked box gives "TRUE", which re-checks it on load.
        If TypeOf setting Is CheckBox Then Return setting.Checked.ToString.ToUpper
        If TypeOf setting Is ComboBox Then
            ' Removing spaces turns a two-word entry into one of the joined names searchTag
            ' compares, such as BELOWNORMAL.
            If setting.Name = "PreferencesFTPPriority" Then Return setting.Text.Replace(" ", "")
            ' These two boxes are saved as "TRUE" for index 0 and "FALSE" otherwise, which
            ' searchTag maps back to indexes 0 and 1.
            If setting.Name = "PreferencesUseCelsius" Or setting.Name = "NetworkUseDHCP" Then Return (setting.SelectedIndex = 0).ToString.ToUpper
            ' Other combo boxes are saved as their index digits, so index 3 is written as "3".
            Return setting.SelectedIndex.ToString
        End If
        Return setting.Text
    End Function

End Class 'tordaNo
