Imports System.ComponentModel
Imports System.Security.Cryptography
Imports Microsoft.VisualBasic.FileIO

Partial Public Class tordaNo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared with Dim at class level, so it is private. Because the class is Partial, code in
    ''' any part of tordaNo can still use it. It is Nothing until something assigns it, so its
    ''' members can be called only after that.
    ''' </summary>
    Dim config As Chilkat.Xml
    ''' <summary>
    ''' A ListViewItem can belong to only one ListView at a time. Adding an item that is already in
    ''' a list throws, so reusing this field for another row needs a new item or a Clone.
    ''' </summary>
    Dim addNewUser As ListViewItem
    ''' <summary>
    ''' Starts as Nothing until assigned, so calling a String method on it before then throws
    ''' NullReferenceException.
    ''' </summary>
    Dim saveFileName As String

    'FTP values
    Dim FTPXBoxIP As String
    ''' <summary>
    ''' The port is kept as text, so it has to be parsed to a number before it can be used to
    ''' connect.
    ''' </summary>
    Dim FTPPort As String
    ''' <summary>
    ''' These FTP values, like the ones above, are plain String fields that start as Nothing until
    ''' something assigns them.
    ''' </summary>
    Dim FTPUser As String
    Dim FTPPass As String
    Dim FTPPath As String
    ''' <summary>
    ''' Boolean fields start as False, so this mode is off until code sets it to True.
    ''' </summary>
    Dim DEBUGFTP As Boolean ' for live FTP debug mode

    ''' <summary>
    ''' An IContainer groups components so they can be disposed together. Disposing the container
    ''' disposes every component that was added to it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Windows Forms needs a single-threaded apartment on the UI thread. Without it, COM-backed
    ''' features such as the clipboard, drag and drop and the common file dialogs fail or throw.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        ' Run shows the form and pumps messages on this thread until the form closes. Main
        ' returns, and the process ends, only after that.
        Application.Run(New tordaNo)
    End Sub 'Main

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses. Assigning a new
    ''' control to one of these fields moves those handlers from the old control to the new one.
    ''' </summary>
    Friend WithEvents FTPServerUser As System.Windows.Forms.ListView
    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, not only from this
    ''' form.
    ''' </summary>
    Friend WithEvents NewsfeedNewsFeed As System.Windows.Forms.ListView
    ''' <summary>
    ''' A ColumnHeader appears only after it is added to a ListView's Columns collection. Its
    ''' position there, not its field name, decides which SubItems index holds its cells, and index
    ''' 0 is the item's own text.
    ''' </summary>
    Friend WithEvents URL As System.Windows.Forms.ColumnHeader
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem7 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A MainMenu appears only once it is assigned to the form's Menu property. Each MenuItem, such
    ''' as MenuItem1 or menu_Exit, shows only after it is added to the menu's MenuItems or to a
    ''' parent item's MenuItems.
    ''' </summary>
    Friend WithEvents renroRex_Menu As System.Windows.Forms.MainMenu
    Friend WithEvents lURL As System.Windows.Forms.Label
    ''' <summary>
    ''' A ToolTip shows text for a control only after SetToolTip is called with that control. One
    ''' ToolTip instance can serve many controls.
    ''' </summary>
    Friend WithEvents renroRex_ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents menu_Exit As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' A TabPage is shown only after it is added to a TabControl's TabPages collection, such as
    ''' that of tabMXM. The order in that collection sets the order of the tabs on screen.
    ''' </summary>
    Friend WithEvents tMain As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MainLoadSkin As System.Windows.Forms.TextBox
    Friend WithEvents MainDiscSubtitle As System.Windows.Forms.TextBox
    Friend WithEvents MainDiscTitle As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MainSkinsPath As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Checked is a Boolean. CheckState adds an Indeterminate value only when ThreeState is True.
    ''' </summary>
    Friend WithEvents MainAllowVideoSound As System.Windows.Forms.CheckBox
    Friend WithEvents MainRemoveInvalid As System.Windows.Forms.CheckBox
    Friend WithEvents lMinute As System.Windows.Forms.Label
    Friend WithEvents MainRemoveDuplicates As System.Windows.Forms.CheckBox
    Friend WithEvents lLoadSkin As System.Windows.Forms.Label
    Friend WithEvents lDiscSubTitle As System.Windows.Forms.Label
    Friend WithEvents lSeconds As System.Windows.Forms.Label
    Friend WithEvents lDiscTitle As System.Windows.Forms.Label
    Friend WithEvents lSkinsPath As System.Windows.Forms.Label
    Friend WithEvents tPref1 As System.Windows.Forms.TabPage
    Friend WithEvents lNewsName As System.Windows.Forms.Label
    Friend WithEvents lClockIP As System.Windows.Forms.Label
    Friend WithEvents NewsfeedGlobal As System.Windows.Forms.CheckBox
    Friend WithEvents PreferencesDateSepChar As System.Windows.Forms.TextBox
    Friend WithEvents NewsfeedRotateChannels As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' NumericUpDown.Value is a Decimal kept between Minimum and Maximum, which default to 0 and
    ''' 100. Assigning a value outside that range in code throws ArgumentOutOfRangeException, so a
    ''' value read in from elsewhere must lie in range before it is assigned.
    ''' </summary>
    Friend WithEvents NewsfeedUpdateIntervalMin As System.Windows.Forms.NumericUpDown
    Friend WithEvents NewsfeedRotateItemInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents NewsfeedURL As System.Windows.Forms.TextBox
    Friend WithEvents MusicUseMusic As System.Windows.Forms.CheckBox
    Friend WithEvents bConnect As System.Windows.Forms.Button
    Friend WithEvents MusicGlobal As System.Windows.Forms.CheckBox
    Friend WithEvents bUpload As System.Windows.Forms.Button
    Friend WithEvents MusicRandom As System.Windows.Forms.CheckBox
    Friend WithEvents MusicDirectory As System.Windows.Forms.TextBox
    Friend WithEvents FTPServerAllowAnon As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Unlike the NumericUpDown fields, a TextBox accepts any text, so this port arrives as a
    ''' string. It has to be converted and kept within the TCP range of 0 to 65535. For example,
    ''' "2121" parses to 2121 with Integer.TryParse, while "21a" makes TryParse return False.
    ''' </summary>
    Friend WithEvents FTPServerServerPort As System.Windows.Forms.TextBox
    Friend WithEvents FTPServerAnonRoot As System.Windows.Forms.TextBox
    Friend WithEvents NetworkIP As System.Windows.Forms.TextBox
    Friend WithEvents NetworkDefaultGateway As System.Windows.Forms.TextBox
    Friend WithEvents MenuItem4 As System.Windows.Forms.MenuItem
    Friend WithEvents NetworkSubnetMask As System.Windows.Forms.TextBox
    Friend WithEvents NetworkDNS1 As System.Windows.Forms.TextBox
    Friend WithEvents NetworkDNS2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' For a ComboBox, SelectedIndex is -1 and SelectedItem is Nothing when no entry is chosen.
    ''' Code that reads this field or the other ComboBox fields has to handle that case.
    ''' </summary>
    Friend WithEvents NetworkUseDHCP As System.Windows.Forms.ComboBox
    Friend WithEvents OverridesPreviewSuspendMusic As System.Windows.Forms.CheckBox
    Friend WithEvents OverridesPreviewEnableSound As System.Windows.Forms.CheckBox
    Friend WithEvents OverridesForceGlobalMusic As System.Windows.Forms.CheckBox
    Friend WithEvents OverridesForceLocalMusic As System.Windows.Forms.CheckBox
    Friend WithEvents OverridesForceRandomMusic As System.Windows.Forms.CheckBox
    Friend WithEvents PreferencesSynchronizeClock As System.Windows.Forms.CheckBox
    Friend WithEvents PreferencesDeepMultiSearch As System.Windows.Forms.CheckBox
    Friend WithEvents PreferencesAutoloadMulti As System.Windows.Forms.CheckBox
    Friend WithEvents PreferencesAutoLaunchGame As System.Windows.Forms.CheckBox
    Friend WithEvents menu_LoadXML As System.Windows.Forms.MenuItem
    Friend WithEvents menu_SaveXML As System.Windows.Forms.MenuItem
    Friend WithEvents PreferencesAutoLaunchMovie As System.Windows.Forms.CheckBox
    Friend WithEvents FTPSettings As System.Windows.Forms.MenuItem
    Friend WithEvents FTP_GetMXM As System.Windows.Forms.MenuItem
    Friend WithEvents PreferencesDVDPlayer As System.Windows.Forms.TextBox
    Friend WithEvents FTP_SendMXM As System.Windows.Forms.MenuItem
    Friend WithEvents About_Menu As System.Windows.Forms.MenuItem
    Friend WithEvents PreferencesDVDPlayerCommandLine As System.Windows.Forms.TextBox
    Friend WithEvents PreferencesUseCelsius As System.Windows.Forms.ComboBox
    Friend WithEvents PreferencesDateFormat As System.Windows.Forms.ComboBox
    Friend WithEvents PreferencesTimeFormat As System.Windows.Forms.ComboBox
    Friend WithEvents PreferencesTimeServerIP As System.Windows.Forms.TextBox
    Friend WithEvents PreferencesNickname As System.Windows.Forms.TextBox
    Friend WithEvents PreferencesFTPPriority As System.Windows.Forms.ComboBox
    Friend WithEvents PreferencesUseEuroNumbers As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' SelectedIndex gives the position of the current page in TabPages, or -1 when no tab is
    ''' selected.
    ''' </summary>
    Friend WithEvents tabMXM As System.Windows.Forms.TabControl
    Friend WithEvents RotateItemInterval As System.Windows.Forms.ColumnHeader
    Friend WithEvents UpdateIntervalMin As System.Windows.Forms.ColumnHeader
    Friend WithEvents RotateChannels As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The brackets let the reserved word Global be used as a field name. An unqualified reference
    ''' to this field needs them too.
    ''' </summary>
    Friend WithEvents [Global] As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Like the other ColumnHeader fields, this one maps to a SubItems index by its position in the
    ''' ListView's Columns collection, not by its name.
    ''' </summary>
    Friend WithEvents NewFeedName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lFTPPriority As System.Windows.Forms.Label
    Friend WithEvents lNickname As System.Windows.Forms.Label
    Friend WithEvents lTimeSep As System.Windows.Forms.Label
    Friend WithEvents bAddFeed As System.Windows.Forms.Button
    Friend WithEvents lTimeFormat As System.Windows.Forms.Label
    Friend WithEvents lDateSep As System.Windows.Forms.Label
    Friend WithEvents lDateFormat As System.Windows.Forms.Label
    Friend WithEvents bDelNewsfeed As System.Windows.Forms.Button
    Friend WithEvents lDVDCommandLine As System.Windows.Forms.Label
    Friend WithEvents lDVDPlayer As System.Windows.Forms.Label
    Friend WithEvents lTempDisplay As System.Windows.Forms.Label
    Friend WithEvents tNewsName As System.Windows.Forms.TextBox
    Friend WithEvents tOverrides As System.Windows.Forms.TabPage
    Friend WithEvents tNetwork As System.Windows.Forms.TabPage
    ''' <summary>
    ''' A GroupBox frames its child controls. Setting its Enabled to False also disables every
    ''' control inside it.
    ''' </summary>
    Friend WithEvents gbNewsModify As System.Windows.Forms.GroupBox
    Friend WithEvents tNewsfeed As System.Windows.Forms.TabPage
    Friend WithEvents lMusicDir As System.Windows.Forms.Label
    Friend WithEvents lIPType As System.Windows.Forms.Label
    Friend WithEvents tMusic As System.Windows.Forms.TabPage
    Friend WithEvents lServerPort As System.Windows.Forms.Label
    Friend WithEvents lAnonRoot As System.Windows.Forms.Label
    Friend WithEvents RootDir As System.Windows.Forms.ColumnHeader
    Friend WithEvents lDNS2 As System.Windows.Forms.Label
    Friend WithEvents UserPass As System.Windows.Forms.ColumnHeader
    Friend WithEvents UserName As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' A Button raises Click only while it is Enabled and Visible, so disabling bAddUser or
    ''' bDelUser keeps their Click handlers from running.
    ''' </summary>
    Friend WithEvents bAddUser As System.Windows.Forms.Button
    Friend WithEvents lDNS1 As System.Windows.Forms.Label
    Friend WithEvents bDelUser As System.Windows.Forms.Button
    Friend WithEvents tFTPServer As System.Windows.Forms.TabPage
    Friend WithEvents lIP As System.Windows.Forms.Label
    Friend WithEvents lSubnet As System.Windows.Forms.Label
    Friend WithEvents lGateway As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is a String, not a Char. Unless MaxLength is set to 1, the user can type more
    ''' than one character here or in PreferencesDateSepChar.
    ''' </summary>
    Friend WithEvents PreferencesTimeSepChar As System.Windows.Forms.TextBox

End Class
