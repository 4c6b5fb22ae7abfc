#Region " Imports "

Imports System
Imports System.IO
Imports System.Xml
Imports System.Drawing
Imports System.Diagnostics
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Net.Sockets
Imports Chilkat
Imports XboxXMLItem

Imports tordaNo.basicFunctions

Imports System.Runtime.InteropServices
#End Region

Partial Public Class tordaNo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(tordaNo))
        Me.renroRex_Menu = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.menu_LoadXML = New System.Windows.Forms.MenuItem
        Me.menu_SaveXML = New System.Windows.Forms.MenuItem
        Me.menu_Exit = New System.Windows.Forms.MenuItem
        Me.MenuItem7 = New System.Windows.Forms.MenuItem
        Me.FTPSettings = New System.Windows.Forms.MenuItem
        Me.FTP_GetMXM = New System.Windows.Forms.MenuItem
        Me.FTP_SendMXM = New System.Windows.Forms.MenuItem
        Me.MenuItem4 = New System.Windows.Forms.MenuItem
        Me.About_Menu = New System.Windows.Forms.MenuItem
        Me.renroRex_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainLoadSkin = New System.Windows.Forms.TextBox
        Me.MainDiscSubtitle = New System.Windows.Forms.TextBox
        Me.MainDiscTitle = New System.Windows.Forms.TextBox
        Me.MainSkinsPath = New System.Windows.Forms.TextBox
        Me.MainAllowVideoSound = New System.Windows.Forms.CheckBox
        Me.MainRemoveInvalid = New System.Windows.Forms.CheckBox
        Me.MainRemoveDuplicates = New System.Windows.Forms.CheckBox
        Me.PreferencesUseEuroNumbers = New System.Windows.Forms.CheckBox
        Me.PreferencesNickname = New System.Windows.Forms.TextBox
        Me.PreferencesTimeServerIP = New System.Windows.Forms.TextBox
        Me.PreferencesTimeSepChar = New System.Windows.Forms.TextBox
        Me.PreferencesDateSepChar = New System.Windows.Forms.TextBox
        Me.PreferencesTimeFormat = New System.Windows.Forms.ComboBox
        Me.PreferencesDateFormat = New System.Windows.Forms.ComboBox
        Me.PreferencesUseCelsius = New System.Windows.Forms.ComboBox
        Me.PreferencesDVDPlayerCommandLine = New System.Windows.Forms.TextBox
        Me.PreferencesDVDPlayer = New System.Windows.Forms.TextBox
        Me.PreferencesAutoLaunchMovie = New System.Windows.Forms.CheckBox
        Me.PreferencesAutoLaunchGame = New System.Windows.Forms.CheckBox
        Me.PreferencesAutoloadMulti = New System.Windows.Forms.CheckBox
        Me.PreferencesDeepMultiSearch = New System.Windows.Forms.CheckBox
        Me.PreferencesSynchronizeClock = New System.Windows.Forms.CheckBox
        Me.OverridesForceRandomMusic = New System.Windows.Forms.CheckBox
        Me.OverridesForceLocalMusic = New System.Windows.Forms.CheckBox
        Me.OverridesForceGlobalMusic = New System.Windows.Forms.CheckBox
        Me.OverridesPreviewSuspendMusic = New System.Windows.Forms.CheckBox
        Me.NetworkUseDHCP = New System.Windows.Forms.ComboBox
        Me.NetworkDNS2 = New System.Windows.Forms.TextBox
        Me.NetworkDNS1 = New System.Windows.Forms.TextBox
        Me.NetworkSubnetMask = New System.Windows.Forms.TextBox
        Me.NetworkDefaultGateway = New System.Windows.Forms.TextBox
        Me.NetworkIP = New System.Windows.Forms.TextBox
        Me.FTPServerAnonRoot = New System.Windows.Forms.TextBox
        Me.FTPServerServerPort = New System.Windows.Forms.TextBox
        Me.bDelUser = New System.Windows.Forms.Button
        Me.bAddUser = New System.Windows.Forms.Button
        Me.FTPServerAllowAnon = New System.Windows.Forms.CheckBox
        Me.MusicDirectory = New System.Windows.Forms.TextBox
        Me.MusicRandom = New System.Windows.Forms.CheckBox
        Me.MusicGlobal = New System.Windows.Forms.CheckBox
        Me.MusicUseMusic = New System.Windows.Forms.CheckBox
        Me.tMain = New System.Windows.Forms.TabPage
        Me.lLoadSkin = New System.Windows.Forms.Label
        Me.lDiscSubTitle = New System.Windows.Forms.Label
        Me.lDiscTitle = New System.Windows.Forms.Label
        Me.lSkinsPath = New System.Windows.Forms.Label
        Me.tPref1 = New System.Windows.Forms.TabPage
        Me.PreferencesFTPPriority = New System.Windows.Forms.ComboBox
        Me.lClockIP = New System.Windows.Forms.Label
        Me.lFTPPriority = New System.Windows.Forms.Label
        Me.lNickname = New System.Windows.Forms.Label
        Me.lTimeSep = New System.Windows.Forms.Label
        Me.lTimeFormat = New System.Windows.Forms.Label
        Me.lDateSep = New System.Windows.Forms.Label
        Me.lDateFormat = New System.Windows.Forms.Label
        Me.lDVDCommandLine = New System.Windows.Forms.Label
        Me.lDVDPlayer = New System.Windows.Forms.Label
        Me.lTempDisplay = New System.Windows.Forms.Label
        Me.tOverrides = New System.Windows.Forms.TabPage
        Me.OverridesPreviewEnableSound = New System.Windows.Forms.CheckBox
        Me.tNetwork = New System.Windows.Forms.TabPage
        Me.lIPType = New System.Windows.Forms.Label
        Me.lDNS2 = New System.Windows.Forms.Label
        Me.lDNS1 = New System.Windows.Forms.Label
        Me.lSubnet = New System.Windows.Forms.Label
        Me.lGateway = New System.Windows.Forms.Label
        Me.lIP = New System.Windows.Forms.Label
        Me.tFTPServer = New System.Windows.Forms.TabPage
        Me.FTPServerUser = New System.Windows.Forms.ListView
        Me.UserName = New System.Windows.Forms.ColumnHeader
        Me.UserPass = New System.Windows.Forms.ColumnHeader
        Me.RootDir = New System.Windows.Forms.ColumnHeader
        Me.lAnonRoot = New System.Windows.Forms.Label
        Me.lServerPort = New System.Windows.Forms.Label
        Me.tMusic = New System.Windows.Forms.TabPage
        Me.lMusicDir = New System.Windows.Forms.Label
        Me.tNewsfeed = New System.Windows.Forms.TabPage
        Me.gbNewsModify = New System.Windows.Forms.GroupBox
        Me.NewsfeedURL = New System.Windows.Forms.TextBox
        Me.tNewsName = New System.Windows.Forms.TextBox
        Me.lURL = New System.Windows.Forms.Label
        Me.lNewsName = New System.Windows.Forms.Label
        Me.lSeconds = New System.Windows.Forms.Label
        Me.lMinute = New System.Windows.Forms.Label
        Me.NewsfeedRotateItemInterval = New System.Windows.Forms.NumericUpDown
        Me.NewsfeedUpdateIntervalMin = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.NewsfeedGlobal = New System.Windows.Forms.CheckBox
        Me.NewsfeedRotateChannels = New System.Windows.Forms.CheckBox
        Me.bDelNewsfeed = New System.Windows.Forms.Button
        Me.bAddFeed = New System.Windows.Forms.Button
        Me.NewsfeedNewsFeed = New System.Windows.Forms.ListView
        Me.NewFeedName = New System.Windows.Forms.ColumnHeader
        Me.URL = New System.Windows.Forms.ColumnHeader
        Me.Global = New System.Windows.Forms.ColumnHeader
        Me.RotateChannels = New System.Windows.Forms.ColumnHeader
        Me.UpdateIntervalMin = New System.Windows.Forms.ColumnHeader
        Me.RotateItemInterval = New System.Windows.Forms.ColumnHeader
        Me.tabMXM = New System.Windows.Forms.TabControl
        Me.bConnect = New System.Windows.Forms.Button
        Me.bUpload = New System.Windows.Forms.Button
        Me.tMain.SuspendLayout()
        Me.tPref1.SuspendLayout()
        Me.tOverrides.SuspendLayout()
        Me.tNetwork.SuspendLayout()
        Me.tFTPServer.SuspendLayout()
        Me.tMusic.SuspendLayout()
        Me.tNewsfeed.SuspendLayout()
        Me.gbNewsModify.SuspendLayout()
        CType(Me.NewsfeedRotateItemInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewsfeedUpdateIntervalMin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMXM.SuspendLayout()
        Me.SuspendLayout()
        '
        'renroRex_Menu
        '
        Me.renroRex_Menu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem7, Me.MenuItem4})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.menu_LoadXML, Me.menu_SaveXML, Me.menu_Exit})
        Me.MenuItem1.Text = "File"
        '
        'menu_LoadXML
        '
        Me.menu_LoadXML.Index = 0
        Me.menu_LoadXML.Text = "Load XML File (Local)"
        '
        'menu_SaveXML
        '
        Me.menu_SaveXML.Index = 1
        Me.menu_SaveXML.Text = "Save XML File (Local)"
        '
        'menu_Exit
        '
        Me.menu_Exit.Index = 2
        Me.menu_Exit.Text = "Exit"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 1
        Me.MenuItem7.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.FTPSettings, Me.FTP_GetMXM, Me.FTP_SendMXM})
        Me.MenuItem7.Text = "FTP"
        '
        'FTPSettings
        '
        Me.FTPSettings.Index = 0
        Me.FTPSettings.Text = "Settings"
        '
        'FTP_GetMXM
        '
        Me.FTP_GetMXM.Index = 1
        Me.FTP_GetMXM.Text = "Get XML from XBox"
        '
        'FTP_SendMXM
        '
        Me.FTP_SendMXM.Index = 2
        Me.FTP_SendMXM.Text = "Upload Current XML to Xbox"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 2
        Me.MenuItem4.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.About_Menu})
        Me.MenuItem4.Text = "About"
        '
        'About_Menu
        '
        Me.About_Menu.Index = 0
        Me.About_Menu.Text = "About..."
        '
        'MainLoadSkin
        '
        Me.MainLoadSkin.Location = New System.Drawing.Point(80, 88)
        Me.MainLoadSkin.Name = "MainLoadSkin"
        Me.MainLoadSkin.Size = New System.Drawing.Size(128, 20)
        Me.MainLoadSkin.TabIndex = 10
        Me.MainLoadSkin.Text = ""
        Me.renroRex_ToolTip.SetToolTip(Me.MainLoadSkin, "Defines specific skin name or directory to load by default.")
        '
        'MainDiscSubtitle
        '
        Me.MainDiscSubtitle.Location = New System.Drawing.Point(80, 64)
        Me.MainDiscSubtitle.Name = "MainDiscSubtitle"
        Me.MainDiscSubtitle.Size = New System.Drawing.Size(128, 20)
        Me.MainDiscSubtitle.TabIndex = 9
        Me.MainDiscSubtitle.Text = ""
        Me.renroRex_ToolTip.SetToolTip(Me.MainDiscSubtitle, "Subtitle of the disc to be displayed in skins that support disc titling.")
        '
        'MainDiscTitle
        '
        Me.MainDiscTitle.Location = New System.Drawing.Point(80, 40)
        Me.MainDiscTitle.Name = "MainDiscTitle"
        Me.MainDiscTitle.Size = New System.Drawing.Size(128, 20)
        Me.MainDiscTitle.TabIndex = 8
        Me.MainDiscTitle.Text = ""
        Me.renroRex_ToolTip.SetToolTip(Me.MainDiscTitle, "Title of the disc to be displayed in skins that support disc titling.")
        '
        'MainSkinsPath
        '
        Me.MainSkinsPath.Location = New System.Drawing.Point(80, 16)
        Me.MainSkinsPath.Name = "MainSkinsPath"
        Me.MainSkinsPath.Size = New System.Drawing.Size(128, 20)
        Me.MainSkinsPath.TabIndex = 7
        Me.MainSkinsPath.Text = "C:\MXMSkin"
        Me.renroRex_ToolTip.SetToolTip(Me.MainSkinsPath, "Drive and Folder Name where Skins are stored (default: C:\MXMSkins)")
        '
        'MainAllowVideoSound
        '
        Me.MainAllowVideoSound.Checked = True
        Me.MainAllowVideoSound.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MainAllowVideoSound.Location = New System.Drawing.Point(240, 16)
        Me.MainAllowVideoSound.Name = "MainAllowVideoSound"
        Me.MainAllowVideoSound.Size = New System.Drawing.Size(168, 24)
        Me.MainAllowVideoSound.TabIndex = 6
        Me.MainAllowVideoSound.Text = "Allow Video Sound to Play"
        Me.renroRex_ToolTip.SetToolTip(Me.MainAllowVideoSound, "Enables audio for videos globally (default: TRUE)")
        '
        'MainRemoveInvalid
        '
        Me.MainRemoveInvalid.Checked = True
        Me.MainRemoveInvalid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MainRemoveInvalid.Location = New System.Drawing.Point(240, 64)
        Me.MainRemoveInvalid.Name = "MainRemoveInvalid"
        Me.MainRemoveInvalid.Size = New System.Drawing.Size(152, 24)
        Me.MainRemoveInvalid.TabIndex = 5
        Me.MainRemoveInvalid.Text = "Remove Invalid Entries"
        Me.renroRex_ToolTip.SetToolTip(Me.MainRemoveInvalid, "Prunes invalid <item> entries in <menu> (default: TRUE)")
        '
        'MainRemoveDuplicates
        '
        Me.MainRemoveDuplicates.Checked = True
        Me.MainRemoveDuplicates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MainRemoveDuplicates.Location = New System.Drawing.Point(240, 40)
        Me.MainRemoveDuplicates.Name = "MainRemoveDuplicates"
        Me.MainRemoveDuplicates.Size = New System.Drawing.Size(160, 24)
        Me.MainRemoveDuplicates.TabIndex = 4
        Me.MainRemoveDuplicates.Text = "Remove Duplicate Entries"
        Me.renroRex_ToolTip.SetToolTip(Me.MainRemoveDuplicates, "Prunes duplicate entries in <menu> (default: TRUE)")
        '
        'PreferencesUseEuroNumbers
        '
        Me.PreferencesUseEuroNumbers.Location = New System.Drawing.Point(8, 56)
        Me.PreferencesUseEuroNumbers.Name = "PreferencesUseEuroNumbers"
        Me.PreferencesUseEuroNumbers.Size = New System.Drawing.Size(120, 24)
        Me.PreferencesUseEuroNumbers.TabIndex = 34
        Me.PreferencesUseEuroNumbers.Text = "Use Euro Numbers"
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesUseEuroNumbers, "Substitutes a ""."" where a "","" would be used")
        '
        'PreferencesNickname
        '
        Me.PreferencesNickname.Location = New System.Drawing.Point(72, 8)
        Me.PreferencesNickname.Name = "PreferencesNickname"
        Me.PreferencesNickname.Size = New System.Drawing.Size(176, 20)
        Me.PreferencesNickname.TabIndex = 32
        Me.PreferencesNickname.Text = ""
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesNickname, "Sets XBOX Nix")
        '
        'PreferencesTimeServerIP
        '
        Me.PreferencesTimeServerIP.Location = New System.Drawing.Point(368, 128)
        Me.PreferencesTimeServerIP.Name = "PreferencesTimeServerIP"
        Me.PreferencesTimeServerIP.Size = New System.Drawing.Size(88, 20)
        Me.PreferencesTimeServerIP.TabIndex = 31
        Me.PreferencesTimeServerIP.Text = ""
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesTimeServerIP, "IP address of the server you wish to synchronize your clock with.")
        '
        'PreferencesTimeSepChar
        '
        Me.PreferencesTimeSepChar.Location = New System.Drawing.Point(440, 80)
        Me.PreferencesTimeSepChar.Name = "PreferencesTimeSepChar"
        Me.PreferencesTimeSepChar.Size = New System.Drawing.Size(16, 20)
        Me.PreferencesTimeSepChar.TabIndex = 26
        Me.PreferencesTimeSepChar.Text = ":"
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesTimeSepChar, "Character to separate the HOURS, MINUTES and SECONDS in the time.")
        '
        'PreferencesDateSepChar
        '
        Me.PreferencesDateSepChar.Location = New System.Drawing.Point(440, 56)
        Me.PreferencesDateSepChar.MaxLength = 1
        Me.PreferencesDateSepChar.Name = "PreferencesDateSepChar"
        Me.PreferencesDateSepChar.Size = New System.Drawing.Size(16, 20)
        Me.PreferencesDateSepChar.TabIndex = 25
        Me.PreferencesDateSepChar.Text = "/"
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesDateSepChar, "Character to separate MONTH, DAY and YEAR in the date")
        '
        'PreferencesTimeFormat
        '
        Me.PreferencesTimeFormat.ItemHeight = 13
        Me.PreferencesTimeFormat.Items.AddRange(New Object() {"HH:MM:SS (24hr)", "HH:MM:SS (12hr)", "HH:MM (24hr)", "HH:MM (12hr)"})
        Me.PreferencesTimeFormat.Location = New System.Drawing.Point(344, 32)
        Me.PreferencesTimeFormat.Name = "PreferencesTimeFormat"
        Me.PreferencesTimeFormat.Size = New System.Drawing.Size(112, 21)
        Me.PreferencesTimeFormat.TabIndex = 20
        Me.PreferencesTimeFormat.Text = "HH:MM:SS (12hr)"
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesTimeFormat, "Format to display the time in.")
        '
        'PreferencesDateFormat
        '
        Me.PreferencesDateFormat.ItemHeight = 13
        Me.PreferencesDateFormat.Items.AddRange(New Object() {"MM/DD/YY", "YY/MM/DD", "DD/MM YY", "DD/MM/YY"})
        Me.PreferencesDateFormat.Location = New System.Drawing.Point(344, 8)
        Me.PreferencesDateFormat.Name = "PreferencesDateFormat"
        Me.PreferencesDateFormat.Size = New System.Drawing.Size(112, 21)
        Me.PreferencesDateFormat.TabIndex = 19
        Me.PreferencesDateFormat.Text = "MM/DD/YY"
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesDateFormat, "Format to display the date in.")
        '
        'PreferencesUseCelsius
        '
        Me.PreferencesUseCelsius.ItemHeight = 13
        Me.PreferencesUseCelsius.Items.AddRange(New Object() {"Celsius", "Fahrenheit"})
        Me.PreferencesUseCelsius.Location = New System.Drawing.Point(120, 32)
        Me.PreferencesUseCelsius.Name = "PreferencesUseCelsius"
        Me.PreferencesUseCelsius.Size = New System.Drawing.Size(128, 21)
        Me.PreferencesUseCelsius.TabIndex = 16
        Me.PreferencesUseCelsius.Text = "Fahrenheit"
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesUseCelsius, "Displays temperature in Celsius or Fahrenheit")
        '
        'PreferencesDVDPlayerCommandLine
        '
        Me.PreferencesDVDPlayerCommandLine.Location = New System.Drawing.Point(120, 200)
        Me.PreferencesDVDPlayerCommandLine.Name = "PreferencesDVDPlayerCommandLine"
        Me.PreferencesDVDPlayerCommandLine.Size = New System.Drawing.Size(128, 20)
        Me.PreferencesDVDPlayerCommandLine.TabIndex = 13
        Me.PreferencesDVDPlayerCommandLine.Text = ""
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesDVDPlayerCommandLine, "Optional text to put on the ""command line"" of the DVD player application")
        '
        'PreferencesDVDPlayer
        '
        Me.PreferencesDVDPlayer.Location = New System.Drawing.Point(120, 176)
        Me.PreferencesDVDPlayer.Name = "PreferencesDVDPlayer"
        Me.PreferencesDVDPlayer.Size = New System.Drawing.Size(128, 20)
        Me.PreferencesDVDPlayer.TabIndex = 12
        Me.PreferencesDVDPlayer.Text = ""
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesDVDPlayer, "The path to your DVD player")
        '
        'PreferencesAutoLaunchMovie
        '
        Me.PreferencesAutoLaunchMovie.Location = New System.Drawing.Point(8, 152)
        Me.PreferencesAutoLaunchMovie.Name = "PreferencesAutoLaunchMovie"
        Me.PreferencesAutoLaunchMovie.Size = New System.Drawing.Size(168, 24)
        Me.PreferencesAutoLaunchMovie.TabIndex = 4
        Me.PreferencesAutoLaunchMovie.Text = "Auto Launch DVD Movies"
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesAutoLaunchMovie, "If set to ""True"" it will launch the DVDPlayer application when a DVD Movie is ins" & _
                "erted.")
        '
        'PreferencesAutoLaunchGame
        '
        Me.PreferencesAutoLaunchGame.Location = New System.Drawing.Point(8, 128)
        Me.PreferencesAutoLaunchGame.Name = "PreferencesAutoLaunchGame"
        Me.PreferencesAutoLaunchGame.Size = New System.Drawing.Size(216, 24)
        Me.PreferencesAutoLaunchGame.TabIndex = 3
        Me.PreferencesAutoLaunchGame.Text = "Autolaunch XBox Games (DVD-ROM)"
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesAutoLaunchGame, "If set to ""True"" MXM will launch a single game disc when inserted.")
        '
        'PreferencesAutoloadMulti
        '
        Me.PreferencesAutoloadMulti.Location = New System.Drawing.Point(8, 104)
        Me.PreferencesAutoloadMulti.Name = "PreferencesAutoloadMulti"
        Me.PreferencesAutoloadMulti.TabIndex = 2
        Me.PreferencesAutoloadMulti.Text = "Autoload Multi"
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesAutoloadMulti, "When loading a multigame DVD (with MenuX or MXM as default.xbe), the system will " & _
                "install a new submenu and set it as the ‘current’ submenu being viewed while the" & _
                " disc is loaded.")
        '
        'PreferencesDeepMultiSearch
        '
        Me.PreferencesDeepMultiSearch.Location = New System.Drawing.Point(8, 80)
        Me.PreferencesDeepMultiSearch.Name = "PreferencesDeepMultiSearch"
        Me.PreferencesDeepMultiSearch.Size = New System.Drawing.Size(128, 24)
        Me.PreferencesDeepMultiSearch.TabIndex = 1
        Me.PreferencesDeepMultiSearch.Text = "Deep Multisearch"
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesDeepMultiSearch, "Will recurse directories when loading multi-game DVDs")
        '
        'PreferencesSynchronizeClock
        '
        Me.PreferencesSynchronizeClock.Location = New System.Drawing.Point(280, 104)
        Me.PreferencesSynchronizeClock.Name = "PreferencesSynchronizeClock"
        Me.PreferencesSynchronizeClock.Size = New System.Drawing.Size(136, 24)
        Me.PreferencesSynchronizeClock.TabIndex = 29
        Me.PreferencesSynchronizeClock.Text = "Synchronize Clock"
        Me.renroRex_ToolTip.SetToolTip(Me.PreferencesSynchronizeClock, "If set to TRUE it will attempt to synchonize the system clock from the IP Below.")
        '
        'OverridesForceRandomMusic
        '
        Me.OverridesForceRandomMusic.Location = New System.Drawing.Point(8, 104)
        Me.OverridesForceRandomMusic.Name = "OverridesForceRandomMusic"
        Me.OverridesForceRandomMusic.Size = New System.Drawing.Size(144, 24)
        Me.OverridesForceRandomMusic.TabIndex = 4
        Me.OverridesForceRandomMusic.Text = "Force Random Music"
        Me.renroRex_ToolTip.SetToolTip(Me.OverridesForceRandomMusic, "Override skin setting and force random music")
        '
        'OverridesForceLocalMusic
        '
        Me.OverridesForceLocalMusic.Location = New System.Drawing.Point(8, 80)
        Me.OverridesForceLocalMusic.Name = "OverridesForceLocalMusic"
        Me.OverridesForceLocalMusic.Size = New System.Drawing.Size(144, 24)
        Me.OverridesForceLocalMusic.TabIndex = 3
        Me.OverridesForceLocalMusic.Text = "Force Local Music"
        Me.renroRex_ToolTip.SetToolTip(Me.OverridesForceLocalMusic, "If set to ""True"" it enables random playback. If ""False"" the tracks will be playe" & _
                "d back from start ot finish, starting with the ""local"" soundtrack.")
        '
        'OverridesForceGlobalMusic
        '
        Me.OverridesForceGlobalMusic.Location = New System.Drawing.Point(8, 56)
        Me.OverridesForceGlobalMusic.Name = "OverridesForceGlobalMusic"
        Me.OverridesForceGlobalMusic.Size = New System.Drawing.Size(144, 24)
        Me.OverridesForceGlobalMusic.TabIndex = 2
        Me.OverridesForceGlobalMusic.Text = "Force Global Music"
        Me.renroRex_ToolTip.SetToolTip(Me.OverridesForceGlobalMusic, "If set to ""True"", it will add the Xbox soundtracks to the set of musical tracks t" & _
                "o be played back.")
        '
        'OverridesPreviewSuspendMusic
        '
        Me.OverridesPreviewSuspendMusic.Checked = True
        Me.OverridesPreviewSuspendMusic.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OverridesPreviewSuspendMusic.Location = New System.Drawing.Point(8, 8)
        Me.OverridesPreviewSuspendMusic.Name = "OverridesPreviewSuspendMusic"
        Me.OverridesPreviewSuspendMusic.Size = New System.Drawing.Size(144, 24)
        Me.OverridesPreviewSuspendMusic.TabIndex = 0
        Me.OverridesPreviewSuspendMusic.Text = "Preview Suspend Music"
        Me.renroRex_ToolTip.SetToolTip(Me.OverridesPreviewSuspendMusic, "Defaults to ""True"", if ""False"" turns off soundtrack playback for MXM.")
        '
        'NetworkUseDHCP
        '
        Me.NetworkUseDHCP.Items.AddRange(New Object() {"DHCP (Dynamic)", "Static (Fixed)"})
        Me.NetworkUseDHCP.Location = New System.Drawing.Point(112, 8)
        Me.NetworkUseDHCP.Name = "NetworkUseDHCP"
        Me.NetworkUseDHCP.Size = New System.Drawing.Size(112, 21)
        Me.NetworkUseDHCP.TabIndex = 13
        Me.NetworkUseDHCP.Text = "DHCP (Dynamic)"
        Me.renroRex_ToolTip.SetToolTip(Me.NetworkUseDHCP, "Defines IP type to assign to the XBox")
        '
        'NetworkDNS2
        '
        Me.NetworkDNS2.Location = New System.Drawing.Point(288, 64)
        Me.NetworkDNS2.Name = "NetworkDNS2"
        Me.NetworkDNS2.Size = New System.Drawing.Size(168, 20)
        Me.NetworkDNS2.TabIndex = 11
        Me.NetworkDNS2.Text = ""
        Me.renroRex_ToolTip.SetToolTip(Me.NetworkDNS2, "Secondary DNS server")
        '
        'NetworkDNS1
        '
        Me.NetworkDNS1.Location = New System.Drawing.Point(288, 40)
        Me.NetworkDNS1.Name = "NetworkDNS1"
        Me.NetworkDNS1.Size = New System.Drawing.Size(168, 20)
        Me.NetworkDNS1.TabIndex = 10
        Me.NetworkDNS1.Text = ""
        Me.renroRex_ToolTip.SetToolTip(Me.NetworkDNS1, "Primary DNS server")
        '
        'NetworkSubnetMask
        '
        Me.NetworkSubnetMask.Location = New System.Drawing.Point(88, 88)
        Me.NetworkSubnetMask.Name = "NetworkSubnetMask"
        Me.NetworkSubnetMask.Size = New System.Drawing.Size(136, 20)
        Me.NetworkSubnetMask.TabIndex = 9
        Me.NetworkSubnetMask.Text = "255.255.255.0"
        Me.renroRex_ToolTip.SetToolTip(Me.NetworkSubnetMask, "Use this to set the mask, best set to 255.255.255.0")
        '
        'NetworkDefaultGateway
        '
        Me.NetworkDefaultGateway.Location = New System.Drawing.Point(88, 64)
        Me.NetworkDefaultGateway.Name = "NetworkDefaultGateway"
        Me.NetworkDefaultGateway.Size = New System.Drawing.Size(136, 20)
        Me.NetworkDefaultGateway.TabIndex = 8
        Me.NetworkDefaultGateway.Text = ""
        Me.renroRex_ToolTip.SetToolTip(Me.NetworkDefaultGateway, "If you have a DHCP router, set the Gateway to point to that IP")
        '
        'NetworkIP
        '
        Me.NetworkIP.Location = New System.Drawing.Point(88, 40)
        Me.NetworkIP.Name = "NetworkIP"
        Me.NetworkIP.Size = New System.Drawing.Size(136, 20)
        Me.NetworkIP.TabIndex = 7
        Me.NetworkIP.Text = ""
        Me.renroRex_ToolTip.SetToolTip(Me.NetworkIP, "Static IP to assign to the XBox (not needed if above field is DHCP)")
        '
        'FTPServerAnonRoot
        '
        Me.FTPServerAnonRoot.Location = New System.Drawing.Point(104, 56)
        Me.FTPServerAnonRoot.Name = "FTPServerAnonRoot"
        Me.FTPServerAnonRoot.Size = New System.Drawing.Size(136, 20)
        Me.FTPServerAnonRoot.TabIndex = 9
        Me.FTPServerAnonRoot.Text = "/"
        Me.renroRex_ToolTip.SetToolTip(Me.FTPServerAnonRoot, "Determines the ‘root’ directory of anonymous users (defaults to ‘\’)")
        '
        'FTPServerServerPort
        '
        Me.FTPServerServerPort.Location = New System.Drawing.Point(72, 8)
        Me.FTPServerServerPort.Name = "FTPServerServerPort"
        Me.FTPServerServerPort.Size = New System.Drawing.Size(40, 20)
        Me.FTPServerServerPort.TabIndex = 8
        Me.FTPServerServerPort.Text = "21"
        Me.renroRex_ToolTip.SetToolTip(Me.FTPServerServerPort, "TCPIP port to accept FTP connections on")
        '
        'bDelUser
        '
        Me.bDelUser.Location = New System.Drawing.Point(376, 216)
        Me.bDelUser.Name = "bDelUser"
        Me.bDelUser.TabIndex = 5
        Me.bDelUser.Text = "Delete User"
        Me.renroRex_ToolTip.SetToolTip(Me.bDelUser, "Delete currently selected user")
        '
        'bAddUser
        '
        Me.bAddUser.Location = New System.Drawing.Point(16, 216)
        Me.bAddUser.Name = "bAddUser"
        Me.bAddUser.TabIndex = 4
        Me.bAddUser.Text = "Add User"
        Me.renroRex_ToolTip.SetToolTip(Me.bAddUser, "Add a user to the userlist above")
        '
        'FTPServerAllowAnon
        '
        Me.FTPServerAllowAnon.Checked = True
        Me.FTPServerAllowAnon.CheckState = System.Windows.Forms.CheckState.Checked
        Me.FTPServerAllowAnon.Location = New System.Drawing.Point(8, 32)
        Me.FTPServerAllowAnon.Name = "FTPServerAllowAnon"
        Me.FTPServerAllowAnon.Size = New System.Drawing.Size(128, 24)
        Me.FTPServerAllowAnon.TabIndex = 1
        Me.FTPServerAllowAnon.Text = "Allow Anon. Logins"
        Me.renroRex_ToolTip.SetToolTip(Me.FTPServerAllowAnon, "If set to true (default), allows anonymous logins")
        '
        'MusicDirectory
        '
        Me.MusicDirectory.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.MusicDirectory.Location = New System.Drawing.Point(80, 32)
        Me.MusicDirectory.Name = "MusicDirectory"
        Me.MusicDirectory.Size = New System.Drawing.Size(240, 20)
        Me.MusicDirectory.TabIndex = 8
        Me.MusicDirectory.Text = ""
        Me.renroRex_ToolTip.SetToolTip(Me.MusicDirectory, "Defines the location for the music tracks to be added to the local soundtrack.")
        '
        'MusicRandom
        '
        Me.MusicRandom.Location = New System.Drawing.Point(8, 80)
        Me.MusicRandom.Name = "MusicRandom"
        Me.MusicRandom.TabIndex = 3
        Me.MusicRandom.Text = "Random"
        Me.renroRex_ToolTip.SetToolTip(Me.MusicRandom, "If set to ""True"" it enables random playback. If ""False"" the tracks will be playe" & _
                "d back from start to finish, starting with the ""local"" soundtrack.")
        '
        'MusicGlobal
        '
        Me.MusicGlobal.Location = New System.Drawing.Point(8, 56)
        Me.MusicGlobal.Name = "MusicGlobal"
        Me.MusicGlobal.TabIndex = 2
        Me.MusicGlobal.Text = "Global"
        Me.renroRex_ToolTip.SetToolTip(Me.MusicGlobal, "If set to ""True"", it will add the Xbox soundtracks to the set of musical tracks t" & _
                "o be played back.")
        '
        'MusicUseMusic
        '
        Me.MusicUseMusic.Checked = True
        Me.MusicUseMusic.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MusicUseMusic.Location = New System.Drawing.Point(8, 8)
        Me.MusicUseMusic.Name = "MusicUseMusic"
        Me.MusicUseMusic.TabIndex = 1
        Me.MusicUseMusic.Text = "Use Music"
        Me.renroRex_ToolTip.SetToolTip(Me.MusicUseMusic, "Defaults to ""True"", if ""False"" turns off soundtrack playback for MXM.")
        '
        'tMain
        '
        Me.tMain.Controls.AddRange(New System.Windows.Forms.Control() {Me.MainLoadSkin, Me.MainDiscSubtitle, Me.MainDiscTitle, Me.MainSkinsPath, Me.MainAllowVideoSound, Me.MainRemoveInvalid, Me.MainRemoveDuplicates, Me.lLoadSkin, Me.lDiscSubTitle, Me.lDiscTitle, Me.lSkinsPath})
        Me.tMain.Location = New System.Drawing.Point(4, 22)
        Me.tMain.Name = "tMain"
        Me.tMain.Size = New System.Drawing.Size(464, 246)
        Me.tMain.TabIndex = 0
        Me.tMain.Text = "Main"
        '
        'lLoadSkin
        '
        Me.lLoadSkin.Location = New System.Drawing.Point(8, 88)
        Me.lLoadSkin.Name = "lLoadSkin"
        Me.lLoadSkin.Size = New System.Drawing.Size(64, 20)
        Me.lLoadSkin.TabIndex = 3
        Me.lLoadSkin.Text = "Load Skin:"
        Me.lLoadSkin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lDiscSubTitle
        '
        Me.lDiscSubTitle.Location = New System.Drawing.Point(8, 64)
        Me.lDiscSubTitle.Name = "lDiscSubTitle"
        Me.lDiscSubTitle.Size = New System.Drawing.Size(72, 20)
        Me.lDiscSubTitle.TabIndex = 2
        Me.lDiscSubTitle.Text = "Disc Subtitle:"
        Me.lDiscSubTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lDiscTitle
        '
        Me.lDiscTitle.Location = New System.Drawing.Point(8, 40)
        Me.lDiscTitle.Name = "lDiscTitle"
        Me.lDiscTitle.Size = New System.Drawing.Size(64, 20)
        Me.lDiscTitle.TabIndex = 1
        Me.lDiscTitle.Text = "Disc Title:"
        Me.lDiscTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lSkinsPath
        '
        Me.lSkinsPath.Location = New System.Drawing.Point(8, 16)
        Me.lSkinsPath.Name = "lSkinsPath"
        Me.lSkinsPath.Size = New System.Drawing.Size(64, 20)
        Me.lSkinsPath.TabIndex = 0
        Me.lSkinsPath.Text = "Skins Path:"
        Me.lSkinsPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tPref1
        '
        Me.tPref1.Controls.AddRange(New System.Windows.Forms.Control() {Me.PreferencesUseEuroNumbers, Me.PreferencesFTPPriority, Me.PreferencesNickname, Me.PreferencesTimeServerIP, Me.lClockIP, Me.lFTPPriority, Me.lNickname, Me.PreferencesTimeSepChar, Me.PreferencesDateSepChar, Me.lTimeSep, Me.lTimeFormat, Me.lDateSep, Me.lDateFormat, Me.PreferencesTimeFormat, Me.PreferencesDateFormat, Me.PreferencesUseCelsius, Me.PreferencesDVDPlayerCommandLine, Me.PreferencesDVDPlayer, Me.lDVDCommandLine, Me.lDVDPlayer, Me.lTempDisplay, Me.PreferencesAutoLaunchMovie, Me.PreferencesAutoLaunchGame, Me.PreferencesAutoloadMulti, Me.PreferencesDeepMultiSearch, Me.PreferencesSynchronizeClock})
        Me.tPref1.Location = New System.Drawing.Point(4, 22)
        Me.tPref1.Name = "tPref1"
        Me.tPref1.Size = New System.Drawing.Size(464, 246)
        Me.tPref1.TabIndex = 1
        Me.tPref1.Text = "Preferences"
        '
        'PreferencesFTPPriority
        '
        Me.PreferencesFTPPriority.ItemHeight = 13
        Me.PreferencesFTPPriority.Items.AddRange(New Object() {"Lowest", "Low", "Below Normal", "Normal", "Above Normal", "High", "Highest"})
        Me.PreferencesFTPPriority.Location = New System.Drawing.Point(72, 224)
        Me.PreferencesFTPPriority.Name = "PreferencesFTPPriority"
        Me.PreferencesFTPPriority.Size = New System.Drawing.Size(121, 21)
        Me.PreferencesFTPPriority.TabIndex = 33
        Me.PreferencesFTPPriority.Text = "Low"
        '
        'lClockIP
        '
        Me.lClockIP.Location = New System.Drawing.Point(280, 128)
        Me.lClockIP.Name = "lClockIP"
        Me.lClockIP.Size = New System.Drawing.Size(88, 20)
        Me.lClockIP.TabIndex = 30
        Me.lClockIP.Text = "Time Server IP:"
        Me.lClockIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lFTPPriority
        '
        Me.lFTPPriority.Location = New System.Drawing.Point(8, 224)
        Me.lFTPPriority.Name = "lFTPPriority"
        Me.lFTPPriority.Size = New System.Drawing.Size(100, 20)
        Me.lFTPPriority.TabIndex = 28
        Me.lFTPPriority.Text = "FTP Priority:"
        Me.lFTPPriority.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lNickname
        '
        Me.lNickname.Location = New System.Drawing.Point(8, 8)
        Me.lNickname.Name = "lNickname"
        Me.lNickname.Size = New System.Drawing.Size(100, 20)
        Me.lNickname.TabIndex = 27
        Me.lNickname.Text = "Nickname:"
        Me.lNickname.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lTimeSep
        '
        Me.lTimeSep.Location = New System.Drawing.Point(352, 80)
        Me.lTimeSep.Name = "lTimeSep"
        Me.lTimeSep.Size = New System.Drawing.Size(88, 20)
        Me.lTimeSep.TabIndex = 24
        Me.lTimeSep.Text = "Time Seperator:"
        Me.lTimeSep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lTimeFormat
        '
        Me.lTimeFormat.Location = New System.Drawing.Point(272, 32)
        Me.lTimeFormat.Name = "lTimeFormat"
        Me.lTimeFormat.Size = New System.Drawing.Size(72, 20)
        Me.lTimeFormat.TabIndex = 23
        Me.lTimeFormat.Text = "Time Format:"
        Me.lTimeFormat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lDateSep
        '
        Me.lDateSep.Location = New System.Drawing.Point(352, 56)
        Me.lDateSep.Name = "lDateSep"
        Me.lDateSep.Size = New System.Drawing.Size(88, 20)
        Me.lDateSep.TabIndex = 22
        Me.lDateSep.Text = "Date Seperator:"
        Me.lDateSep.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lDateFormat
        '
        Me.lDateFormat.Location = New System.Drawing.Point(272, 8)
        Me.lDateFormat.Name = "lDateFormat"
        Me.lDateFormat.Size = New System.Drawing.Size(72, 20)
        Me.lDateFormat.TabIndex = 21
        Me.lDateFormat.Text = "Date Format:"
        Me.lDateFormat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lDVDCommandLine
        '
        Me.lDVDCommandLine.Location = New System.Drawing.Point(16, 200)
        Me.lDVDCommandLine.Name = "lDVDCommandLine"
        Me.lDVDCommandLine.Size = New System.Drawing.Size(120, 20)
        Me.lDVDCommandLine.TabIndex = 7
        Me.lDVDCommandLine.Text = "DVD Command Line:"
        Me.lDVDCommandLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lDVDPlayer
        '
        Me.lDVDPlayer.Location = New System.Drawing.Point(16, 176)
        Me.lDVDPlayer.Name = "lDVDPlayer"
        Me.lDVDPlayer.Size = New System.Drawing.Size(104, 20)
        Me.lDVDPlayer.TabIndex = 6
        Me.lDVDPlayer.Text = "DVD Player:"
        Me.lDVDPlayer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lTempDisplay
        '
        Me.lTempDisplay.Location = New System.Drawing.Point(8, 32)
        Me.lTempDisplay.Name = "lTempDisplay"
        Me.lTempDisplay.Size = New System.Drawing.Size(112, 20)
        Me.lTempDisplay.TabIndex = 5
        Me.lTempDisplay.Text = "Temperature Display:"
        Me.lTempDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tOverrides
        '
        Me.tOverrides.Controls.AddRange(New System.Windows.Forms.Control() {Me.OverridesForceRandomMusic, Me.OverridesForceLocalMusic, Me.OverridesForceGlobalMusic, Me.OverridesPreviewEnableSound, Me.OverridesPreviewSuspendMusic})
        Me.tOverrides.Location = New System.Drawing.Point(4, 22)
        Me.tOverrides.Name = "tOverrides"
        Me.tOverrides.Size = New System.Drawing.Size(464, 246)
        Me.tOverrides.TabIndex = 6
        Me.tOverrides.Text = "Skin Overrides"
        '
        'OverridesPreviewEnableSound
        '
        Me.OverridesPreviewEnableSound.Location = New System.Drawing.Point(8, 32)
        Me.OverridesPreviewEnableSound.Name = "OverridesPreviewEnableSound"
        Me.OverridesPreviewEnableSound.Size = New System.Drawing.Size(144, 24)
        Me.OverridesPreviewEnableSound.TabIndex = 1
        Me.OverridesPreviewEnableSound.Text = "Preview Enable Sound"
        '
        'tNetwork
        '
        Me.tNetwork.Controls.AddRange(New System.Windows.Forms.Control() {Me.NetworkUseDHCP, Me.lIPType, Me.NetworkDNS2, Me.NetworkDNS1, Me.NetworkSubnetMask, Me.NetworkDefaultGateway, Me.NetworkIP, Me.lDNS2, Me.lDNS1, Me.lSubnet, Me.lGateway, Me.lIP})
        Me.tNetwork.Location = New System.Drawing.Point(4, 22)
        Me.tNetwork.Name = "tNetwork"
        Me.tNetwork.Size = New System.Drawing.Size(464, 246)
        Me.tNetwork.TabIndex = 2
        Me.tNetwork.Text = "Network"
        '
        'lIPType
        '
        Me.lIPType.Location = New System.Drawing.Point(8, 8)
        Me.lIPType.Name = "lIPType"
        Me.lIPType.Size = New System.Drawing.Size(100, 20)
        Me.lIPType.TabIndex = 12
        Me.lIPType.Text = "DHCP or Static IP:"
        Me.lIPType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lDNS2
        '
        Me.lDNS2.Location = New System.Drawing.Point(240, 64)
        Me.lDNS2.Name = "lDNS2"
        Me.lDNS2.Size = New System.Drawing.Size(100, 20)
        Me.lDNS2.TabIndex = 6
        Me.lDNS2.Text = "DNS 2:"
        Me.lDNS2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lDNS1
        '
        Me.lDNS1.Location = New System.Drawing.Point(240, 40)
        Me.lDNS1.Name = "lDNS1"
        Me.lDNS1.Size = New System.Drawing.Size(100, 20)
        Me.lDNS1.TabIndex = 5
        Me.lDNS1.Text = "DNS 1:"
        Me.lDNS1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lSubnet
        '
        Me.lSubnet.Location = New System.Drawing.Point(8, 88)
        Me.lSubnet.Name = "lSubnet"
        Me.lSubnet.Size = New System.Drawing.Size(100, 20)
        Me.lSubnet.TabIndex = 4
        Me.lSubnet.Text = "Subnet Mask:"
        Me.lSubnet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lGateway
        '
        Me.lGateway.Location = New System.Drawing.Point(8, 64)
        Me.lGateway.Name = "lGateway"
        Me.lGateway.Size = New System.Drawing.Size(100, 20)
        Me.lGateway.TabIndex = 3
        Me.lGateway.Text = "Gateway:"
        Me.lGateway.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lIP
        '
        Me.lIP.Location = New System.Drawing.Point(8, 40)
        Me.lIP.Name = "lIP"
        Me.lIP.Size = New System.Drawing.Size(56, 20)
        Me.lIP.TabIndex = 2
        Me.lIP.Text = "XBox IP:"
        Me.lIP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tFTPServer
        '
        Me.tFTPServer.Controls.AddRange(New System.Windows.Forms.Control() {Me.FTPServerAnonRoot, Me.FTPServerServerPort, Me.bDelUser, Me.bAddUser, Me.FTPServerUser, Me.lAnonRoot, Me.FTPServerAllowAnon, Me.lServerPort})
        Me.tFTPServer.Location = New System.Drawing.Point(4, 22)
        Me.tFTPServer.Name = "tFTPServer"
        Me.tFTPServer.Size = New System.Drawing.Size(464, 246)
        Me.tFTPServer.TabIndex = 3
        Me.tFTPServer.Text = "FTP Server"
        '
        'FTPServerUser
        '
        Me.FTPServerUser.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.UserName, Me.UserPass, Me.RootDir})
        Me.FTPServerUser.FullRowSelect = True
        Me.FTPServerUser.GridLines = True
        Me.FTPServerUser.Items.AddRange(New System.Windows.Forms.ListViewItem() {New System.Windows.Forms.ListViewItem(New System.Windows.Forms.ListViewItem.ListViewSubItem() {New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "xbox", System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "xbox"), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "")}, -1)})
        Me.FTPServerUser.Location = New System.Drawing.Point(8, 96)
        Me.FTPServerUser.Name = "FTPServerUser"
        Me.FTPServerUser.Size = New System.Drawing.Size(448, 112)
        Me.FTPServerUser.TabIndex = 3
        Me.FTPServerUser.View = System.Windows.Forms.View.Details
        '
        'UserName
        '
        Me.UserName.Text = "User Name"
        Me.UserName.Width = 113
        '
        'UserPass
        '
        Me.UserPass.Text = "UserPass"
        Me.UserPass.Width = 89
        '
        'RootDir
        '
        Me.RootDir.Text = "User Root Dir"
        Me.RootDir.Width = 100
        '
        'lAnonRoot
        '
        Me.lAnonRoot.Location = New System.Drawing.Point(24, 56)
        Me.lAnonRoot.Name = "lAnonRoot"
        Me.lAnonRoot.Size = New System.Drawing.Size(80, 20)
        Me.lAnonRoot.TabIndex = 2
        Me.lAnonRoot.Text = "Anon Root Dir:"
        Me.lAnonRoot.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lServerPort
        '
        Me.lServerPort.Location = New System.Drawing.Point(8, 8)
        Me.lServerPort.Name = "lServerPort"
        Me.lServerPort.Size = New System.Drawing.Size(64, 20)
        Me.lServerPort.TabIndex = 0
        Me.lServerPort.Text = "Server Port:"
        Me.lServerPort.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tMusic
        '
        Me.tMusic.Controls.AddRange(New System.Windows.Forms.Control() {Me.MusicDirectory, Me.MusicRandom, Me.MusicGlobal, Me.MusicUseMusic, Me.lMusicDir})
        Me.tMusic.Location = New System.Drawing.Point(4, 22)
        Me.tMusic.Name = "tMusic"
        Me.tMusic.Size = New System.Drawing.Size(464, 246)
        Me.tMusic.TabIndex = 4
        Me.tMusic.Text = "Music"
        '
        'lMusicDir
        '
        Me.lMusicDir.Location = New System.Drawing.Point(24, 32)
        Me.lMusicDir.Name = "lMusicDir"
        Me.lMusicDir.Size = New System.Drawing.Size(100, 20)
        Me.lMusicDir.TabIndex = 0
        Me.lMusicDir.Text = "Music Dir:"
        Me.lMusicDir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tNewsfeed
        '
        Me.tNewsfeed.Controls.AddRange(New System.Windows.Forms.Control() {Me.gbNewsModify, Me.bDelNewsfeed, Me.bAddFeed, Me.NewsfeedNewsFeed})
        Me.tNewsfeed.Location = New System.Drawing.Point(4, 22)
        Me.tNewsfeed.Name = "tNewsfeed"
        Me.tNewsfeed.Size = New System.Drawing.Size(464, 246)
        Me.tNewsfeed.TabIndex = 5
        Me.tNewsfeed.Text = "Newsfeed"
        '
        'gbNewsModify
        '
        Me.gbNewsModify.Controls.AddRange(New System.Windows.Forms.Control() {Me.NewsfeedURL, Me.tNewsName, Me.lURL, Me.lNewsName, Me.lSeconds, Me.lMinute, Me.NewsfeedRotateItemInterval, Me.NewsfeedUpdateIntervalMin, Me.Label2, Me.Label1, Me.NewsfeedGlobal, Me.NewsfeedRotateChannels})
        Me.gbNewsModify.Location = New System.Drawing.Point(8, 152)
        Me.gbNewsModify.Name = "gbNewsModify"
        Me.gbNewsModify.Size = New System.Drawing.Size(352, 88)
        Me.gbNewsModify.TabIndex = 3
        Me.gbNewsModify.TabStop = False
        Me.gbNewsModify.Text = "Modify: "
        Me.gbNewsModify.Visible = False
        '
        'NewsfeedURL
        '
        Me.NewsfeedURL.Location = New System.Drawing.Point(160, 16)
        Me.NewsfeedURL.Name = "NewsfeedURL"
        Me.NewsfeedURL.Size = New System.Drawing.Size(184, 20)
        Me.NewsfeedURL.TabIndex = 26
        Me.NewsfeedURL.Text = ""
        '
        'tNewsName
        '
        Me.tNewsName.Location = New System.Drawing.Point(48, 16)
        Me.tNewsName.Name = "tNewsName"
        Me.tNewsName.Size = New System.Drawing.Size(80, 20)
        Me.tNewsName.TabIndex = 25
        Me.tNewsName.Text = ""
        '
        'lURL
        '
        Me.lURL.Location = New System.Drawing.Point(128, 16)
        Me.lURL.Name = "lURL"
        Me.lURL.Size = New System.Drawing.Size(40, 20)
        Me.lURL.TabIndex = 24
        Me.lURL.Text = "URL:"
        Me.lURL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lNewsName
        '
        Me.lNewsName.Location = New System.Drawing.Point(8, 16)
        Me.lNewsName.Name = "lNewsName"
        Me.lNewsName.Size = New System.Drawing.Size(40, 20)
        Me.lNewsName.TabIndex = 23
        Me.lNewsName.Text = "Name:"
        Me.lNewsName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lSeconds
        '
        Me.lSeconds.Location = New System.Drawing.Point(280, 64)
        Me.lSeconds.Name = "lSeconds"
        Me.lSeconds.Size = New System.Drawing.Size(48, 20)
        Me.lSeconds.TabIndex = 22
        Me.lSeconds.Text = "Seconds"
        Me.lSeconds.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lMinute
        '
        Me.lMinute.Location = New System.Drawing.Point(280, 40)
        Me.lMinute.Name = "lMinute"
        Me.lMinute.Size = New System.Drawing.Size(48, 20)
        Me.lMinute.TabIndex = 21
        Me.lMinute.Text = "Minutes"
        Me.lMinute.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NewsfeedRotateItemInterval
        '
        Me.NewsfeedRotateItemInterval.Location = New System.Drawing.Point(232, 64)
        Me.NewsfeedRotateItemInterval.Name = "NewsfeedRotateItemInterval"
        Me.NewsfeedRotateItemInterval.Size = New System.Drawing.Size(48, 20)
        Me.NewsfeedRotateItemInterval.TabIndex = 20
        '
        'NewsfeedUpdateIntervalMin
        '
        Me.NewsfeedUpdateIntervalMin.Location = New System.Drawing.Point(232, 40)
        Me.NewsfeedUpdateIntervalMin.Name = "NewsfeedUpdateIntervalMin"
        Me.NewsfeedUpdateIntervalMin.Size = New System.Drawing.Size(48, 20)
        Me.NewsfeedUpdateIntervalMin.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(160, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 20)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Rotate Item:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(144, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Update Interval:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NewsfeedGlobal
        '
        Me.NewsfeedGlobal.Location = New System.Drawing.Point(8, 40)
        Me.NewsfeedGlobal.Name = "NewsfeedGlobal"
        Me.NewsfeedGlobal.TabIndex = 15
        Me.NewsfeedGlobal.Text = "Global"
        '
        'NewsfeedRotateChannels
        '
        Me.NewsfeedRotateChannels.Location = New System.Drawing.Point(8, 64)
        Me.NewsfeedRotateChannels.Name = "NewsfeedRotateChannels"
        Me.NewsfeedRotateChannels.Size = New System.Drawing.Size(104, 20)
        Me.NewsfeedRotateChannels.TabIndex = 16
        Me.NewsfeedRotateChannels.Text = "Rotate Feeds"
        '
        'bDelNewsfeed
        '
        Me.bDelNewsfeed.Location = New System.Drawing.Point(368, 216)
        Me.bDelNewsfeed.Name = "bDelNewsfeed"
        Me.bDelNewsfeed.Size = New System.Drawing.Size(88, 23)
        Me.bDelNewsfeed.TabIndex = 2
        Me.bDelNewsfeed.Text = "Del Newsfeed"
        '
        'bAddFeed
        '
        Me.bAddFeed.Location = New System.Drawing.Point(368, 160)
        Me.bAddFeed.Name = "bAddFeed"
        Me.bAddFeed.Size = New System.Drawing.Size(88, 23)
        Me.bAddFeed.TabIndex = 1
        Me.bAddFeed.Text = "Add Newsfeed"
        '
        'NewsfeedNewsFeed
        '
        Me.NewsfeedNewsFeed.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.NewFeedName, Me.URL, Me.Global, Me.RotateChannels, Me.UpdateIntervalMin, Me.RotateItemInterval})
        Me.NewsfeedNewsFeed.FullRowSelect = True
        Me.NewsfeedNewsFeed.GridLines = True
        Me.NewsfeedNewsFeed.Items.AddRange(New System.Windows.Forms.ListViewItem() {New System.Windows.Forms.ListViewItem(New System.Windows.Forms.ListViewItem.ListViewSubItem() {New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "User", System.Drawing.SystemColors.WindowText, System.Drawing.SystemColors.Window, New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "http://www.xbox-scene.com/xbox1data/xbox-scene.xml"), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "TRUE"), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "TRUE"), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "10"), New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "10")}, -1)})
        Me.NewsfeedNewsFeed.Location = New System.Drawing.Point(8, 8)
        Me.NewsfeedNewsFeed.MultiSelect = False
        Me.NewsfeedNewsFeed.Name = "NewsfeedNewsFeed"
        Me.NewsfeedNewsFeed.Scrollable = False
        Me.NewsfeedNewsFeed.Size = New System.Drawing.Size(448, 136)
        Me.NewsfeedNewsFeed.TabIndex = 0
        Me.NewsfeedNewsFeed.View = System.Windows.Forms.View.Details
        '
        'NewFeedName
        '
        Me.NewFeedName.Text = "Newsfeed"
        Me.NewFeedName.Width = 125
        '
        'URL
        '
        Me.URL.Text = "URL"
        Me.URL.Width = 450
        '
        'Global
        '
        Me.Global.Text = "Global"
        '
        'RotateChannels
        '
        Me.RotateChannels.Text = "RotateChannels"
        '
        'UpdateIntervalMin
        '
        Me.UpdateIntervalMin.Text = "UpIntMin"
        '
        'RotateItemInterval
        '
        Me.RotateItemInterval.Text = "RotItInt"
        '
        'tabMXM
        '
        Me.tabMXM.Controls.AddRange(New System.Windows.Forms.Control() {Me.tMain, Me.tPref1, Me.tOverrides, Me.tNetwork, Me.tFTPServer, Me.tMusic, Me.tNewsfeed})
        Me.tabMXM.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabMXM.Name = "tabMXM"
        Me.tabMXM.SelectedIndex = 0
        Me.tabMXM.Size = New System.Drawing.Size(472, 272)
        Me.tabMXM.TabIndex = 0
        '
        'bConnect
        '
        Me.bConnect.Location = New System.Drawing.Point(8, 280)
        Me.bConnect.Name = "bConnect"
        Me.bConnect.Size = New System.Drawing.Size(144, 23)
        Me.bConnect.TabIndex = 7
        Me.bConnect.Text = "Get MXM.XML from XBox"
        '
        'bUpload
        '
        Me.bUpload.Location = New System.Drawing.Point(312, 280)
        Me.bUpload.Name = "bUpload"
        Me.bUpload.Size = New System.Drawing.Size(152, 23)
        Me.bUpload.TabIndex = 8
        Me.bUpload.Text = "Upload MXM.XML to Xbox"
        '
        'tordaNo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(470, 310)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.bUpload, Me.bConnect, Me.tabMXM})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.renroRex_Menu
        Me.Name = "tordaNo"
        Me.Text = "tordaNo"
        Me.tMain.ResumeLayout(False)
        Me.tPref1.ResumeLayout(False)
        Me.tOverrides.ResumeLayout(False)
        Me.tNetwork.ResumeLayout(False)
        Me.tFTPServer.ResumeLayout(False)
        Me.tMusic.ResumeLayout(False)
        Me.tNewsfeed.ResumeLayout(False)
        Me.gbNewsModify.ResumeLayout(False)
        CType(Me.NewsfeedRotateItemInterval, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewsfeedUpdateIntervalMin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMXM.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
