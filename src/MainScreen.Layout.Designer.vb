Partial Class MainScreen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainScreen))
        Me.CLB_Games = New System.Windows.Forms.CheckedListBox
        Me.CMS_RightClickMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMI_RunGame = New System.Windows.Forms.ToolStripMenuItem
        Me.TSS_RightClick = New System.Windows.Forms.ToolStripSeparator
        Me.MS_MainMenu = New System.Windows.Forms.MenuStrip
        Me.TSMI_File = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_NewPreset = New System.Windows.Forms.ToolStripMenuItem
        Me.TSS_File = New System.Windows.Forms.ToolStripSeparator
        Me.TSMI_Exit = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_Options = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_CheckForUpdates = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_SearchInFolders = New System.Windows.Forms.ToolStripMenuItem
        Me.TSS_Options = New System.Windows.Forms.ToolStripSeparator
        Me.TSMI_EnableAll = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_DisableAll = New System.Windows.Forms.ToolStripMenuItem
        Me.TSS_Options2 = New System.Windows.Forms.ToolStripSeparator
        Me.TSMI_DeleteSauceConfigFiles = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_DeleteAllLaunchOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_RefreshGameList = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_RefreshGraphicsCard = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_Help = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_Website = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_Contact = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_Donate = New System.Windows.Forms.ToolStripMenuItem
        Me.TSS_Help_Websites = New System.Windows.Forms.ToolStripSeparator
        Me.TSMI_SupportROW = New System.Windows.Forms.ToolStripMenuItem
        Me.TSS_Help_Other = New System.Windows.Forms.ToolStripSeparator
        Me.TSMI_About = New System.Windows.Forms.ToolStripMenuItem
        Me.BTN_ApplySettingsForAll = New System.Windows.Forms.Button
        Me.BTN_ApplySettingsForSelected = New System.Windows.Forms.Button
        Me.TP_Misc = New System.Windows.Forms.TabPage
        Me.GBOX_MiscSettingsEnable = New System.Windows.Forms.GroupBox
        Me.CMS_RightClickMenuButtons = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TSMI_SettingsCheckAll = New System.Windows.Forms.ToolStripMenuItem
        Me.TSMI_SettingsUnCheckAll = New System.Windows.Forms.ToolStripMenuItem
        Me.CHECKB_EnableConsoleKey = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableConsole = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableCheats = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableQuickInfo = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableFastGunSwitch = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableMouseFilter = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableShowFPS = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableCustomConfig = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableJpegQuality = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableDifficulty = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableFPSMax = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableSensitivity = New System.Windows.Forms.CheckBox
        Me.GBOX_Misc_General = New System.Windows.Forms.GroupBox
        Me.LBL_FPSMax = New System.Windows.Forms.Label
        Me.NUD_FPSMax = New System.Windows.Forms.NumericUpDown
        Me.NUD_Sensitivity = New System.Windows.Forms.NumericUpDown
        Me.LBL_Sensitivity = New System.Windows.Forms.Label
        Me.GBOX_Misc_Advanced = New System.Windows.Forms.GroupBox
        Me.LBL_Difficulty = New System.Windows.Forms.Label
        Me.CB_Difficulty = New System.Windows.Forms.ComboBox
        Me.LBL_Cheats = New System.Windows.Forms.Label
        Me.CHECKB_Cheats = New System.Windows.Forms.CheckBox
        Me.LBL_QuickInfo = New System.Windows.Forms.Label
        Me.LBL_Console = New System.Windows.Forms.Label
        Me.LBL_FastGunSwitch = New System.Windows.Forms.Label
        Me.LBL_MouseFilter = New System.Windows.Forms.Label
        Me.LBL_ShowFPS = New System.Windows.Forms.Label
        Me.BTN_OpenConfig = New System.Windows.Forms.Button
        Me.NUD_JpegQuality = New System.Windows.Forms.NumericUpDown
        Me.TB_CustomConfig = New System.Windows.Forms.TextBox
        Me.CHECKB_QuickInfo = New System.Windows.Forms.CheckBox
        Me.CHECKB_ShowFPS = New System.Windows.Forms.CheckBox
        Me.CHECKB_MouseFilter = New System.Windows.Forms.CheckBox
        Me.CHECKB_WeaponSwitch = New System.Windows.Forms.CheckBox
        Me.CHECKB_Console = New System.Windows.Forms.CheckBox
        Me.LBL_JpegQuality = New System.Windows.Forms.Label
        Me.LBL_CustomConfig = New System.Windows.Forms.Label
        Me.LBL_ConsoleKey = New System.Windows.Forms.Label
        Me.CB_ConsoleKey = New System.Windows.Forms.ComboBox
        Me.TP_MultiPlayer = New System.Windows.Forms.TabPage
        Me.GBOX_MultiplayerSettingsEnable = New System.Windows.Forms.GroupBox
        Me.CHECKB_EnableServerSearchKey = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableSpray = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableNetGraphPosition = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableRate = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableNetGraph = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableCMDRate = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableUpdateRate = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableDownloadFilter = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnablePassword = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableNickname = New System.Windows.Forms.CheckBox
        Me.GBOX_Multiplayer_Advanced = New System.Windows.Forms.GroupBox
        Me.TB_ServerSearchKey = New System.Windows.Forms.TextBox
        Me.LBL_ServerSearchKey = New System.Windows.Forms.Label
        Me.BTN_Spray = New System.Windows.Forms.Button
        Me.TB_Spray = New System.Windows.Forms.TextBox
        Me.LBL_Spray = New System.Windows.Forms.Label
        Me.NUD_NetGraphPosition = New System.Windows.Forms.NumericUpDown
        Me.NUD_NetGraph = New System.Windows.Forms.NumericUpDown
        Me.NUD_Rate = New System.Windows.Forms.NumericUpDown
        Me.NUD_CMDRate = New System.Windows.Forms.NumericUpDown
        Me.NUD_UpdateRate = New System.Windows.Forms.NumericUpDown
        Me.LBL_NetGraphPosition = New System.Windows.Forms.Label
        Me.LBL_NetGraph = New System.Windows.Forms.Label
        Me.LBL_Rate = New System.Windows.Forms.Label
        Me.LBL_CMDRate = New System.Windows.Forms.Label
        Me.LBL_UpdateRate = New System.Windows.Forms.Label
        Me.LBL_DownloadFilter = New System.Windows.Forms.Label
        Me.CB_DownloadFilter = New System.Windows.Forms.ComboBox
        Me.GBOX_Multiplayer_General = New System.Windows.Forms.GroupBox
        Me.TB_Password = New System.Windows.Forms.TextBox
        Me.LBL_Password = New System.Windows.Forms.Label
        Me.TB_Nickname = New System.Windows.Forms.TextBox
        Me.LBL_Nickname = New System.Windows.Forms.Label
        Me.BTN_UncheckAll = New System.Windows.Forms.Button
        Me.BTN_CheckAll = New System.Windows.Forms.Button
        Me.TP_Audio = New System.Windows.Forms.TabPage
        Me.GBOX_AudioSettingsEnable = New System.Windows.Forms.GroupBox
        Me.CHECKB_EnableCaptioning = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableSoundQuality = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableSpeakers = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableMusicVolume = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableGameVolume = New System.Windows.Forms.CheckBox
        Me.GBOX_Audio_Advanced = New System.Windows.Forms.GroupBox
        Me.LBL_Speakers = New System.Windows.Forms.Label
        Me.LBL_SoundQuality = New System.Windows.Forms.Label
        Me.LBL_Captioning = New System.Windows.Forms.Label
        Me.CB_Captioning = New System.Windows.Forms.ComboBox
        Me.CB_SoundQuality = New System.Windows.Forms.ComboBox
        Me.CB_Speakers = New System.Windows.Forms.ComboBox
        Me.GBOX_Audio_General = New System.Windows.Forms.GroupBox
        Me.NUD_MusicVolume = New System.Windows.Forms.NumericUpDown
        Me.NUD_Gamevolume = New System.Windows.Forms.NumericUpDown
        Me.LBL_MusicVolume = New System.Windows.Forms.Label
        Me.LBL_GameVolume = New System.Windows.Forms.Label
        Me.PB_Logo = New System.Windows.Forms.PictureBox
        Me.CB_SavePreset = New System.Windows.Forms.ComboBox
        Me.TP_Video = New System.Windows.Forms.TabPage
        Me.GBOX_VideoSettingsEnable = New System.Windows.Forms.GroupBox
        Me.CHECKB_EnableWindowed = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableNoVid = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableVsync = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableMultiCoreRendering = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableBackground = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableColor = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableMotionBlur = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableFilmGrain = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableFieldOfView = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableBrightness = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableResolution = New System.Windows.Forms.CheckBox
        Me.GBOX_Video_General = New System.Windows.Forms.GroupBox
        Me.LBL_NoVid = New System.Windows.Forms.Label
        Me.CHECKB_NoVid = New System.Windows.Forms.CheckBox
        Me.LBL_RequiresCheats = New System.Windows.Forms.Label
        Me.LBL_Windowed = New System.Windows.Forms.Label
        Me.LBL_MotionBlur = New System.Windows.Forms.Label
        Me.LBL_MultiCoreRendering = New System.Windows.Forms.Label
        Me.LBL_Background = New System.Windows.Forms.Label
        Me.LBL_ColorCorrection = New System.Windows.Forms.Label
        Me.LBL_WindowedNoBorder = New System.Windows.Forms.Label
        Me.LBL_VsyncTrippleBuffered = New System.Windows.Forms.Label
        Me.CHECKB_WindowedNoBorder = New System.Windows.Forms.CheckBox
        Me.LBL_Vsync = New System.Windows.Forms.Label
        Me.CHECKB_MultiCoreRendering = New System.Windows.Forms.CheckBox
        Me.CHECKB_VsyncTrippleBuffered = New System.Windows.Forms.CheckBox
        Me.CHECKB_Background = New System.Windows.Forms.CheckBox
        Me.CHECKB_Vsync = New System.Windows.Forms.CheckBox
        Me.CHECKB_MotionBlur = New System.Windows.Forms.CheckBox
        Me.NUD_FilmGrain = New System.Windows.Forms.NumericUpDown
        Me.NUD_FieldOfView = New System.Windows.Forms.NumericUpDown
        Me.LBL_FilmGrain = New System.Windows.Forms.Label
        Me.NUD_Brightness = New System.Windows.Forms.NumericUpDown
        Me.LBL_FieldofView = New System.Windows.Forms.Label
        Me.CHECKB_Color = New System.Windows.Forms.CheckBox
        Me.LBL_Brightness = New System.Windows.Forms.Label
        Me.CHECKB_Window = New System.Windows.Forms.CheckBox
        Me.CB_Resolution = New System.Windows.Forms.ComboBox
        Me.LBL_Resolution = New System.Windows.Forms.Label
        Me.BTN_DeletePreset = New System.Windows.Forms.Button
        Me.GBOX_Settings = New System.Windows.Forms.GroupBox
        Me.LBL_Preset = New System.Windows.Forms.Label
        Me.BTN_SavePreset = New System.Windows.Forms.Button
        Me.TC_Settings = New System.Windows.Forms.TabControl
        Me.TP_Video2 = New System.Windows.Forms.TabPage
        Me.GBOX_VideoAdvSettingsEnable = New System.Windows.Forms.GroupBox
        Me.CHECKB_EnablePagedPoolMem = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableEffectDetail = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableDirectX = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableHDR = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableFiltering = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableShadowDetail = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableAntialiasing = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableWaterDetail = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableShaderDetail = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableTextureDetail = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableModelDetail = New System.Windows.Forms.CheckBox
        Me.GBOX_Video_Advanced = New System.Windows.Forms.GroupBox
        Me.CB_HDR = New System.Windows.Forms.ComboBox
        Me.LBL_HDR = New System.Windows.Forms.Label
        Me.LBL_Model = New System.Windows.Forms.Label
        Me.LBL_Texture = New System.Windows.Forms.Label
        Me.LBL_Shader = New System.Windows.Forms.Label
        Me.LBL_Water = New System.Windows.Forms.Label
        Me.LBL_Shadow = New System.Windows.Forms.Label
        Me.CB_Filtering = New System.Windows.Forms.ComboBox
        Me.CB_AntiAlias = New System.Windows.Forms.ComboBox
        Me.LBL_AntiAlias = New System.Windows.Forms.Label
        Me.LBL_Filtering = New System.Windows.Forms.Label
        Me.CB_Shadow = New System.Windows.Forms.ComboBox
        Me.CB_Water = New System.Windows.Forms.ComboBox
        Me.CB_Shader = New System.Windows.Forms.ComboBox
        Me.CB_Texture = New System.Windows.Forms.ComboBox
        Me.LBL_PagedPoolMem = New System.Windows.Forms.Label
        Me.LBL_EffectDetail = New System.Windows.Forms.Label
        Me.LBL_DirectX = New System.Windows.Forms.Label
        Me.CB_PagedPoolMem = New System.Windows.Forms.ComboBox
        Me.CB_EffectDetail = New System.Windows.Forms.ComboBox
        Me.CB_DirectX = New System.Windows.Forms.ComboBox
        Me.CB_Model = New System.Windows.Forms.ComboBox
        Me.TP_Mic = New System.Windows.Forms.TabPage
        Me.GBOX_VoiceSettingsEnable = New System.Windows.Forms.GroupBox
        Me.CHECKB_EnableVoiceSensitivity = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableRecieveVolume = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableMicSetup = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableTransmitVolume = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableBoostMicrophone = New System.Windows.Forms.CheckBox
        Me.CHECKB_EnableVoice = New System.Windows.Forms.CheckBox
        Me.GBOX_Mic_Advanced = New System.Windows.Forms.GroupBox
        Me.LBL_MicSetup = New System.Windows.Forms.Label
        Me.CB_MicSetup = New System.Windows.Forms.ComboBox
        Me.NUD_RecieveVolume = New System.Windows.Forms.NumericUpDown
        Me.LBL_RecieveVolume = New System.Windows.Forms.Label
        Me.NUD_VoiceSensitivity = New System.Windows.Forms.NumericUpDown
        Me.LBL_VoiceSensitivity = New System.Windows.Forms.Label
        Me.NUD_TransmitVolume = New System.Windows.Forms.NumericUpDown
        Me.LBL_Transmitvolume = New System.Windows.Forms.Label
        Me.GBOX_Mic_General = New System.Windows.Forms.GroupBox
        Me.LBL_Boost = New System.Windows.Forms.Label
        Me.CHECKB_BoostMicrophone = New System.Windows.Forms.CheckBox
        Me.LBL_VoiceEnable = New System.Windows.Forms.Label
        Me.CHECKB_VoiceEnable = New System.Windows.Forms.CheckBox
        Me.GBOX_Games = New System.Windows.Forms.GroupBox
        Me.TT_ToolTips = New System.Windows.Forms.ToolTip(Me.components)
        Me.PANEL_MS = New System.Windows.Forms.Panel
        Me.CMS_RightClickMenu.SuspendLayout()
        Me.MS_MainMenu.SuspendLayout()
        Me.TP_Misc.SuspendLayout()
        Me.GBOX_MiscSettingsEnable.SuspendLayout()
        Me.CMS_RightClickMenuButtons.SuspendLayout()
        Me.GBOX_Misc_General.SuspendLayout()
        CType(Me.NUD_FPSMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Sensitivity, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBOX_Misc_Advanced.SuspendLayout()
        CType(Me.NUD_JpegQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_MultiPlayer.SuspendLayout()
        Me.GBOX_MultiplayerSettingsEnable.SuspendLayout()
        Me.GBOX_Multiplayer_Advanced.SuspendLayout()
        CType(Me.NUD_NetGraphPosition, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_NetGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Rate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_CMDRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_UpdateRate, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBOX_Multiplayer_General.SuspendLayout()
        Me.TP_Audio.SuspendLayout()
        Me.GBOX_AudioSettingsEnable.SuspendLayout()
        Me.GBOX_Audio_Advanced.SuspendLayout()
        Me.GBOX_Audio_General.SuspendLayout()
        CType(Me.NUD_MusicVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Gamevolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PB_Logo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TP_Video.SuspendLayout()
        Me.GBOX_VideoSettingsEnable.SuspendLayout()
        Me.GBOX_Video_General.SuspendLayout()
        CType(Me.NUD_FilmGrain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_FieldOfView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_Brightness, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBOX_Settings.SuspendLayout()
        Me.TC_Settings.SuspendLayout()
        Me.TP_Video2.SuspendLayout()
        Me.GBOX_VideoAdvSettingsEnable.SuspendLayout()
        Me.GBOX_Video_Advanced.SuspendLayout()
        Me.TP_Mic.SuspendLayout()
        Me.GBOX_VoiceSettingsEnable.SuspendLayout()
        Me.GBOX_Mic_Advanced.SuspendLayout()
        CType(Me.NUD_RecieveVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_VoiceSensitivity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NUD_TransmitVolume, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBOX_Mic_General.SuspendLayout()
        Me.GBOX_Games.SuspendLayout()
        Me.PANEL_MS.SuspendLayout()
        Me.SuspendLayout()
        '
        'CLB_Games
        '
        Me.CLB_Games.ContextMenuStrip = Me.CMS_RightClickMenu
        Me.CLB_Games.FormattingEnabled = True
        Me.CLB_Games.HorizontalScrollbar = True
        Me.CLB_Games.Location = New System.Drawing.Point(6, 16)
        Me.CLB_Games.Name = "CLB_Games"
        Me.CLB_Games.ScrollAlwaysVisible = True
        Me.CLB_Games.Size = New System.Drawing.Size(252, 409)
        Me.CLB_Games.Sorted = True
        Me.CLB_Games.TabIndex = 7
        Me.TT_ToolTips.SetToolTip(Me.CLB_Games, "Detected Source Games " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[codename]" & _
                " is the reference source game with same options," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "right click to change" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'CMS_RightClickMenu
        '
        Me.CMS_RightClickMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_RunGame, Me.TSS_RightClick})
        Me.CMS_RightClickMenu.Name = "CMS_RightClickMenu"
        Me.CMS_RightClickMenu.Size = New System.Drawing.Size(130, 32)
        '
        'TSMI_RunGame
        '
        Me.TSMI_RunGame.Name = "TSMI_RunGame"
        Me.TSMI_RunGame.Size = New System.Drawing.Size(129, 22)
        Me.TSMI_RunGame.Text = "&Run Game"
        Me.TSMI_RunGame.ToolTipText = "Run selected game (opens Steam and game)"
        '
        'TSS_RightClick
        '
        Me.TSS_RightClick.Name = "TSS_RightClick"
        Me.TSS_RightClick.Size = New System.Drawing.Size(126, 6)
        '
        'MS_MainMenu
        '
        Me.MS_MainMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_File, Me.TSMI_Options, Me.TSMI_Help})
        Me.MS_MainMenu.Location = New System.Drawing.Point(0, 0)
        Me.MS_MainMenu.Name = "MS_MainMenu"
        Me.MS_MainMenu.Size = New System.Drawing.Size(684, 24)
        Me.MS_MainMenu.TabIndex = 16
        Me.MS_MainMenu.Text = "MenuStrip1"
        '
        'TSMI_File
        '
        Me.TSMI_File.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_NewPreset, Me.TSS_File, Me.TSMI_Exit})
        Me.TSMI_File.Name = "TSMI_File"
        Me.TSMI_File.Size = New System.Drawing.Size(37, 20)
        Me.TSMI_File.Text = "&File"
        '
        'TSMI_NewPreset
        '
        Me.TSMI_NewPreset.Image = CType(resources.GetObject("TSMI_NewPreset.Image"), System.Drawing.Image)
        Me.TSMI_NewPreset.Name = "TSMI_NewPreset"
        Me.TSMI_NewPreset.Size = New System.Drawing.Size(133, 22)
        Me.TSMI_NewPreset.Text = "&New Preset"
        Me.TSMI_NewPreset.ToolTipText = "Set all configuration settings to default"
        '
        'TSS_File
        '
        Me.TSS_File.Name = "TSS_File"
        Me.TSS_File.Size = New System.Drawing.Size(130, 6)
        '
        'TSMI_Exit
        '
        Me.TSMI_Exit.Image = CType(resources.GetObject("TSMI_Exit.Image"), System.Drawing.Image)
        Me.TSMI_Exit.Name = "TSMI_Exit"
        Me.TSMI_Exit.Size = New System.Drawing.Size(133, 22)
        Me.TSMI_Exit.Text = "E&xit"
        Me.TSMI_Exit.ToolTipText = "Close Source Sauce"
        '
        'TSMI_Options
        '
        Me.TSMI_Options.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_CheckForUpdates, Me.TSMI_SearchInFolders, Me.TSS_Options, Me.TSMI_EnableAll, Me.TSMI_DisableAll, Me.TSS_Options2, Me.TSMI_DeleteSauceConfigFiles, Me.TSMI_DeleteAllLaunchOptions, Me.TSMI_RefreshGameList, Me.TSMI_RefreshGraphicsCard})
        Me.TSMI_Options.Name = "TSMI_Options"
        Me.TSMI_Options.Size = New System.Drawing.Size(61, 20)
        Me.TSMI_Options.Text = "&Options"
        '
        'TSMI_CheckForUpdates
        '
        Me.TSMI_CheckForUpdates.Checked = True
        Me.TSMI_CheckForUpdates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSMI_CheckForUpdates.Name = "TSMI_CheckForUpdates"
        Me.TSMI_CheckForUpdates.Size = New System.Drawing.Size(233, 22)
        Me.TSMI_CheckForUpdates.Text = "&Check For Updates"
        Me.TSMI_CheckForUpdates.ToolTipText = "Check for updates during startup"
        '
        'TSMI_SearchInFolders
        '
        Me.TSMI_SearchInFolders.Checked = True
        Me.TSMI_SearchInFolders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TSMI_SearchInFolders.Name = "TSMI_SearchInFolders"
        Me.TSMI_SearchInFolders.Size = New System.Drawing.Size(233, 22)
        Me.TSMI_SearchInFolders.Text = "&Search In Profile Folders"
        Me.TSMI_SearchInFolders.ToolTipText = "Search in profile folders for undetected games (can take some time)"
        '
        'TSS_Options
        '
        Me.TSS_Options.Name = "TSS_Options"
        Me.TSS_Options.Size = New System.Drawing.Size(230, 6)
        '
        'TSMI_EnableAll
        '
        Me.TSMI_EnableAll.Image = CType(resources.GetObject("TSMI_EnableAll.Image"), System.Drawing.Image)
        Me.TSMI_EnableAll.Name = "TSMI_EnableAll"
        Me.TSMI_EnableAll.Size = New System.Drawing.Size(233, 22)
        Me.TSMI_EnableAll.Text = "&Enable All Settings"
        Me.TSMI_EnableAll.ToolTipText = "Enable all settings to be changed"
        '
        'TSMI_DisableAll
        '
        Me.TSMI_DisableAll.Image = CType(resources.GetObject("TSMI_DisableAll.Image"), System.Drawing.Image)
        Me.TSMI_DisableAll.Name = "TSMI_DisableAll"
        Me.TSMI_DisableAll.Size = New System.Drawing.Size(233, 22)
        Me.TSMI_DisableAll.Text = "Disable &All Settings"
        Me.TSMI_DisableAll.ToolTipText = "Disable all settings to be changed"
        '
        'TSS_Options2
        '
        Me.TSS_Options2.Name = "TSS_Options2"
        Me.TSS_Options2.Size = New System.Drawing.Size(230, 6)
        '
        'TSMI_DeleteSauceConfigFiles
        '
        Me.TSMI_DeleteSauceConfigFiles.Image = CType(resources.GetObject("TSMI_DeleteSauceConfigFiles.Image"), System.Drawing.Image)
        Me.TSMI_DeleteSauceConfigFiles.Name = "TSMI_DeleteSauceConfigFiles"
        Me.TSMI_DeleteSauceConfigFiles.Size = New System.Drawing.Size(233, 22)
        Me.TSMI_DeleteSauceConfigFiles.Text = "&Remove All Sauce Config Files"
        Me.TSMI_DeleteSauceConfigFiles.ToolTipText = "Remove all Source Sauce settings files sauce.cfg and sauce_custom.cfg in game fold" & _
            "ers"
        '
        'TSMI_DeleteAllLaunchOptions
        '
        Me.TSMI_DeleteAllLaunchOptions.Image = CType(resources.GetObject("TSMI_DeleteAllLaunchOptions.Image"), System.Drawing.Image)
        Me.TSMI_DeleteAllLaunchOptions.Name = "TSMI_DeleteAllLaunchOptions"
        Me.TSMI_DeleteAllLaunchOptions.Size = New System.Drawing.Size(233, 22)
        Me.TSMI_DeleteAllLaunchOptions.Text = "Remove All &Launch Options"
        Me.TSMI_DeleteAllLaunchOptions.ToolTipText = "Remove all launch options set for Source Games"
        Me.TSMI_DeleteAllLaunchOptions.Visible = False
        '
        'TSMI_RefreshGameList
        '
        Me.TSMI_RefreshGameList.Image = CType(resources.GetObject("TSMI_RefreshGameList.Image"), System.Drawing.Image)
        Me.TSMI_RefreshGameList.Name = "TSMI_RefreshGameList"
        Me.TSMI_RefreshGameList.Size = New System.Drawing.Size(233, 22)
        Me.TSMI_RefreshGameList.Text = "&Refresh Gamelist"
        Me.TSMI_RefreshGameList.ToolTipText = "Refreshes the Source games list"
        Me.TSMI_RefreshGameList.Visible = False
        '
        'TSMI_RefreshGraphicsCard
        '
        Me.TSMI_RefreshGraphicsCard.Image = CType(resources.GetObject("TSMI_RefreshGraphicsCard.Image"), System.Drawing.Image)
        Me.TSMI_RefreshGraphicsCard.Name = "TSMI_RefreshGraphicsCard"
        Me.TSMI_RefreshGraphicsCard.Size = New System.Drawing.Size(233, 22)
        Me.TSMI_RefreshGraphicsCard.Text = "Refresh &Graphics Card Info"
        Me.TSMI_RefreshGraphicsCard.ToolTipText = "Prompts with a dialog if you have multiple graphics cards in your registry"
        Me.TSMI_RefreshGraphicsCard.Visible = False
        '
        'TSMI_Help
        '
        Me.TSMI_Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_Website, Me.TSMI_Contact, Me.TSMI_Donate, Me.TSS_Help_Websites, Me.TSMI_SupportROW, Me.TSS_Help_Other, Me.TSMI_About})
        Me.TSMI_Help.Name = "TSMI_Help"
        Me.TSMI_Help.Size = New System.Drawing.Size(44, 20)
        Me.TSMI_Help.Text = "&Help"
        '
        'TSMI_Website
        '
        Me.TSMI_Website.Image = CType(resources.GetObject("TSMI_Website.Image"), System.Drawing.Image)
        Me.TSMI_Website.Name = "TSMI_Website"
        Me.TSMI_Website.Size = New System.Drawing.Size(144, 22)
        Me.TSMI_Website.Text = "&Website"
        Me.TSMI_Website.ToolTipText = "View the website (opens browser)"
        '
        'TSMI_Contact
        '
        Me.TSMI_Contact.Image = CType(resources.GetObject("TSMI_Contact.Image"), System.Drawing.Image)
        Me.TSMI_Contact.Name = "TSMI_Contact"
        Me.TSMI_Contact.Size = New System.Drawing.Size(144, 22)
        Me.TSMI_Contact.Text = "&Contact"
        Me.TSMI_Contact.ToolTipText = "View the contact page (opens browser)"
        '
        'TSMI_Donate
        '
        Me.TSMI_Donate.Image = CType(resources.GetObject("TSMI_Donate.Image"), System.Drawing.Image)
        Me.TSMI_Donate.Name = "TSMI_Donate"
        Me.TSMI_Donate.Size = New System.Drawing.Size(144, 22)
        Me.TSMI_Donate.Text = "&Donate"
        Me.TSMI_Donate.ToolTipText = "View the donate page (opens browser)"
        '
        'TSS_Help_Websites
        '
        Me.TSS_Help_Websites.Name = "TSS_Help_Websites"
        Me.TSS_Help_Websites.Size = New System.Drawing.Size(141, 6)
        '
        'TSMI_SupportROW
        '
        Me.TSMI_SupportROW.Image = CType(resources.GetObject("TSMI_SupportROW.Image"), System.Drawing.Image)
        Me.TSMI_SupportROW.Name = "TSMI_SupportROW"
        Me.TSMI_SupportROW.Size = New System.Drawing.Size(144, 22)
        Me.TSMI_SupportROW.Text = "&Support RoW"
        Me.TSMI_SupportROW.ToolTipText = "Join and support the ""Rest of World"" Steam Community group (opens Steam)"
        '
        'TSS_Help_Other
        '
        Me.TSS_Help_Other.Name = "TSS_Help_Other"
        Me.TSS_Help_Other.Size = New System.Drawing.Size(141, 6)
        '
        'TSMI_About
        '
        Me.TSMI_About.Image = CType(resources.GetObject("TSMI_About.Image"), System.Drawing.Image)
        Me.TSMI_About.Name = "TSMI_About"
        Me.TSMI_About.Size = New System.Drawing.Size(144, 22)
        Me.TSMI_About.Text = "&About..."
        Me.TSMI_About.ToolTipText = "View the About dialog"
        '
        'BTN_ApplySettingsForAll
        '
        Me.BTN_ApplySettingsForAll.Location = New System.Drawing.Point(196, 427)
        Me.BTN_ApplySettingsForAll.Name = "BTN_ApplySettingsForAll"
        Me.BTN_ApplySettingsForAll.Size = New System.Drawing.Size(184, 23)
        Me.BTN_ApplySettingsForAll.TabIndex = 6
        Me.BTN_ApplySettingsForAll.Text = "Update checked games"
        Me.TT_ToolTips.SetToolTip(Me.BTN_ApplySettingsForAll, "Update all checked games in the games list with the current preset")
        Me.BTN_ApplySettingsForAll.UseVisualStyleBackColor = True
        '
        'BTN_ApplySettingsForSelected
        '
        Me.BTN_ApplySettingsForSelected.Location = New System.Drawing.Point(10, 427)
        Me.BTN_ApplySettingsForSelected.Name = "BTN_ApplySettingsForSelected"
        Me.BTN_ApplySettingsForSelected.Size = New System.Drawing.Size(180, 23)
        Me.BTN_ApplySettingsForSelected.TabIndex = 5
        Me.BTN_ApplySettingsForSelected.Text = "Update selected game"
        Me.TT_ToolTips.SetToolTip(Me.BTN_ApplySettingsForSelected, "Update the selected game in the games list with the current preset")
        Me.BTN_ApplySettingsForSelected.UseVisualStyleBackColor = True
        '
        'TP_Misc
        '
        Me.TP_Misc.AutoScroll = True
        Me.TP_Misc.Controls.Add(Me.GBOX_MiscSettingsEnable)
        Me.TP_Misc.Controls.Add(Me.GBOX_Misc_General)
        Me.TP_Misc.Controls.Add(Me.GBOX_Misc_Advanced)
        Me.TP_Misc.Location = New System.Drawing.Point(4, 22)
        Me.TP_Misc.Name = "TP_Misc"
        Me.TP_Misc.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Misc.Size = New System.Drawing.Size(362, 354)
        Me.TP_Misc.TabIndex = 2
        Me.TP_Misc.Text = "Misc"
        Me.TP_Misc.UseVisualStyleBackColor = True
        '
        'GBOX_MiscSettingsEnable
        '
        Me.GBOX_MiscSettingsEnable.ContextMenuStrip = Me.CMS_RightClickMenuButtons
        Me.GBOX_MiscSettingsEnable.Controls.Add(Me.CHECKB_EnableConsoleKey)
        Me.GBOX_MiscSettingsEnable.Controls.Add(Me.CHECKB_EnableConsole)
        Me.GBOX_MiscSettingsEnable.Controls.Add(Me.CHECKB_EnableCheats)
        Me.GBOX_MiscSettingsEnable.Controls.Add(Me.CHECKB_EnableQuickInfo)
        Me.GBOX_MiscSettingsEnable.Controls.Add(Me.CHECKB_EnableFastGunSwitch)
        Me.GBOX_MiscSettingsEnable.Controls.Add(Me.CHECKB_EnableMouseFilter)
        Me.GBOX_MiscSettingsEnable.Controls.Add(Me.CHECKB_EnableShowFPS)
        Me.GBOX_MiscSettingsEnable.Controls.Add(Me.CHECKB_EnableCustomConfig)
        Me.GBOX_MiscSettingsEnable.Controls.Add(Me.CHECKB_EnableJpegQuality)
        Me.GBOX_MiscSettingsEnable.Controls.Add(Me.CHECKB_EnableDifficulty)
        Me.GBOX_MiscSettingsEnable.Controls.Add(Me.CHECKB_EnableFPSMax)
        Me.GBOX_MiscSettingsEnable.Controls.Add(Me.CHECKB_EnableSensitivity)
        Me.GBOX_MiscSettingsEnable.Location = New System.Drawing.Point(3, 6)
        Me.GBOX_MiscSettingsEnable.Name = "GBOX_MiscSettingsEnable"
        Me.GBOX_MiscSettingsEnable.Size = New System.Drawing.Size(26, 341)
        Me.GBOX_MiscSettingsEnable.TabIndex = 1
        Me.GBOX_MiscSettingsEnable.TabStop = False
        '
        'CMS_RightClickMenuButtons
        '
        Me.CMS_RightClickMenuButtons.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TSMI_SettingsCheckAll, Me.TSMI_SettingsUnCheckAll})
        Me.CMS_RightClickMenuButtons.Name = "CMS_RightClickMenuButtons"
        Me.CMS_RightClickMenuButtons.Size = New System.Drawing.Size(248, 48)
        '
        'TSMI_SettingsCheckAll
        '
        Me.TSMI_SettingsCheckAll.Name = "TSMI_SettingsCheckAll"
        Me.TSMI_SettingsCheckAll.Size = New System.Drawing.Size(247, 22)
        Me.TSMI_SettingsCheckAll.Text = "Enable All Settings On This Page"
        '
        'TSMI_SettingsUnCheckAll
        '
        Me.TSMI_SettingsUnCheckAll.Name = "TSMI_SettingsUnCheckAll"
        Me.TSMI_SettingsUnCheckAll.Size = New System.Drawing.Size(247, 22)
        Me.TSMI_SettingsUnCheckAll.Text = "Disable All Settings On This Page"
        '
        'CHECKB_EnableConsoleKey
        '
        Me.CHECKB_EnableConsoleKey.AutoSize = True
        Me.CHECKB_EnableConsoleKey.Location = New System.Drawing.Point(6, 276)
        Me.CHECKB_EnableConsoleKey.Name = "CHECKB_EnableConsoleKey"
        Me.CHECKB_EnableConsoleKey.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableConsoleKey.TabIndex = 11
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableConsoleKey, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableConsoleKey.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableConsole
        '
        Me.CHECKB_EnableConsole.AutoSize = True
        Me.CHECKB_EnableConsole.Location = New System.Drawing.Point(6, 253)
        Me.CHECKB_EnableConsole.Name = "CHECKB_EnableConsole"
        Me.CHECKB_EnableConsole.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableConsole.TabIndex = 10
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableConsole, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableConsole.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableCheats
        '
        Me.CHECKB_EnableCheats.AutoSize = True
        Me.CHECKB_EnableCheats.Location = New System.Drawing.Point(6, 233)
        Me.CHECKB_EnableCheats.Name = "CHECKB_EnableCheats"
        Me.CHECKB_EnableCheats.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableCheats.TabIndex = 9
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableCheats, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableCheats.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableQuickInfo
        '
        Me.CHECKB_EnableQuickInfo.AutoSize = True
        Me.CHECKB_EnableQuickInfo.Location = New System.Drawing.Point(6, 213)
        Me.CHECKB_EnableQuickInfo.Name = "CHECKB_EnableQuickInfo"
        Me.CHECKB_EnableQuickInfo.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableQuickInfo.TabIndex = 8
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableQuickInfo, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableQuickInfo.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableFastGunSwitch
        '
        Me.CHECKB_EnableFastGunSwitch.AutoSize = True
        Me.CHECKB_EnableFastGunSwitch.Location = New System.Drawing.Point(6, 193)
        Me.CHECKB_EnableFastGunSwitch.Name = "CHECKB_EnableFastGunSwitch"
        Me.CHECKB_EnableFastGunSwitch.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableFastGunSwitch.TabIndex = 7
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableFastGunSwitch, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableFastGunSwitch.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableMouseFilter
        '
        Me.CHECKB_EnableMouseFilter.AutoSize = True
        Me.CHECKB_EnableMouseFilter.Location = New System.Drawing.Point(6, 173)
        Me.CHECKB_EnableMouseFilter.Name = "CHECKB_EnableMouseFilter"
        Me.CHECKB_EnableMouseFilter.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableMouseFilter.TabIndex = 6
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableMouseFilter, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableMouseFilter.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableShowFPS
        '
        Me.CHECKB_EnableShowFPS.AutoSize = True
        Me.CHECKB_EnableShowFPS.Location = New System.Drawing.Point(6, 153)
        Me.CHECKB_EnableShowFPS.Name = "CHECKB_EnableShowFPS"
        Me.CHECKB_EnableShowFPS.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableShowFPS.TabIndex = 5
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableShowFPS, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableShowFPS.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableCustomConfig
        '
        Me.CHECKB_EnableCustomConfig.AutoSize = True
        Me.CHECKB_EnableCustomConfig.Location = New System.Drawing.Point(6, 130)
        Me.CHECKB_EnableCustomConfig.Name = "CHECKB_EnableCustomConfig"
        Me.CHECKB_EnableCustomConfig.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableCustomConfig.TabIndex = 4
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableCustomConfig, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableCustomConfig.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableJpegQuality
        '
        Me.CHECKB_EnableJpegQuality.AutoSize = True
        Me.CHECKB_EnableJpegQuality.Location = New System.Drawing.Point(6, 103)
        Me.CHECKB_EnableJpegQuality.Name = "CHECKB_EnableJpegQuality"
        Me.CHECKB_EnableJpegQuality.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableJpegQuality.TabIndex = 3
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableJpegQuality, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableJpegQuality.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableDifficulty
        '
        Me.CHECKB_EnableDifficulty.AutoSize = True
        Me.CHECKB_EnableDifficulty.Location = New System.Drawing.Point(6, 303)
        Me.CHECKB_EnableDifficulty.Name = "CHECKB_EnableDifficulty"
        Me.CHECKB_EnableDifficulty.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableDifficulty.TabIndex = 12
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableDifficulty, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableDifficulty.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableFPSMax
        '
        Me.CHECKB_EnableFPSMax.AutoSize = True
        Me.CHECKB_EnableFPSMax.Location = New System.Drawing.Point(6, 48)
        Me.CHECKB_EnableFPSMax.Name = "CHECKB_EnableFPSMax"
        Me.CHECKB_EnableFPSMax.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableFPSMax.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableFPSMax, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableFPSMax.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableSensitivity
        '
        Me.CHECKB_EnableSensitivity.AutoSize = True
        Me.CHECKB_EnableSensitivity.Location = New System.Drawing.Point(6, 22)
        Me.CHECKB_EnableSensitivity.Name = "CHECKB_EnableSensitivity"
        Me.CHECKB_EnableSensitivity.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableSensitivity.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableSensitivity, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableSensitivity.UseVisualStyleBackColor = True
        '
        'GBOX_Misc_General
        '
        Me.GBOX_Misc_General.Controls.Add(Me.LBL_FPSMax)
        Me.GBOX_Misc_General.Controls.Add(Me.NUD_FPSMax)
        Me.GBOX_Misc_General.Controls.Add(Me.NUD_Sensitivity)
        Me.GBOX_Misc_General.Controls.Add(Me.LBL_Sensitivity)
        Me.GBOX_Misc_General.Location = New System.Drawing.Point(36, 6)
        Me.GBOX_Misc_General.Name = "GBOX_Misc_General"
        Me.GBOX_Misc_General.Size = New System.Drawing.Size(320, 76)
        Me.GBOX_Misc_General.TabIndex = 2
        Me.GBOX_Misc_General.TabStop = False
        Me.GBOX_Misc_General.Text = "General"
        '
        'LBL_FPSMax
        '
        Me.LBL_FPSMax.AutoSize = True
        Me.LBL_FPSMax.Location = New System.Drawing.Point(6, 47)
        Me.LBL_FPSMax.Name = "LBL_FPSMax"
        Me.LBL_FPSMax.Size = New System.Drawing.Size(53, 13)
        Me.LBL_FPSMax.TabIndex = 0
        Me.LBL_FPSMax.Text = "FPS Max:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_FPSMax, "Limit for FPS")
        '
        'NUD_FPSMax
        '
        Me.NUD_FPSMax.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_FPSMax.Location = New System.Drawing.Point(114, 45)
        Me.NUD_FPSMax.Maximum = New Decimal(New Integer() {1000, 0, 0, 0})
        Me.NUD_FPSMax.Name = "NUD_FPSMax"
        Me.NUD_FPSMax.Size = New System.Drawing.Size(200, 20)
        Me.NUD_FPSMax.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.NUD_FPSMax, "Limit for FPS")
        '
        'NUD_Sensitivity
        '
        Me.NUD_Sensitivity.DecimalPlaces = 3
        Me.NUD_Sensitivity.Increment = New Decimal(New Integer() {1, 0, 0, 65536})
        Me.NUD_Sensitivity.Location = New System.Drawing.Point(114, 19)
        Me.NUD_Sensitivity.Maximum = New Decimal(New Integer() {15, 0, 0, 0})
        Me.NUD_Sensitivity.Name = "NUD_Sensitivity"
        Me.NUD_Sensitivity.Size = New System.Drawing.Size(200, 20)
        Me.NUD_Sensitivity.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.NUD_Sensitivity, "Sensitivity for the mouse")
        '
        'LBL_Sensitivity
        '
        Me.LBL_Sensitivity.AutoSize = True
        Me.LBL_Sensitivity.Location = New System.Drawing.Point(6, 21)
        Me.LBL_Sensitivity.Name = "LBL_Sensitivity"
        Me.LBL_Sensitivity.Size = New System.Drawing.Size(57, 13)
        Me.LBL_Sensitivity.TabIndex = 0
        Me.LBL_Sensitivity.Text = "Sensitivity:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Sensitivity, "Sensitivity for the mouse")
        '
        'GBOX_Misc_Advanced
        '
        Me.GBOX_Misc_Advanced.Controls.Add(Me.LBL_Difficulty)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.CB_Difficulty)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.LBL_Cheats)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.CHECKB_Cheats)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.LBL_QuickInfo)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.LBL_Console)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.LBL_FastGunSwitch)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.LBL_MouseFilter)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.LBL_ShowFPS)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.BTN_OpenConfig)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.NUD_JpegQuality)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.TB_CustomConfig)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.CHECKB_QuickInfo)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.CHECKB_ShowFPS)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.CHECKB_MouseFilter)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.CHECKB_WeaponSwitch)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.CHECKB_Console)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.LBL_JpegQuality)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.LBL_CustomConfig)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.LBL_ConsoleKey)
        Me.GBOX_Misc_Advanced.Controls.Add(Me.CB_ConsoleKey)
        Me.GBOX_Misc_Advanced.Location = New System.Drawing.Point(36, 88)
        Me.GBOX_Misc_Advanced.Name = "GBOX_Misc_Advanced"
        Me.GBOX_Misc_Advanced.Size = New System.Drawing.Size(320, 259)
        Me.GBOX_Misc_Advanced.TabIndex = 3
        Me.GBOX_Misc_Advanced.TabStop = False
        Me.GBOX_Misc_Advanced.Text = "Advanced"
        '
        'LBL_Difficulty
        '
        Me.LBL_Difficulty.AutoSize = True
        Me.LBL_Difficulty.Location = New System.Drawing.Point(6, 221)
        Me.LBL_Difficulty.Name = "LBL_Difficulty"
        Me.LBL_Difficulty.Size = New System.Drawing.Size(89, 13)
        Me.LBL_Difficulty.TabIndex = 13
        Me.LBL_Difficulty.Text = "Combat Difficulty:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Difficulty, "Difficulty for singleplayer games")
        '
        'CB_Difficulty
        '
        Me.CB_Difficulty.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_Difficulty.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Difficulty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Difficulty.FormattingEnabled = True
        Me.CB_Difficulty.Items.AddRange(New Object() {"Easy", "Normal", "Hard"})
        Me.CB_Difficulty.Location = New System.Drawing.Point(114, 218)
        Me.CB_Difficulty.MaxDropDownItems = 10
        Me.CB_Difficulty.Name = "CB_Difficulty"
        Me.CB_Difficulty.Size = New System.Drawing.Size(200, 21)
        Me.CB_Difficulty.TabIndex = 11
        Me.TT_ToolTips.SetToolTip(Me.CB_Difficulty, "Difficulty for singleplayer games")
        '
        'LBL_Cheats
        '
        Me.LBL_Cheats.AutoSize = True
        Me.LBL_Cheats.Location = New System.Drawing.Point(6, 151)
        Me.LBL_Cheats.Name = "LBL_Cheats"
        Me.LBL_Cheats.Size = New System.Drawing.Size(43, 13)
        Me.LBL_Cheats.TabIndex = 0
        Me.LBL_Cheats.Text = "Cheats:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Cheats, "Enable cheats in game")
        '
        'CHECKB_Cheats
        '
        Me.CHECKB_Cheats.AutoSize = True
        Me.CHECKB_Cheats.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_Cheats.Location = New System.Drawing.Point(114, 151)
        Me.CHECKB_Cheats.Name = "CHECKB_Cheats"
        Me.CHECKB_Cheats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_Cheats.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_Cheats.TabIndex = 8
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_Cheats, "Enable cheats in game")
        Me.CHECKB_Cheats.UseVisualStyleBackColor = True
        '
        'LBL_QuickInfo
        '
        Me.LBL_QuickInfo.AutoSize = True
        Me.LBL_QuickInfo.Location = New System.Drawing.Point(6, 131)
        Me.LBL_QuickInfo.Name = "LBL_QuickInfo"
        Me.LBL_QuickInfo.Size = New System.Drawing.Size(59, 13)
        Me.LBL_QuickInfo.TabIndex = 0
        Me.LBL_QuickInfo.Text = "Quick Info:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_QuickInfo, "Enable information on the crosshair")
        '
        'LBL_Console
        '
        Me.LBL_Console.AutoSize = True
        Me.LBL_Console.Location = New System.Drawing.Point(6, 171)
        Me.LBL_Console.Name = "LBL_Console"
        Me.LBL_Console.Size = New System.Drawing.Size(48, 13)
        Me.LBL_Console.TabIndex = 0
        Me.LBL_Console.Text = "Console:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Console, "Enable console in game (default ""~"" does not work on all keyboards)")
        '
        'LBL_FastGunSwitch
        '
        Me.LBL_FastGunSwitch.AutoSize = True
        Me.LBL_FastGunSwitch.Location = New System.Drawing.Point(6, 111)
        Me.LBL_FastGunSwitch.Name = "LBL_FastGunSwitch"
        Me.LBL_FastGunSwitch.Size = New System.Drawing.Size(88, 13)
        Me.LBL_FastGunSwitch.TabIndex = 0
        Me.LBL_FastGunSwitch.Text = "Fast Gun Switch:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_FastGunSwitch, "Enable fast weapon switch")
        '
        'LBL_MouseFilter
        '
        Me.LBL_MouseFilter.AutoSize = True
        Me.LBL_MouseFilter.Location = New System.Drawing.Point(6, 91)
        Me.LBL_MouseFilter.Name = "LBL_MouseFilter"
        Me.LBL_MouseFilter.Size = New System.Drawing.Size(67, 13)
        Me.LBL_MouseFilter.TabIndex = 0
        Me.LBL_MouseFilter.Text = "Mouse Filter:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_MouseFilter, "Enable mouse filter")
        '
        'LBL_ShowFPS
        '
        Me.LBL_ShowFPS.AutoSize = True
        Me.LBL_ShowFPS.Location = New System.Drawing.Point(6, 71)
        Me.LBL_ShowFPS.Name = "LBL_ShowFPS"
        Me.LBL_ShowFPS.Size = New System.Drawing.Size(60, 13)
        Me.LBL_ShowFPS.TabIndex = 0
        Me.LBL_ShowFPS.Text = "Show FPS:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_ShowFPS, "Show FPS")
        '
        'BTN_OpenConfig
        '
        Me.BTN_OpenConfig.Image = CType(resources.GetObject("BTN_OpenConfig.Image"), System.Drawing.Image)
        Me.BTN_OpenConfig.Location = New System.Drawing.Point(291, 45)
        Me.BTN_OpenConfig.Name = "BTN_OpenConfig"
        Me.BTN_OpenConfig.Size = New System.Drawing.Size(23, 21)
        Me.BTN_OpenConfig.TabIndex = 3
        Me.TT_ToolTips.SetToolTip(Me.BTN_OpenConfig, "Browse for a config file")
        Me.BTN_OpenConfig.UseVisualStyleBackColor = True
        '
        'NUD_JpegQuality
        '
        Me.NUD_JpegQuality.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_JpegQuality.Location = New System.Drawing.Point(114, 19)
        Me.NUD_JpegQuality.Name = "NUD_JpegQuality"
        Me.NUD_JpegQuality.Size = New System.Drawing.Size(200, 20)
        Me.NUD_JpegQuality.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.NUD_JpegQuality, "Quality of screenshots")
        '
        'TB_CustomConfig
        '
        Me.TB_CustomConfig.Location = New System.Drawing.Point(114, 45)
        Me.TB_CustomConfig.Name = "TB_CustomConfig"
        Me.TB_CustomConfig.Size = New System.Drawing.Size(171, 20)
        Me.TB_CustomConfig.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.TB_CustomConfig, "Add custom settings to a config file. Sauce will include these settings (custom s" & _
                "ettings will be used in case of conflict).")
        '
        'CHECKB_QuickInfo
        '
        Me.CHECKB_QuickInfo.AutoSize = True
        Me.CHECKB_QuickInfo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_QuickInfo.Location = New System.Drawing.Point(114, 131)
        Me.CHECKB_QuickInfo.Name = "CHECKB_QuickInfo"
        Me.CHECKB_QuickInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_QuickInfo.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_QuickInfo.TabIndex = 7
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_QuickInfo, "Enable information on the crosshair")
        Me.CHECKB_QuickInfo.UseVisualStyleBackColor = True
        '
        'CHECKB_ShowFPS
        '
        Me.CHECKB_ShowFPS.AutoSize = True
        Me.CHECKB_ShowFPS.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_ShowFPS.Location = New System.Drawing.Point(114, 71)
        Me.CHECKB_ShowFPS.Name = "CHECKB_ShowFPS"
        Me.CHECKB_ShowFPS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_ShowFPS.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_ShowFPS.TabIndex = 4
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_ShowFPS, "Show FPS")
        Me.CHECKB_ShowFPS.UseVisualStyleBackColor = True
        '
        'CHECKB_MouseFilter
        '
        Me.CHECKB_MouseFilter.AutoSize = True
        Me.CHECKB_MouseFilter.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_MouseFilter.Location = New System.Drawing.Point(114, 91)
        Me.CHECKB_MouseFilter.Name = "CHECKB_MouseFilter"
        Me.CHECKB_MouseFilter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_MouseFilter.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_MouseFilter.TabIndex = 5
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_MouseFilter, "Enable mouse filter")
        Me.CHECKB_MouseFilter.UseVisualStyleBackColor = True
        '
        'CHECKB_WeaponSwitch
        '
        Me.CHECKB_WeaponSwitch.AutoSize = True
        Me.CHECKB_WeaponSwitch.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_WeaponSwitch.Location = New System.Drawing.Point(114, 111)
        Me.CHECKB_WeaponSwitch.Name = "CHECKB_WeaponSwitch"
        Me.CHECKB_WeaponSwitch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_WeaponSwitch.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_WeaponSwitch.TabIndex = 6
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_WeaponSwitch, "Enable fast weapon switch")
        Me.CHECKB_WeaponSwitch.UseVisualStyleBackColor = True
        '
        'CHECKB_Console
        '
        Me.CHECKB_Console.AutoSize = True
        Me.CHECKB_Console.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_Console.Location = New System.Drawing.Point(114, 171)
        Me.CHECKB_Console.Name = "CHECKB_Console"
        Me.CHECKB_Console.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_Console.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_Console.TabIndex = 9
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_Console, "Enable console in game (default ""~"" does not work on all keyboards)")
        Me.CHECKB_Console.UseVisualStyleBackColor = True
        '
        'LBL_JpegQuality
        '
        Me.LBL_JpegQuality.AutoSize = True
        Me.LBL_JpegQuality.Location = New System.Drawing.Point(6, 21)
        Me.LBL_JpegQuality.Name = "LBL_JpegQuality"
        Me.LBL_JpegQuality.Size = New System.Drawing.Size(68, 13)
        Me.LBL_JpegQuality.TabIndex = 0
        Me.LBL_JpegQuality.Text = "Jpeg Quality:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_JpegQuality, "Quality of screenshots")
        '
        'LBL_CustomConfig
        '
        Me.LBL_CustomConfig.AutoSize = True
        Me.LBL_CustomConfig.Location = New System.Drawing.Point(6, 48)
        Me.LBL_CustomConfig.Name = "LBL_CustomConfig"
        Me.LBL_CustomConfig.Size = New System.Drawing.Size(78, 13)
        Me.LBL_CustomConfig.TabIndex = 0
        Me.LBL_CustomConfig.Text = "Custom Config:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_CustomConfig, "Add custom settings to a config file. Sauce will include these settings (custom s" & _
                "ettings will be used in case of conflict).")
        '
        'LBL_ConsoleKey
        '
        Me.LBL_ConsoleKey.AutoSize = True
        Me.LBL_ConsoleKey.Location = New System.Drawing.Point(6, 194)
        Me.LBL_ConsoleKey.Name = "LBL_ConsoleKey"
        Me.LBL_ConsoleKey.Size = New System.Drawing.Size(71, 13)
        Me.LBL_ConsoleKey.TabIndex = 0
        Me.LBL_ConsoleKey.Text = "Console key: "
        Me.TT_ToolTips.SetToolTip(Me.LBL_ConsoleKey, "Bind an extra key to open console (default ""~"" does not work on all keyboards)")
        '
        'CB_ConsoleKey
        '
        Me.CB_ConsoleKey.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_ConsoleKey.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_ConsoleKey.FormattingEnabled = True
        Me.CB_ConsoleKey.Items.AddRange(New Object() {"DEL", "END", "F12", "HOME", "INS", "PGDN", "PGUP"})
        Me.CB_ConsoleKey.Location = New System.Drawing.Point(114, 191)
        Me.CB_ConsoleKey.MaxDropDownItems = 10
        Me.CB_ConsoleKey.Name = "CB_ConsoleKey"
        Me.CB_ConsoleKey.Size = New System.Drawing.Size(200, 21)
        Me.CB_ConsoleKey.Sorted = True
        Me.CB_ConsoleKey.TabIndex = 10
        Me.TT_ToolTips.SetToolTip(Me.CB_ConsoleKey, "Bind an extra key to open console (default ""~"" does not work on all keyboards)")
        '
        'TP_MultiPlayer
        '
        Me.TP_MultiPlayer.AutoScroll = True
        Me.TP_MultiPlayer.Controls.Add(Me.GBOX_MultiplayerSettingsEnable)
        Me.TP_MultiPlayer.Controls.Add(Me.GBOX_Multiplayer_Advanced)
        Me.TP_MultiPlayer.Controls.Add(Me.GBOX_Multiplayer_General)
        Me.TP_MultiPlayer.Location = New System.Drawing.Point(4, 22)
        Me.TP_MultiPlayer.Name = "TP_MultiPlayer"
        Me.TP_MultiPlayer.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_MultiPlayer.Size = New System.Drawing.Size(362, 354)
        Me.TP_MultiPlayer.TabIndex = 3
        Me.TP_MultiPlayer.Text = "Multiplayer"
        Me.TP_MultiPlayer.UseVisualStyleBackColor = True
        '
        'GBOX_MultiplayerSettingsEnable
        '
        Me.GBOX_MultiplayerSettingsEnable.ContextMenuStrip = Me.CMS_RightClickMenuButtons
        Me.GBOX_MultiplayerSettingsEnable.Controls.Add(Me.CHECKB_EnableServerSearchKey)
        Me.GBOX_MultiplayerSettingsEnable.Controls.Add(Me.CHECKB_EnableSpray)
        Me.GBOX_MultiplayerSettingsEnable.Controls.Add(Me.CHECKB_EnableNetGraphPosition)
        Me.GBOX_MultiplayerSettingsEnable.Controls.Add(Me.CHECKB_EnableRate)
        Me.GBOX_MultiplayerSettingsEnable.Controls.Add(Me.CHECKB_EnableNetGraph)
        Me.GBOX_MultiplayerSettingsEnable.Controls.Add(Me.CHECKB_EnableCMDRate)
        Me.GBOX_MultiplayerSettingsEnable.Controls.Add(Me.CHECKB_EnableUpdateRate)
        Me.GBOX_MultiplayerSettingsEnable.Controls.Add(Me.CHECKB_EnableDownloadFilter)
        Me.GBOX_MultiplayerSettingsEnable.Controls.Add(Me.CHECKB_EnablePassword)
        Me.GBOX_MultiplayerSettingsEnable.Controls.Add(Me.CHECKB_EnableNickname)
        Me.GBOX_MultiplayerSettingsEnable.Location = New System.Drawing.Point(3, 6)
        Me.GBOX_MultiplayerSettingsEnable.Name = "GBOX_MultiplayerSettingsEnable"
        Me.GBOX_MultiplayerSettingsEnable.Size = New System.Drawing.Size(26, 341)
        Me.GBOX_MultiplayerSettingsEnable.TabIndex = 1
        Me.GBOX_MultiplayerSettingsEnable.TabStop = False
        '
        'CHECKB_EnableServerSearchKey
        '
        Me.CHECKB_EnableServerSearchKey.AutoSize = True
        Me.CHECKB_EnableServerSearchKey.Location = New System.Drawing.Point(6, 287)
        Me.CHECKB_EnableServerSearchKey.Name = "CHECKB_EnableServerSearchKey"
        Me.CHECKB_EnableServerSearchKey.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableServerSearchKey.TabIndex = 9
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableServerSearchKey, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableServerSearchKey.UseVisualStyleBackColor = True
        Me.CHECKB_EnableServerSearchKey.Visible = False
        '
        'CHECKB_EnableSpray
        '
        Me.CHECKB_EnableSpray.AutoSize = True
        Me.CHECKB_EnableSpray.Location = New System.Drawing.Point(6, 261)
        Me.CHECKB_EnableSpray.Name = "CHECKB_EnableSpray"
        Me.CHECKB_EnableSpray.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableSpray.TabIndex = 9
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableSpray, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableSpray.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableNetGraphPosition
        '
        Me.CHECKB_EnableNetGraphPosition.AutoSize = True
        Me.CHECKB_EnableNetGraphPosition.Location = New System.Drawing.Point(6, 234)
        Me.CHECKB_EnableNetGraphPosition.Name = "CHECKB_EnableNetGraphPosition"
        Me.CHECKB_EnableNetGraphPosition.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableNetGraphPosition.TabIndex = 8
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableNetGraphPosition, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableNetGraphPosition.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableRate
        '
        Me.CHECKB_EnableRate.AutoSize = True
        Me.CHECKB_EnableRate.Location = New System.Drawing.Point(6, 182)
        Me.CHECKB_EnableRate.Name = "CHECKB_EnableRate"
        Me.CHECKB_EnableRate.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableRate.TabIndex = 6
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableRate, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableRate.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableNetGraph
        '
        Me.CHECKB_EnableNetGraph.AutoSize = True
        Me.CHECKB_EnableNetGraph.Location = New System.Drawing.Point(6, 208)
        Me.CHECKB_EnableNetGraph.Name = "CHECKB_EnableNetGraph"
        Me.CHECKB_EnableNetGraph.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableNetGraph.TabIndex = 7
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableNetGraph, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableNetGraph.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableCMDRate
        '
        Me.CHECKB_EnableCMDRate.AutoSize = True
        Me.CHECKB_EnableCMDRate.Location = New System.Drawing.Point(6, 156)
        Me.CHECKB_EnableCMDRate.Name = "CHECKB_EnableCMDRate"
        Me.CHECKB_EnableCMDRate.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableCMDRate.TabIndex = 5
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableCMDRate, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableCMDRate.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableUpdateRate
        '
        Me.CHECKB_EnableUpdateRate.AutoSize = True
        Me.CHECKB_EnableUpdateRate.Location = New System.Drawing.Point(6, 130)
        Me.CHECKB_EnableUpdateRate.Name = "CHECKB_EnableUpdateRate"
        Me.CHECKB_EnableUpdateRate.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableUpdateRate.TabIndex = 4
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableUpdateRate, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableUpdateRate.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableDownloadFilter
        '
        Me.CHECKB_EnableDownloadFilter.AutoSize = True
        Me.CHECKB_EnableDownloadFilter.Location = New System.Drawing.Point(6, 104)
        Me.CHECKB_EnableDownloadFilter.Name = "CHECKB_EnableDownloadFilter"
        Me.CHECKB_EnableDownloadFilter.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableDownloadFilter.TabIndex = 3
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableDownloadFilter, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableDownloadFilter.UseVisualStyleBackColor = True
        '
        'CHECKB_EnablePassword
        '
        Me.CHECKB_EnablePassword.AutoSize = True
        Me.CHECKB_EnablePassword.Location = New System.Drawing.Point(6, 48)
        Me.CHECKB_EnablePassword.Name = "CHECKB_EnablePassword"
        Me.CHECKB_EnablePassword.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnablePassword.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnablePassword, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnablePassword.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableNickname
        '
        Me.CHECKB_EnableNickname.AutoSize = True
        Me.CHECKB_EnableNickname.Location = New System.Drawing.Point(6, 22)
        Me.CHECKB_EnableNickname.Name = "CHECKB_EnableNickname"
        Me.CHECKB_EnableNickname.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableNickname.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableNickname, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableNickname.UseVisualStyleBackColor = True
        '
        'GBOX_Multiplayer_Advanced
        '
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.TB_ServerSearchKey)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.LBL_ServerSearchKey)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.BTN_Spray)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.TB_Spray)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.LBL_Spray)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.NUD_NetGraphPosition)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.NUD_NetGraph)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.NUD_Rate)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.NUD_CMDRate)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.NUD_UpdateRate)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.LBL_NetGraphPosition)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.LBL_NetGraph)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.LBL_Rate)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.LBL_CMDRate)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.LBL_UpdateRate)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.LBL_DownloadFilter)
        Me.GBOX_Multiplayer_Advanced.Controls.Add(Me.CB_DownloadFilter)
        Me.GBOX_Multiplayer_Advanced.Location = New System.Drawing.Point(36, 88)
        Me.GBOX_Multiplayer_Advanced.Name = "GBOX_Multiplayer_Advanced"
        Me.GBOX_Multiplayer_Advanced.Size = New System.Drawing.Size(320, 259)
        Me.GBOX_Multiplayer_Advanced.TabIndex = 3
        Me.GBOX_Multiplayer_Advanced.TabStop = False
        Me.GBOX_Multiplayer_Advanced.Text = "Advanced"
        '
        'TB_ServerSearchKey
        '
        Me.TB_ServerSearchKey.Location = New System.Drawing.Point(113, 202)
        Me.TB_ServerSearchKey.Name = "TB_ServerSearchKey"
        Me.TB_ServerSearchKey.Size = New System.Drawing.Size(200, 20)
        Me.TB_ServerSearchKey.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.TB_ServerSearchKey, "Let the lobby search for a specific server")
        Me.TB_ServerSearchKey.Visible = False
        '
        'LBL_ServerSearchKey
        '
        Me.LBL_ServerSearchKey.AutoSize = True
        Me.LBL_ServerSearchKey.Location = New System.Drawing.Point(5, 205)
        Me.LBL_ServerSearchKey.Name = "LBL_ServerSearchKey"
        Me.LBL_ServerSearchKey.Size = New System.Drawing.Size(99, 13)
        Me.LBL_ServerSearchKey.TabIndex = 0
        Me.LBL_ServerSearchKey.Text = "Server Search Key:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_ServerSearchKey, "Let the lobby search for a specific server")
        Me.LBL_ServerSearchKey.Visible = False
        '
        'BTN_Spray
        '
        Me.BTN_Spray.Image = CType(resources.GetObject("BTN_Spray.Image"), System.Drawing.Image)
        Me.BTN_Spray.Location = New System.Drawing.Point(290, 176)
        Me.BTN_Spray.Name = "BTN_Spray"
        Me.BTN_Spray.Size = New System.Drawing.Size(23, 21)
        Me.BTN_Spray.TabIndex = 8
        Me.TT_ToolTips.SetToolTip(Me.BTN_Spray, "Browse for a Source export spray file")
        Me.BTN_Spray.UseVisualStyleBackColor = True
        '
        'TB_Spray
        '
        Me.TB_Spray.Location = New System.Drawing.Point(113, 176)
        Me.TB_Spray.Name = "TB_Spray"
        Me.TB_Spray.Size = New System.Drawing.Size(171, 20)
        Me.TB_Spray.TabIndex = 7
        Me.TT_ToolTips.SetToolTip(Me.TB_Spray, "Select a spray export from a Source game (gamedir\materials\VGUI\Logos) to use for" & _
                " all multiplayer games")
        '
        'LBL_Spray
        '
        Me.LBL_Spray.AutoSize = True
        Me.LBL_Spray.Location = New System.Drawing.Point(6, 179)
        Me.LBL_Spray.Name = "LBL_Spray"
        Me.LBL_Spray.Size = New System.Drawing.Size(37, 13)
        Me.LBL_Spray.TabIndex = 0
        Me.LBL_Spray.Text = "Spray:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Spray, resources.GetString("LBL_Spray.ToolTip"))
        '
        'NUD_NetGraphPosition
        '
        Me.NUD_NetGraphPosition.Location = New System.Drawing.Point(113, 150)
        Me.NUD_NetGraphPosition.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NUD_NetGraphPosition.Name = "NUD_NetGraphPosition"
        Me.NUD_NetGraphPosition.Size = New System.Drawing.Size(200, 20)
        Me.NUD_NetGraphPosition.TabIndex = 6
        Me.TT_ToolTips.SetToolTip(Me.NUD_NetGraphPosition, "Position of the network statistics")
        '
        'NUD_NetGraph
        '
        Me.NUD_NetGraph.Location = New System.Drawing.Point(113, 124)
        Me.NUD_NetGraph.Maximum = New Decimal(New Integer() {3, 0, 0, 0})
        Me.NUD_NetGraph.Name = "NUD_NetGraph"
        Me.NUD_NetGraph.Size = New System.Drawing.Size(200, 20)
        Me.NUD_NetGraph.TabIndex = 5
        Me.TT_ToolTips.SetToolTip(Me.NUD_NetGraph, "Show network statistics")
        '
        'NUD_Rate
        '
        Me.NUD_Rate.Increment = New Decimal(New Integer() {100, 0, 0, 0})
        Me.NUD_Rate.Location = New System.Drawing.Point(113, 98)
        Me.NUD_Rate.Maximum = New Decimal(New Integer() {100000, 0, 0, 0})
        Me.NUD_Rate.Name = "NUD_Rate"
        Me.NUD_Rate.Size = New System.Drawing.Size(200, 20)
        Me.NUD_Rate.TabIndex = 4
        Me.NUD_Rate.ThousandsSeparator = True
        Me.TT_ToolTips.SetToolTip(Me.NUD_Rate, "Rate for network speed")
        '
        'NUD_CMDRate
        '
        Me.NUD_CMDRate.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_CMDRate.Location = New System.Drawing.Point(113, 72)
        Me.NUD_CMDRate.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUD_CMDRate.Name = "NUD_CMDRate"
        Me.NUD_CMDRate.Size = New System.Drawing.Size(200, 20)
        Me.NUD_CMDRate.TabIndex = 3
        Me.TT_ToolTips.SetToolTip(Me.NUD_CMDRate, "cl_cmdrate for network speed")
        '
        'NUD_UpdateRate
        '
        Me.NUD_UpdateRate.Increment = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_UpdateRate.Location = New System.Drawing.Point(113, 46)
        Me.NUD_UpdateRate.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NUD_UpdateRate.Name = "NUD_UpdateRate"
        Me.NUD_UpdateRate.Size = New System.Drawing.Size(200, 20)
        Me.NUD_UpdateRate.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.NUD_UpdateRate, "CL_updaterate for network speed")
        '
        'LBL_NetGraphPosition
        '
        Me.LBL_NetGraphPosition.AutoSize = True
        Me.LBL_NetGraphPosition.Location = New System.Drawing.Point(6, 152)
        Me.LBL_NetGraphPosition.Name = "LBL_NetGraphPosition"
        Me.LBL_NetGraphPosition.Size = New System.Drawing.Size(99, 13)
        Me.LBL_NetGraphPosition.TabIndex = 0
        Me.LBL_NetGraphPosition.Text = "Net Graph Position:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_NetGraphPosition, "Position of the network statistics")
        '
        'LBL_NetGraph
        '
        Me.LBL_NetGraph.AutoSize = True
        Me.LBL_NetGraph.Location = New System.Drawing.Point(6, 124)
        Me.LBL_NetGraph.Name = "LBL_NetGraph"
        Me.LBL_NetGraph.Size = New System.Drawing.Size(59, 13)
        Me.LBL_NetGraph.TabIndex = 0
        Me.LBL_NetGraph.Text = "Net Graph:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_NetGraph, "Show network statistics")
        '
        'LBL_Rate
        '
        Me.LBL_Rate.AutoSize = True
        Me.LBL_Rate.Location = New System.Drawing.Point(6, 100)
        Me.LBL_Rate.Name = "LBL_Rate"
        Me.LBL_Rate.Size = New System.Drawing.Size(33, 13)
        Me.LBL_Rate.TabIndex = 0
        Me.LBL_Rate.Text = "Rate:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Rate, " Rate for network speed")
        '
        'LBL_CMDRate
        '
        Me.LBL_CMDRate.AutoSize = True
        Me.LBL_CMDRate.Location = New System.Drawing.Point(6, 74)
        Me.LBL_CMDRate.Name = "LBL_CMDRate"
        Me.LBL_CMDRate.Size = New System.Drawing.Size(60, 13)
        Me.LBL_CMDRate.TabIndex = 0
        Me.LBL_CMDRate.Text = "CMD Rate:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_CMDRate, "Cl_cmdrate  for network speed")
        '
        'LBL_UpdateRate
        '
        Me.LBL_UpdateRate.AutoSize = True
        Me.LBL_UpdateRate.Location = New System.Drawing.Point(6, 48)
        Me.LBL_UpdateRate.Name = "LBL_UpdateRate"
        Me.LBL_UpdateRate.Size = New System.Drawing.Size(71, 13)
        Me.LBL_UpdateRate.TabIndex = 0
        Me.LBL_UpdateRate.Text = "Update Rate:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_UpdateRate, "CL_updaterate for network speed")
        '
        'LBL_DownloadFilter
        '
        Me.LBL_DownloadFilter.AutoSize = True
        Me.LBL_DownloadFilter.Location = New System.Drawing.Point(6, 22)
        Me.LBL_DownloadFilter.Name = "LBL_DownloadFilter"
        Me.LBL_DownloadFilter.Size = New System.Drawing.Size(86, 13)
        Me.LBL_DownloadFilter.TabIndex = 0
        Me.LBL_DownloadFilter.Text = "Download Filter: "
        Me.TT_ToolTips.SetToolTip(Me.LBL_DownloadFilter, "Filter downloads from servers")
        '
        'CB_DownloadFilter
        '
        Me.CB_DownloadFilter.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_DownloadFilter.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_DownloadFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_DownloadFilter.FormattingEnabled = True
        Me.CB_DownloadFilter.Items.AddRange(New Object() {"Allow all custom files from server", "Do not download custom sounds", "Do not download any custom file"})
        Me.CB_DownloadFilter.Location = New System.Drawing.Point(113, 19)
        Me.CB_DownloadFilter.MaxDropDownItems = 10
        Me.CB_DownloadFilter.Name = "CB_DownloadFilter"
        Me.CB_DownloadFilter.Size = New System.Drawing.Size(200, 21)
        Me.CB_DownloadFilter.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CB_DownloadFilter, "Filter downloads from servers")
        '
        'GBOX_Multiplayer_General
        '
        Me.GBOX_Multiplayer_General.Controls.Add(Me.TB_Password)
        Me.GBOX_Multiplayer_General.Controls.Add(Me.LBL_Password)
        Me.GBOX_Multiplayer_General.Controls.Add(Me.TB_Nickname)
        Me.GBOX_Multiplayer_General.Controls.Add(Me.LBL_Nickname)
        Me.GBOX_Multiplayer_General.Location = New System.Drawing.Point(36, 6)
        Me.GBOX_Multiplayer_General.Name = "GBOX_Multiplayer_General"
        Me.GBOX_Multiplayer_General.Size = New System.Drawing.Size(320, 76)
        Me.GBOX_Multiplayer_General.TabIndex = 2
        Me.GBOX_Multiplayer_General.TabStop = False
        Me.GBOX_Multiplayer_General.Text = "General"
        '
        'TB_Password
        '
        Me.TB_Password.Location = New System.Drawing.Point(113, 45)
        Me.TB_Password.Name = "TB_Password"
        Me.TB_Password.Size = New System.Drawing.Size(200, 20)
        Me.TB_Password.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.TB_Password, "Password for password protected servers")
        '
        'LBL_Password
        '
        Me.LBL_Password.AutoSize = True
        Me.LBL_Password.Location = New System.Drawing.Point(5, 48)
        Me.LBL_Password.Name = "LBL_Password"
        Me.LBL_Password.Size = New System.Drawing.Size(56, 13)
        Me.LBL_Password.TabIndex = 0
        Me.LBL_Password.Text = "Password:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Password, "Password for password protected servers")
        '
        'TB_Nickname
        '
        Me.TB_Nickname.Location = New System.Drawing.Point(113, 19)
        Me.TB_Nickname.Name = "TB_Nickname"
        Me.TB_Nickname.Size = New System.Drawing.Size(200, 20)
        Me.TB_Nickname.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.TB_Nickname, "Nickname for games that do not use SteamID ")
        '
        'LBL_Nickname
        '
        Me.LBL_Nickname.AutoSize = True
        Me.LBL_Nickname.Location = New System.Drawing.Point(5, 22)
        Me.LBL_Nickname.Name = "LBL_Nickname"
        Me.LBL_Nickname.Size = New System.Drawing.Size(58, 13)
        Me.LBL_Nickname.TabIndex = 0
        Me.LBL_Nickname.Text = "Nickname:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Nickname, "Nickname for games that do not use SteamID ")
        '
        'BTN_UncheckAll
        '
        Me.BTN_UncheckAll.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BTN_UncheckAll.Location = New System.Drawing.Point(138, 427)
        Me.BTN_UncheckAll.Name = "BTN_UncheckAll"
        Me.BTN_UncheckAll.Size = New System.Drawing.Size(120, 23)
        Me.BTN_UncheckAll.TabIndex = 9
        Me.BTN_UncheckAll.Text = "Uncheck All"
        Me.TT_ToolTips.SetToolTip(Me.BTN_UncheckAll, "Uncheck all checkboxes in the games list")
        Me.BTN_UncheckAll.UseVisualStyleBackColor = True
        '
        'BTN_CheckAll
        '
        Me.BTN_CheckAll.Location = New System.Drawing.Point(6, 427)
        Me.BTN_CheckAll.Name = "BTN_CheckAll"
        Me.BTN_CheckAll.Size = New System.Drawing.Size(126, 23)
        Me.BTN_CheckAll.TabIndex = 8
        Me.BTN_CheckAll.Text = "Check All"
        Me.TT_ToolTips.SetToolTip(Me.BTN_CheckAll, "Check all checkboxes in the games list")
        Me.BTN_CheckAll.UseVisualStyleBackColor = True
        '
        'TP_Audio
        '
        Me.TP_Audio.AutoScroll = True
        Me.TP_Audio.Controls.Add(Me.GBOX_AudioSettingsEnable)
        Me.TP_Audio.Controls.Add(Me.GBOX_Audio_Advanced)
        Me.TP_Audio.Controls.Add(Me.GBOX_Audio_General)
        Me.TP_Audio.Location = New System.Drawing.Point(4, 22)
        Me.TP_Audio.Name = "TP_Audio"
        Me.TP_Audio.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Audio.Size = New System.Drawing.Size(362, 354)
        Me.TP_Audio.TabIndex = 1
        Me.TP_Audio.Text = "Audio"
        Me.TP_Audio.UseVisualStyleBackColor = True
        '
        'GBOX_AudioSettingsEnable
        '
        Me.GBOX_AudioSettingsEnable.ContextMenuStrip = Me.CMS_RightClickMenuButtons
        Me.GBOX_AudioSettingsEnable.Controls.Add(Me.CHECKB_EnableCaptioning)
        Me.GBOX_AudioSettingsEnable.Controls.Add(Me.CHECKB_EnableSoundQuality)
        Me.GBOX_AudioSettingsEnable.Controls.Add(Me.CHECKB_EnableSpeakers)
        Me.GBOX_AudioSettingsEnable.Controls.Add(Me.CHECKB_EnableMusicVolume)
        Me.GBOX_AudioSettingsEnable.Controls.Add(Me.CHECKB_EnableGameVolume)
        Me.GBOX_AudioSettingsEnable.Location = New System.Drawing.Point(3, 6)
        Me.GBOX_AudioSettingsEnable.Name = "GBOX_AudioSettingsEnable"
        Me.GBOX_AudioSettingsEnable.Size = New System.Drawing.Size(26, 341)
        Me.GBOX_AudioSettingsEnable.TabIndex = 1
        Me.GBOX_AudioSettingsEnable.TabStop = False
        '
        'CHECKB_EnableCaptioning
        '
        Me.CHECKB_EnableCaptioning.AutoSize = True
        Me.CHECKB_EnableCaptioning.Location = New System.Drawing.Point(6, 157)
        Me.CHECKB_EnableCaptioning.Name = "CHECKB_EnableCaptioning"
        Me.CHECKB_EnableCaptioning.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableCaptioning.TabIndex = 5
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableCaptioning, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableCaptioning.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableSoundQuality
        '
        Me.CHECKB_EnableSoundQuality.AutoSize = True
        Me.CHECKB_EnableSoundQuality.Location = New System.Drawing.Point(6, 130)
        Me.CHECKB_EnableSoundQuality.Name = "CHECKB_EnableSoundQuality"
        Me.CHECKB_EnableSoundQuality.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableSoundQuality.TabIndex = 4
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableSoundQuality, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableSoundQuality.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableSpeakers
        '
        Me.CHECKB_EnableSpeakers.AutoSize = True
        Me.CHECKB_EnableSpeakers.Location = New System.Drawing.Point(6, 104)
        Me.CHECKB_EnableSpeakers.Name = "CHECKB_EnableSpeakers"
        Me.CHECKB_EnableSpeakers.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableSpeakers.TabIndex = 3
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableSpeakers, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableSpeakers.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableMusicVolume
        '
        Me.CHECKB_EnableMusicVolume.AutoSize = True
        Me.CHECKB_EnableMusicVolume.Location = New System.Drawing.Point(6, 48)
        Me.CHECKB_EnableMusicVolume.Name = "CHECKB_EnableMusicVolume"
        Me.CHECKB_EnableMusicVolume.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableMusicVolume.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableMusicVolume, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableMusicVolume.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableGameVolume
        '
        Me.CHECKB_EnableGameVolume.AutoSize = True
        Me.CHECKB_EnableGameVolume.Location = New System.Drawing.Point(6, 22)
        Me.CHECKB_EnableGameVolume.Name = "CHECKB_EnableGameVolume"
        Me.CHECKB_EnableGameVolume.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableGameVolume.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableGameVolume, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableGameVolume.UseVisualStyleBackColor = True
        '
        'GBOX_Audio_Advanced
        '
        Me.GBOX_Audio_Advanced.Controls.Add(Me.LBL_Speakers)
        Me.GBOX_Audio_Advanced.Controls.Add(Me.LBL_SoundQuality)
        Me.GBOX_Audio_Advanced.Controls.Add(Me.LBL_Captioning)
        Me.GBOX_Audio_Advanced.Controls.Add(Me.CB_Captioning)
        Me.GBOX_Audio_Advanced.Controls.Add(Me.CB_SoundQuality)
        Me.GBOX_Audio_Advanced.Controls.Add(Me.CB_Speakers)
        Me.GBOX_Audio_Advanced.Location = New System.Drawing.Point(36, 88)
        Me.GBOX_Audio_Advanced.Name = "GBOX_Audio_Advanced"
        Me.GBOX_Audio_Advanced.Size = New System.Drawing.Size(320, 259)
        Me.GBOX_Audio_Advanced.TabIndex = 3
        Me.GBOX_Audio_Advanced.TabStop = False
        Me.GBOX_Audio_Advanced.Text = "Advanced"
        '
        'LBL_Speakers
        '
        Me.LBL_Speakers.AutoSize = True
        Me.LBL_Speakers.Location = New System.Drawing.Point(6, 22)
        Me.LBL_Speakers.Name = "LBL_Speakers"
        Me.LBL_Speakers.Size = New System.Drawing.Size(58, 13)
        Me.LBL_Speakers.TabIndex = 0
        Me.LBL_Speakers.Text = "Speakers: "
        Me.TT_ToolTips.SetToolTip(Me.LBL_Speakers, "Type of speaker setup")
        '
        'LBL_SoundQuality
        '
        Me.LBL_SoundQuality.AutoSize = True
        Me.LBL_SoundQuality.Location = New System.Drawing.Point(6, 48)
        Me.LBL_SoundQuality.Name = "LBL_SoundQuality"
        Me.LBL_SoundQuality.Size = New System.Drawing.Size(76, 13)
        Me.LBL_SoundQuality.TabIndex = 0
        Me.LBL_SoundQuality.Text = "Sound Quality:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_SoundQuality, "Quality of the sounds")
        '
        'LBL_Captioning
        '
        Me.LBL_Captioning.AutoSize = True
        Me.LBL_Captioning.Location = New System.Drawing.Point(6, 75)
        Me.LBL_Captioning.Name = "LBL_Captioning"
        Me.LBL_Captioning.Size = New System.Drawing.Size(60, 13)
        Me.LBL_Captioning.TabIndex = 0
        Me.LBL_Captioning.Text = "Captioning:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Captioning, "Type of subtitles")
        '
        'CB_Captioning
        '
        Me.CB_Captioning.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_Captioning.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Captioning.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Captioning.FormattingEnabled = True
        Me.CB_Captioning.Items.AddRange(New Object() {"No Captions", "Closed Captions", "Subtitles (Dialog Only)"})
        Me.CB_Captioning.Location = New System.Drawing.Point(114, 72)
        Me.CB_Captioning.MaxDropDownItems = 10
        Me.CB_Captioning.Name = "CB_Captioning"
        Me.CB_Captioning.Size = New System.Drawing.Size(200, 21)
        Me.CB_Captioning.TabIndex = 3
        Me.TT_ToolTips.SetToolTip(Me.CB_Captioning, "Type of subtitles")
        '
        'CB_SoundQuality
        '
        Me.CB_SoundQuality.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_SoundQuality.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_SoundQuality.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_SoundQuality.FormattingEnabled = True
        Me.CB_SoundQuality.Items.AddRange(New Object() {"Low", "Medium", "High"})
        Me.CB_SoundQuality.Location = New System.Drawing.Point(114, 45)
        Me.CB_SoundQuality.MaxDropDownItems = 10
        Me.CB_SoundQuality.Name = "CB_SoundQuality"
        Me.CB_SoundQuality.Size = New System.Drawing.Size(200, 21)
        Me.CB_SoundQuality.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.CB_SoundQuality, "Quality of the sounds")
        '
        'CB_Speakers
        '
        Me.CB_Speakers.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_Speakers.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Speakers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Speakers.FormattingEnabled = True
        Me.CB_Speakers.Items.AddRange(New Object() {"Headphones", "2 speakers", "4 speakers", "5.1 speakers", "7.1 speakers"})
        Me.CB_Speakers.Location = New System.Drawing.Point(114, 19)
        Me.CB_Speakers.MaxDropDownItems = 10
        Me.CB_Speakers.Name = "CB_Speakers"
        Me.CB_Speakers.Size = New System.Drawing.Size(200, 21)
        Me.CB_Speakers.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CB_Speakers, "Type of speaker setup")
        '
        'GBOX_Audio_General
        '
        Me.GBOX_Audio_General.Controls.Add(Me.NUD_MusicVolume)
        Me.GBOX_Audio_General.Controls.Add(Me.NUD_Gamevolume)
        Me.GBOX_Audio_General.Controls.Add(Me.LBL_MusicVolume)
        Me.GBOX_Audio_General.Controls.Add(Me.LBL_GameVolume)
        Me.GBOX_Audio_General.Location = New System.Drawing.Point(36, 6)
        Me.GBOX_Audio_General.Name = "GBOX_Audio_General"
        Me.GBOX_Audio_General.Size = New System.Drawing.Size(320, 76)
        Me.GBOX_Audio_General.TabIndex = 2
        Me.GBOX_Audio_General.TabStop = False
        Me.GBOX_Audio_General.Text = "General"
        '
        'NUD_MusicVolume
        '
        Me.NUD_MusicVolume.Location = New System.Drawing.Point(114, 45)
        Me.NUD_MusicVolume.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_MusicVolume.Name = "NUD_MusicVolume"
        Me.NUD_MusicVolume.Size = New System.Drawing.Size(200, 20)
        Me.NUD_MusicVolume.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.NUD_MusicVolume, "Volume for music")
        '
        'NUD_Gamevolume
        '
        Me.NUD_Gamevolume.Location = New System.Drawing.Point(114, 19)
        Me.NUD_Gamevolume.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_Gamevolume.Name = "NUD_Gamevolume"
        Me.NUD_Gamevolume.Size = New System.Drawing.Size(200, 20)
        Me.NUD_Gamevolume.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.NUD_Gamevolume, "Volume for the overall game")
        '
        'LBL_MusicVolume
        '
        Me.LBL_MusicVolume.AutoSize = True
        Me.LBL_MusicVolume.Location = New System.Drawing.Point(6, 47)
        Me.LBL_MusicVolume.Name = "LBL_MusicVolume"
        Me.LBL_MusicVolume.Size = New System.Drawing.Size(75, 13)
        Me.LBL_MusicVolume.TabIndex = 0
        Me.LBL_MusicVolume.Text = "Music volume:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_MusicVolume, "Volume for music")
        '
        'LBL_GameVolume
        '
        Me.LBL_GameVolume.AutoSize = True
        Me.LBL_GameVolume.Location = New System.Drawing.Point(6, 21)
        Me.LBL_GameVolume.Name = "LBL_GameVolume"
        Me.LBL_GameVolume.Size = New System.Drawing.Size(75, 13)
        Me.LBL_GameVolume.TabIndex = 0
        Me.LBL_GameVolume.Text = "Game volume:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_GameVolume, "Volume for the overall game")
        '
        'PB_Logo
        '
        Me.PB_Logo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PB_Logo.Image = CType(resources.GetObject("PB_Logo.Image"), System.Drawing.Image)
        Me.PB_Logo.Location = New System.Drawing.Point(12, 3)
        Me.PB_Logo.Name = "PB_Logo"
        Me.PB_Logo.Size = New System.Drawing.Size(660, 70)
        Me.PB_Logo.TabIndex = 17
        Me.PB_Logo.TabStop = False
        '
        'CB_SavePreset
        '
        Me.CB_SavePreset.FormattingEnabled = True
        Me.CB_SavePreset.Location = New System.Drawing.Point(55, 19)
        Me.CB_SavePreset.MaxDropDownItems = 20
        Me.CB_SavePreset.Name = "CB_SavePreset"
        Me.CB_SavePreset.Size = New System.Drawing.Size(191, 21)
        Me.CB_SavePreset.Sorted = True
        Me.CB_SavePreset.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CB_SavePreset, "Select a saved preset")
        '
        'TP_Video
        '
        Me.TP_Video.AutoScroll = True
        Me.TP_Video.BackColor = System.Drawing.Color.Transparent
        Me.TP_Video.Controls.Add(Me.GBOX_VideoSettingsEnable)
        Me.TP_Video.Controls.Add(Me.GBOX_Video_General)
        Me.TP_Video.Location = New System.Drawing.Point(4, 22)
        Me.TP_Video.Name = "TP_Video"
        Me.TP_Video.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Video.Size = New System.Drawing.Size(362, 354)
        Me.TP_Video.TabIndex = 0
        Me.TP_Video.Text = "Video"
        Me.TP_Video.UseVisualStyleBackColor = True
        '
        'GBOX_VideoSettingsEnable
        '
        Me.GBOX_VideoSettingsEnable.ContextMenuStrip = Me.CMS_RightClickMenuButtons
        Me.GBOX_VideoSettingsEnable.Controls.Add(Me.CHECKB_EnableWindowed)
        Me.GBOX_VideoSettingsEnable.Controls.Add(Me.CHECKB_EnableNoVid)
        Me.GBOX_VideoSettingsEnable.Controls.Add(Me.CHECKB_EnableVsync)
        Me.GBOX_VideoSettingsEnable.Controls.Add(Me.CHECKB_EnableMultiCoreRendering)
        Me.GBOX_VideoSettingsEnable.Controls.Add(Me.CHECKB_EnableBackground)
        Me.GBOX_VideoSettingsEnable.Controls.Add(Me.CHECKB_EnableColor)
        Me.GBOX_VideoSettingsEnable.Controls.Add(Me.CHECKB_EnableMotionBlur)
        Me.GBOX_VideoSettingsEnable.Controls.Add(Me.CHECKB_EnableFilmGrain)
        Me.GBOX_VideoSettingsEnable.Controls.Add(Me.CHECKB_EnableFieldOfView)
        Me.GBOX_VideoSettingsEnable.Controls.Add(Me.CHECKB_EnableBrightness)
        Me.GBOX_VideoSettingsEnable.Controls.Add(Me.CHECKB_EnableResolution)
        Me.GBOX_VideoSettingsEnable.Location = New System.Drawing.Point(3, 6)
        Me.GBOX_VideoSettingsEnable.Name = "GBOX_VideoSettingsEnable"
        Me.GBOX_VideoSettingsEnable.Size = New System.Drawing.Size(26, 340)
        Me.GBOX_VideoSettingsEnable.TabIndex = 1
        Me.GBOX_VideoSettingsEnable.TabStop = False
        '
        'CHECKB_EnableWindowed
        '
        Me.CHECKB_EnableWindowed.AutoSize = True
        Me.CHECKB_EnableWindowed.Location = New System.Drawing.Point(6, 185)
        Me.CHECKB_EnableWindowed.Name = "CHECKB_EnableWindowed"
        Me.CHECKB_EnableWindowed.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableWindowed.TabIndex = 8
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableWindowed, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableWindowed.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableNoVid
        '
        Me.CHECKB_EnableNoVid.AutoSize = True
        Me.CHECKB_EnableNoVid.Location = New System.Drawing.Point(6, 205)
        Me.CHECKB_EnableNoVid.Name = "CHECKB_EnableNoVid"
        Me.CHECKB_EnableNoVid.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableNoVid.TabIndex = 9
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableNoVid, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableNoVid.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableVsync
        '
        Me.CHECKB_EnableVsync.AutoSize = True
        Me.CHECKB_EnableVsync.Location = New System.Drawing.Point(6, 165)
        Me.CHECKB_EnableVsync.Name = "CHECKB_EnableVsync"
        Me.CHECKB_EnableVsync.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableVsync.TabIndex = 7
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableVsync, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableVsync.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableMultiCoreRendering
        '
        Me.CHECKB_EnableMultiCoreRendering.AutoSize = True
        Me.CHECKB_EnableMultiCoreRendering.Location = New System.Drawing.Point(6, 245)
        Me.CHECKB_EnableMultiCoreRendering.Name = "CHECKB_EnableMultiCoreRendering"
        Me.CHECKB_EnableMultiCoreRendering.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableMultiCoreRendering.TabIndex = 11
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableMultiCoreRendering, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableMultiCoreRendering.UseVisualStyleBackColor = True
        Me.CHECKB_EnableMultiCoreRendering.Visible = False
        '
        'CHECKB_EnableBackground
        '
        Me.CHECKB_EnableBackground.AutoSize = True
        Me.CHECKB_EnableBackground.Location = New System.Drawing.Point(6, 225)
        Me.CHECKB_EnableBackground.Name = "CHECKB_EnableBackground"
        Me.CHECKB_EnableBackground.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableBackground.TabIndex = 10
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableBackground, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableBackground.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableColor
        '
        Me.CHECKB_EnableColor.AutoSize = True
        Me.CHECKB_EnableColor.Location = New System.Drawing.Point(6, 145)
        Me.CHECKB_EnableColor.Name = "CHECKB_EnableColor"
        Me.CHECKB_EnableColor.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableColor.TabIndex = 6
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableColor, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableColor.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableMotionBlur
        '
        Me.CHECKB_EnableMotionBlur.AutoSize = True
        Me.CHECKB_EnableMotionBlur.Location = New System.Drawing.Point(6, 125)
        Me.CHECKB_EnableMotionBlur.Name = "CHECKB_EnableMotionBlur"
        Me.CHECKB_EnableMotionBlur.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableMotionBlur.TabIndex = 5
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableMotionBlur, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableMotionBlur.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableFilmGrain
        '
        Me.CHECKB_EnableFilmGrain.AutoSize = True
        Me.CHECKB_EnableFilmGrain.Location = New System.Drawing.Point(6, 101)
        Me.CHECKB_EnableFilmGrain.Name = "CHECKB_EnableFilmGrain"
        Me.CHECKB_EnableFilmGrain.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableFilmGrain.TabIndex = 4
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableFilmGrain, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableFilmGrain.UseVisualStyleBackColor = True
        Me.CHECKB_EnableFilmGrain.Visible = False
        '
        'CHECKB_EnableFieldOfView
        '
        Me.CHECKB_EnableFieldOfView.AutoSize = True
        Me.CHECKB_EnableFieldOfView.Location = New System.Drawing.Point(6, 74)
        Me.CHECKB_EnableFieldOfView.Name = "CHECKB_EnableFieldOfView"
        Me.CHECKB_EnableFieldOfView.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableFieldOfView.TabIndex = 3
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableFieldOfView, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableFieldOfView.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableBrightness
        '
        Me.CHECKB_EnableBrightness.AutoSize = True
        Me.CHECKB_EnableBrightness.Location = New System.Drawing.Point(6, 48)
        Me.CHECKB_EnableBrightness.Name = "CHECKB_EnableBrightness"
        Me.CHECKB_EnableBrightness.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableBrightness.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableBrightness, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableBrightness.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableResolution
        '
        Me.CHECKB_EnableResolution.AutoSize = True
        Me.CHECKB_EnableResolution.Location = New System.Drawing.Point(6, 22)
        Me.CHECKB_EnableResolution.Name = "CHECKB_EnableResolution"
        Me.CHECKB_EnableResolution.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableResolution.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableResolution, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableResolution.UseVisualStyleBackColor = True
        '
        'GBOX_Video_General
        '
        Me.GBOX_Video_General.Controls.Add(Me.LBL_NoVid)
        Me.GBOX_Video_General.Controls.Add(Me.CHECKB_NoVid)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_RequiresCheats)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_Windowed)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_MotionBlur)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_MultiCoreRendering)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_Background)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_ColorCorrection)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_WindowedNoBorder)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_VsyncTrippleBuffered)
        Me.GBOX_Video_General.Controls.Add(Me.CHECKB_WindowedNoBorder)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_Vsync)
        Me.GBOX_Video_General.Controls.Add(Me.CHECKB_MultiCoreRendering)
        Me.GBOX_Video_General.Controls.Add(Me.CHECKB_VsyncTrippleBuffered)
        Me.GBOX_Video_General.Controls.Add(Me.CHECKB_Background)
        Me.GBOX_Video_General.Controls.Add(Me.CHECKB_Vsync)
        Me.GBOX_Video_General.Controls.Add(Me.CHECKB_MotionBlur)
        Me.GBOX_Video_General.Controls.Add(Me.NUD_FilmGrain)
        Me.GBOX_Video_General.Controls.Add(Me.NUD_FieldOfView)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_FilmGrain)
        Me.GBOX_Video_General.Controls.Add(Me.NUD_Brightness)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_FieldofView)
        Me.GBOX_Video_General.Controls.Add(Me.CHECKB_Color)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_Brightness)
        Me.GBOX_Video_General.Controls.Add(Me.CHECKB_Window)
        Me.GBOX_Video_General.Controls.Add(Me.CB_Resolution)
        Me.GBOX_Video_General.Controls.Add(Me.LBL_Resolution)
        Me.GBOX_Video_General.Location = New System.Drawing.Point(36, 6)
        Me.GBOX_Video_General.Name = "GBOX_Video_General"
        Me.GBOX_Video_General.Size = New System.Drawing.Size(320, 340)
        Me.GBOX_Video_General.TabIndex = 2
        Me.GBOX_Video_General.TabStop = False
        Me.GBOX_Video_General.Text = "General"
        '
        'LBL_NoVid
        '
        Me.LBL_NoVid.AutoSize = True
        Me.LBL_NoVid.Location = New System.Drawing.Point(6, 205)
        Me.LBL_NoVid.Name = "LBL_NoVid"
        Me.LBL_NoVid.Size = New System.Drawing.Size(85, 13)
        Me.LBL_NoVid.TabIndex = 11
        Me.LBL_NoVid.Text = "Skip Intro Video:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_NoVid, "Don't show the intro video")
        '
        'CHECKB_NoVid
        '
        Me.CHECKB_NoVid.AutoSize = True
        Me.CHECKB_NoVid.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_NoVid.Location = New System.Drawing.Point(114, 205)
        Me.CHECKB_NoVid.Name = "CHECKB_NoVid"
        Me.CHECKB_NoVid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_NoVid.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_NoVid.TabIndex = 11
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_NoVid, "Don't show the intro video")
        Me.CHECKB_NoVid.UseVisualStyleBackColor = True
        '
        'LBL_RequiresCheats
        '
        Me.LBL_RequiresCheats.AutoSize = True
        Me.LBL_RequiresCheats.Location = New System.Drawing.Point(184, 324)
        Me.LBL_RequiresCheats.Name = "LBL_RequiresCheats"
        Me.LBL_RequiresCheats.Size = New System.Drawing.Size(130, 13)
        Me.LBL_RequiresCheats.TabIndex = 9
        Me.LBL_RequiresCheats.Text = "*Requires cheats to be on"
        '
        'LBL_Windowed
        '
        Me.LBL_Windowed.AutoSize = True
        Me.LBL_Windowed.Location = New System.Drawing.Point(6, 185)
        Me.LBL_Windowed.Name = "LBL_Windowed"
        Me.LBL_Windowed.Size = New System.Drawing.Size(61, 13)
        Me.LBL_Windowed.TabIndex = 0
        Me.LBL_Windowed.Text = "Windowed:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Windowed, "Run in a window instead of full screen")
        '
        'LBL_MotionBlur
        '
        Me.LBL_MotionBlur.AutoSize = True
        Me.LBL_MotionBlur.Location = New System.Drawing.Point(6, 125)
        Me.LBL_MotionBlur.Name = "LBL_MotionBlur"
        Me.LBL_MotionBlur.Size = New System.Drawing.Size(63, 13)
        Me.LBL_MotionBlur.TabIndex = 0
        Me.LBL_MotionBlur.Text = "Motion Blur:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_MotionBlur, "Blur during motion")
        '
        'LBL_MultiCoreRendering
        '
        Me.LBL_MultiCoreRendering.AutoSize = True
        Me.LBL_MultiCoreRendering.Location = New System.Drawing.Point(6, 245)
        Me.LBL_MultiCoreRendering.Name = "LBL_MultiCoreRendering"
        Me.LBL_MultiCoreRendering.Size = New System.Drawing.Size(100, 13)
        Me.LBL_MultiCoreRendering.TabIndex = 0
        Me.LBL_MultiCoreRendering.Text = "Multicore rendering:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_MultiCoreRendering, "Enable Multi core rendering")
        Me.LBL_MultiCoreRendering.Visible = False
        '
        'LBL_Background
        '
        Me.LBL_Background.AutoSize = True
        Me.LBL_Background.Location = New System.Drawing.Point(6, 225)
        Me.LBL_Background.Name = "LBL_Background"
        Me.LBL_Background.Size = New System.Drawing.Size(102, 13)
        Me.LBL_Background.TabIndex = 0
        Me.LBL_Background.Text = "Simple Background:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Background, "Don't load the background for the menu")
        '
        'LBL_ColorCorrection
        '
        Me.LBL_ColorCorrection.AutoSize = True
        Me.LBL_ColorCorrection.Location = New System.Drawing.Point(6, 145)
        Me.LBL_ColorCorrection.Name = "LBL_ColorCorrection"
        Me.LBL_ColorCorrection.Size = New System.Drawing.Size(85, 13)
        Me.LBL_ColorCorrection.TabIndex = 0
        Me.LBL_ColorCorrection.Text = "Color Correction:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_ColorCorrection, "Color matching of multiple light sources")
        '
        'LBL_WindowedNoBorder
        '
        Me.LBL_WindowedNoBorder.AutoSize = True
        Me.LBL_WindowedNoBorder.Location = New System.Drawing.Point(135, 185)
        Me.LBL_WindowedNoBorder.Name = "LBL_WindowedNoBorder"
        Me.LBL_WindowedNoBorder.Size = New System.Drawing.Size(58, 13)
        Me.LBL_WindowedNoBorder.TabIndex = 0
        Me.LBL_WindowedNoBorder.Text = "No Border:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_WindowedNoBorder, "Enable No Border on window")
        Me.LBL_WindowedNoBorder.Visible = False
        '
        'LBL_VsyncTrippleBuffered
        '
        Me.LBL_VsyncTrippleBuffered.AutoSize = True
        Me.LBL_VsyncTrippleBuffered.Location = New System.Drawing.Point(135, 165)
        Me.LBL_VsyncTrippleBuffered.Name = "LBL_VsyncTrippleBuffered"
        Me.LBL_VsyncTrippleBuffered.Size = New System.Drawing.Size(85, 13)
        Me.LBL_VsyncTrippleBuffered.TabIndex = 0
        Me.LBL_VsyncTrippleBuffered.Text = "Tripple Buffered:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_VsyncTrippleBuffered, "Enable Vsync Tripple Buffering")
        Me.LBL_VsyncTrippleBuffered.Visible = False
        '
        'CHECKB_WindowedNoBorder
        '
        Me.CHECKB_WindowedNoBorder.AutoSize = True
        Me.CHECKB_WindowedNoBorder.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_WindowedNoBorder.Location = New System.Drawing.Point(243, 185)
        Me.CHECKB_WindowedNoBorder.Name = "CHECKB_WindowedNoBorder"
        Me.CHECKB_WindowedNoBorder.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_WindowedNoBorder.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_WindowedNoBorder.TabIndex = 10
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_WindowedNoBorder, "Enable No Border on window")
        Me.CHECKB_WindowedNoBorder.UseVisualStyleBackColor = True
        Me.CHECKB_WindowedNoBorder.Visible = False
        '
        'LBL_Vsync
        '
        Me.LBL_Vsync.AutoSize = True
        Me.LBL_Vsync.Location = New System.Drawing.Point(6, 165)
        Me.LBL_Vsync.Name = "LBL_Vsync"
        Me.LBL_Vsync.Size = New System.Drawing.Size(41, 13)
        Me.LBL_Vsync.TabIndex = 0
        Me.LBL_Vsync.Text = "VSync:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Vsync, "Limit FPS to monitor refresh rate and reduce image tearing")
        '
        'CHECKB_MultiCoreRendering
        '
        Me.CHECKB_MultiCoreRendering.AutoSize = True
        Me.CHECKB_MultiCoreRendering.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_MultiCoreRendering.Location = New System.Drawing.Point(114, 245)
        Me.CHECKB_MultiCoreRendering.Name = "CHECKB_MultiCoreRendering"
        Me.CHECKB_MultiCoreRendering.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_MultiCoreRendering.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_MultiCoreRendering.TabIndex = 13
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_MultiCoreRendering, "Enable Multi core rendering")
        Me.CHECKB_MultiCoreRendering.UseVisualStyleBackColor = True
        Me.CHECKB_MultiCoreRendering.Visible = False
        '
        'CHECKB_VsyncTrippleBuffered
        '
        Me.CHECKB_VsyncTrippleBuffered.AutoSize = True
        Me.CHECKB_VsyncTrippleBuffered.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_VsyncTrippleBuffered.Location = New System.Drawing.Point(243, 165)
        Me.CHECKB_VsyncTrippleBuffered.Name = "CHECKB_VsyncTrippleBuffered"
        Me.CHECKB_VsyncTrippleBuffered.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_VsyncTrippleBuffered.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_VsyncTrippleBuffered.TabIndex = 8
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_VsyncTrippleBuffered, "Enable Vsync Tripple Buffering")
        Me.CHECKB_VsyncTrippleBuffered.UseVisualStyleBackColor = True
        Me.CHECKB_VsyncTrippleBuffered.Visible = False
        '
        'CHECKB_Background
        '
        Me.CHECKB_Background.AutoSize = True
        Me.CHECKB_Background.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_Background.Location = New System.Drawing.Point(114, 225)
        Me.CHECKB_Background.Name = "CHECKB_Background"
        Me.CHECKB_Background.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_Background.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_Background.TabIndex = 12
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_Background, "Don't load the background for the menu")
        Me.CHECKB_Background.UseVisualStyleBackColor = True
        '
        'CHECKB_Vsync
        '
        Me.CHECKB_Vsync.AutoSize = True
        Me.CHECKB_Vsync.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_Vsync.Location = New System.Drawing.Point(114, 165)
        Me.CHECKB_Vsync.Name = "CHECKB_Vsync"
        Me.CHECKB_Vsync.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_Vsync.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_Vsync.TabIndex = 7
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_Vsync, "Limit FPS to monitor refresh rate and reduce image tearing")
        Me.CHECKB_Vsync.UseVisualStyleBackColor = True
        '
        'CHECKB_MotionBlur
        '
        Me.CHECKB_MotionBlur.AutoSize = True
        Me.CHECKB_MotionBlur.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_MotionBlur.Location = New System.Drawing.Point(114, 125)
        Me.CHECKB_MotionBlur.Name = "CHECKB_MotionBlur"
        Me.CHECKB_MotionBlur.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_MotionBlur.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_MotionBlur.TabIndex = 5
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_MotionBlur, "Blur during motion")
        Me.CHECKB_MotionBlur.UseVisualStyleBackColor = True
        '
        'NUD_FilmGrain
        '
        Me.NUD_FilmGrain.Location = New System.Drawing.Point(114, 99)
        Me.NUD_FilmGrain.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.NUD_FilmGrain.Name = "NUD_FilmGrain"
        Me.NUD_FilmGrain.Size = New System.Drawing.Size(200, 20)
        Me.NUD_FilmGrain.TabIndex = 4
        Me.TT_ToolTips.SetToolTip(Me.NUD_FilmGrain, "Amount of film grain used")
        Me.NUD_FilmGrain.Visible = False
        '
        'NUD_FieldOfView
        '
        Me.NUD_FieldOfView.Location = New System.Drawing.Point(114, 73)
        Me.NUD_FieldOfView.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.NUD_FieldOfView.Name = "NUD_FieldOfView"
        Me.NUD_FieldOfView.Size = New System.Drawing.Size(200, 20)
        Me.NUD_FieldOfView.TabIndex = 3
        Me.TT_ToolTips.SetToolTip(Me.NUD_FieldOfView, "The Field of View (requires cheats to be on)")
        '
        'LBL_FilmGrain
        '
        Me.LBL_FilmGrain.AutoSize = True
        Me.LBL_FilmGrain.Location = New System.Drawing.Point(6, 101)
        Me.LBL_FilmGrain.Name = "LBL_FilmGrain"
        Me.LBL_FilmGrain.Size = New System.Drawing.Size(51, 13)
        Me.LBL_FilmGrain.TabIndex = 0
        Me.LBL_FilmGrain.Text = "Filmgrain:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_FilmGrain, "Amount of film grain used")
        Me.LBL_FilmGrain.Visible = False
        '
        'NUD_Brightness
        '
        Me.NUD_Brightness.Location = New System.Drawing.Point(114, 46)
        Me.NUD_Brightness.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_Brightness.Name = "NUD_Brightness"
        Me.NUD_Brightness.Size = New System.Drawing.Size(200, 20)
        Me.NUD_Brightness.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.NUD_Brightness, "Darkness (10 is dark, 0 is light)")
        '
        'LBL_FieldofView
        '
        Me.LBL_FieldofView.AutoSize = True
        Me.LBL_FieldofView.Location = New System.Drawing.Point(6, 75)
        Me.LBL_FieldofView.Name = "LBL_FieldofView"
        Me.LBL_FieldofView.Size = New System.Drawing.Size(74, 13)
        Me.LBL_FieldofView.TabIndex = 0
        Me.LBL_FieldofView.Text = "Field of View*:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_FieldofView, "The Field of View (requires cheats to be on)")
        '
        'CHECKB_Color
        '
        Me.CHECKB_Color.AutoSize = True
        Me.CHECKB_Color.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_Color.Location = New System.Drawing.Point(114, 145)
        Me.CHECKB_Color.Name = "CHECKB_Color"
        Me.CHECKB_Color.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_Color.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_Color.TabIndex = 6
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_Color, "Color matching of multiple light sources")
        Me.CHECKB_Color.UseVisualStyleBackColor = True
        '
        'LBL_Brightness
        '
        Me.LBL_Brightness.AutoSize = True
        Me.LBL_Brightness.Location = New System.Drawing.Point(6, 48)
        Me.LBL_Brightness.Name = "LBL_Brightness"
        Me.LBL_Brightness.Size = New System.Drawing.Size(55, 13)
        Me.LBL_Brightness.TabIndex = 0
        Me.LBL_Brightness.Text = "Darkness:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Brightness, "Darkness (10 is dark, 0 is light)")
        '
        'CHECKB_Window
        '
        Me.CHECKB_Window.AutoSize = True
        Me.CHECKB_Window.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_Window.Location = New System.Drawing.Point(114, 185)
        Me.CHECKB_Window.Name = "CHECKB_Window"
        Me.CHECKB_Window.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_Window.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_Window.TabIndex = 9
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_Window, "Run in a window instead of full screen")
        Me.CHECKB_Window.UseVisualStyleBackColor = True
        '
        'CB_Resolution
        '
        Me.CB_Resolution.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_Resolution.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Resolution.FormattingEnabled = True
        Me.CB_Resolution.Items.AddRange(New Object() {"--Normal (4:3)--", "640x480", "720x576", "800x600", "1024x768", "1152x864", "1280x960", "1280x1024", "1360x1024", "1600x1200", "1792x1344", "1800x1440", "1856x1392", "1920x1440", "--Wide Screen (16:9)--", "848x480", "1024x480", "1280x720", "1360x768", "1920x1080", "--Wide Screen (16:10)--", "720x480", "800x480", "1280x768", "1280x800", "1440x900", "1680x1050", "1920x1200"})
        Me.CB_Resolution.Location = New System.Drawing.Point(114, 19)
        Me.CB_Resolution.MaxDropDownItems = 15
        Me.CB_Resolution.Name = "CB_Resolution"
        Me.CB_Resolution.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CB_Resolution.Size = New System.Drawing.Size(200, 21)
        Me.CB_Resolution.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CB_Resolution, "Resolution in ""width x height""")
        '
        'LBL_Resolution
        '
        Me.LBL_Resolution.AutoSize = True
        Me.LBL_Resolution.Location = New System.Drawing.Point(6, 22)
        Me.LBL_Resolution.Name = "LBL_Resolution"
        Me.LBL_Resolution.Size = New System.Drawing.Size(60, 13)
        Me.LBL_Resolution.TabIndex = 0
        Me.LBL_Resolution.Text = "Resolution:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Resolution, "Resolution in ""width x height""")
        '
        'BTN_DeletePreset
        '
        Me.BTN_DeletePreset.Location = New System.Drawing.Point(303, 17)
        Me.BTN_DeletePreset.Name = "BTN_DeletePreset"
        Me.BTN_DeletePreset.Size = New System.Drawing.Size(47, 23)
        Me.BTN_DeletePreset.TabIndex = 3
        Me.BTN_DeletePreset.Text = "Delete"
        Me.TT_ToolTips.SetToolTip(Me.BTN_DeletePreset, "Delete the selected preset")
        Me.BTN_DeletePreset.UseVisualStyleBackColor = True
        '
        'GBOX_Settings
        '
        Me.GBOX_Settings.Controls.Add(Me.BTN_DeletePreset)
        Me.GBOX_Settings.Controls.Add(Me.CB_SavePreset)
        Me.GBOX_Settings.Controls.Add(Me.LBL_Preset)
        Me.GBOX_Settings.Controls.Add(Me.BTN_SavePreset)
        Me.GBOX_Settings.Controls.Add(Me.TC_Settings)
        Me.GBOX_Settings.Controls.Add(Me.BTN_ApplySettingsForSelected)
        Me.GBOX_Settings.Controls.Add(Me.BTN_ApplySettingsForAll)
        Me.GBOX_Settings.Location = New System.Drawing.Point(12, 79)
        Me.GBOX_Settings.Name = "GBOX_Settings"
        Me.GBOX_Settings.Size = New System.Drawing.Size(390, 456)
        Me.GBOX_Settings.TabIndex = 0
        Me.GBOX_Settings.TabStop = False
        Me.GBOX_Settings.Text = "Settings"
        '
        'LBL_Preset
        '
        Me.LBL_Preset.AutoSize = True
        Me.LBL_Preset.Location = New System.Drawing.Point(7, 22)
        Me.LBL_Preset.Name = "LBL_Preset"
        Me.LBL_Preset.Size = New System.Drawing.Size(40, 13)
        Me.LBL_Preset.TabIndex = 1
        Me.LBL_Preset.Text = "Preset:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Preset, "A preset is a saved configuration")
        '
        'BTN_SavePreset
        '
        Me.BTN_SavePreset.Location = New System.Drawing.Point(252, 17)
        Me.BTN_SavePreset.Name = "BTN_SavePreset"
        Me.BTN_SavePreset.Size = New System.Drawing.Size(45, 23)
        Me.BTN_SavePreset.TabIndex = 2
        Me.BTN_SavePreset.Text = "Save"
        Me.TT_ToolTips.SetToolTip(Me.BTN_SavePreset, "Save the selected preset")
        Me.BTN_SavePreset.UseVisualStyleBackColor = True
        '
        'TC_Settings
        '
        Me.TC_Settings.Controls.Add(Me.TP_Video)
        Me.TC_Settings.Controls.Add(Me.TP_Video2)
        Me.TC_Settings.Controls.Add(Me.TP_Audio)
        Me.TC_Settings.Controls.Add(Me.TP_MultiPlayer)
        Me.TC_Settings.Controls.Add(Me.TP_Mic)
        Me.TC_Settings.Controls.Add(Me.TP_Misc)
        Me.TC_Settings.Location = New System.Drawing.Point(10, 46)
        Me.TC_Settings.Name = "TC_Settings"
        Me.TC_Settings.SelectedIndex = 0
        Me.TC_Settings.Size = New System.Drawing.Size(370, 380)
        Me.TC_Settings.TabIndex = 4
        '
        'TP_Video2
        '
        Me.TP_Video2.AutoScroll = True
        Me.TP_Video2.Controls.Add(Me.GBOX_VideoAdvSettingsEnable)
        Me.TP_Video2.Controls.Add(Me.GBOX_Video_Advanced)
        Me.TP_Video2.Location = New System.Drawing.Point(4, 22)
        Me.TP_Video2.Name = "TP_Video2"
        Me.TP_Video2.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Video2.Size = New System.Drawing.Size(362, 354)
        Me.TP_Video2.TabIndex = 4
        Me.TP_Video2.Text = "Video (Advanced)"
        Me.TP_Video2.UseVisualStyleBackColor = True
        '
        'GBOX_VideoAdvSettingsEnable
        '
        Me.GBOX_VideoAdvSettingsEnable.ContextMenuStrip = Me.CMS_RightClickMenuButtons
        Me.GBOX_VideoAdvSettingsEnable.Controls.Add(Me.CHECKB_EnablePagedPoolMem)
        Me.GBOX_VideoAdvSettingsEnable.Controls.Add(Me.CHECKB_EnableEffectDetail)
        Me.GBOX_VideoAdvSettingsEnable.Controls.Add(Me.CHECKB_EnableDirectX)
        Me.GBOX_VideoAdvSettingsEnable.Controls.Add(Me.CHECKB_EnableHDR)
        Me.GBOX_VideoAdvSettingsEnable.Controls.Add(Me.CHECKB_EnableFiltering)
        Me.GBOX_VideoAdvSettingsEnable.Controls.Add(Me.CHECKB_EnableShadowDetail)
        Me.GBOX_VideoAdvSettingsEnable.Controls.Add(Me.CHECKB_EnableAntialiasing)
        Me.GBOX_VideoAdvSettingsEnable.Controls.Add(Me.CHECKB_EnableWaterDetail)
        Me.GBOX_VideoAdvSettingsEnable.Controls.Add(Me.CHECKB_EnableShaderDetail)
        Me.GBOX_VideoAdvSettingsEnable.Controls.Add(Me.CHECKB_EnableTextureDetail)
        Me.GBOX_VideoAdvSettingsEnable.Controls.Add(Me.CHECKB_EnableModelDetail)
        Me.GBOX_VideoAdvSettingsEnable.Location = New System.Drawing.Point(3, 6)
        Me.GBOX_VideoAdvSettingsEnable.Name = "GBOX_VideoAdvSettingsEnable"
        Me.GBOX_VideoAdvSettingsEnable.Size = New System.Drawing.Size(26, 341)
        Me.GBOX_VideoAdvSettingsEnable.TabIndex = 1
        Me.GBOX_VideoAdvSettingsEnable.TabStop = False
        '
        'CHECKB_EnablePagedPoolMem
        '
        Me.CHECKB_EnablePagedPoolMem.AutoSize = True
        Me.CHECKB_EnablePagedPoolMem.Location = New System.Drawing.Point(6, 291)
        Me.CHECKB_EnablePagedPoolMem.Name = "CHECKB_EnablePagedPoolMem"
        Me.CHECKB_EnablePagedPoolMem.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnablePagedPoolMem.TabIndex = 11
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnablePagedPoolMem, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnablePagedPoolMem.UseVisualStyleBackColor = True
        Me.CHECKB_EnablePagedPoolMem.Visible = False
        '
        'CHECKB_EnableEffectDetail
        '
        Me.CHECKB_EnableEffectDetail.AutoSize = True
        Me.CHECKB_EnableEffectDetail.Location = New System.Drawing.Point(6, 264)
        Me.CHECKB_EnableEffectDetail.Name = "CHECKB_EnableEffectDetail"
        Me.CHECKB_EnableEffectDetail.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableEffectDetail.TabIndex = 10
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableEffectDetail, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableEffectDetail.UseVisualStyleBackColor = True
        Me.CHECKB_EnableEffectDetail.Visible = False
        '
        'CHECKB_EnableDirectX
        '
        Me.CHECKB_EnableDirectX.AutoSize = True
        Me.CHECKB_EnableDirectX.Location = New System.Drawing.Point(6, 236)
        Me.CHECKB_EnableDirectX.Name = "CHECKB_EnableDirectX"
        Me.CHECKB_EnableDirectX.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableDirectX.TabIndex = 9
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableDirectX, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableDirectX.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableHDR
        '
        Me.CHECKB_EnableHDR.AutoSize = True
        Me.CHECKB_EnableHDR.Location = New System.Drawing.Point(6, 210)
        Me.CHECKB_EnableHDR.Name = "CHECKB_EnableHDR"
        Me.CHECKB_EnableHDR.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableHDR.TabIndex = 8
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableHDR, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableHDR.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableFiltering
        '
        Me.CHECKB_EnableFiltering.AutoSize = True
        Me.CHECKB_EnableFiltering.Location = New System.Drawing.Point(6, 183)
        Me.CHECKB_EnableFiltering.Name = "CHECKB_EnableFiltering"
        Me.CHECKB_EnableFiltering.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableFiltering.TabIndex = 7
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableFiltering, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableFiltering.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableShadowDetail
        '
        Me.CHECKB_EnableShadowDetail.AutoSize = True
        Me.CHECKB_EnableShadowDetail.Location = New System.Drawing.Point(6, 129)
        Me.CHECKB_EnableShadowDetail.Name = "CHECKB_EnableShadowDetail"
        Me.CHECKB_EnableShadowDetail.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableShadowDetail.TabIndex = 5
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableShadowDetail, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableShadowDetail.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableAntialiasing
        '
        Me.CHECKB_EnableAntialiasing.AutoSize = True
        Me.CHECKB_EnableAntialiasing.Location = New System.Drawing.Point(6, 156)
        Me.CHECKB_EnableAntialiasing.Name = "CHECKB_EnableAntialiasing"
        Me.CHECKB_EnableAntialiasing.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableAntialiasing.TabIndex = 6
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableAntialiasing, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableAntialiasing.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableWaterDetail
        '
        Me.CHECKB_EnableWaterDetail.AutoSize = True
        Me.CHECKB_EnableWaterDetail.Location = New System.Drawing.Point(6, 102)
        Me.CHECKB_EnableWaterDetail.Name = "CHECKB_EnableWaterDetail"
        Me.CHECKB_EnableWaterDetail.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableWaterDetail.TabIndex = 4
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableWaterDetail, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableWaterDetail.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableShaderDetail
        '
        Me.CHECKB_EnableShaderDetail.AutoSize = True
        Me.CHECKB_EnableShaderDetail.Location = New System.Drawing.Point(6, 75)
        Me.CHECKB_EnableShaderDetail.Name = "CHECKB_EnableShaderDetail"
        Me.CHECKB_EnableShaderDetail.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableShaderDetail.TabIndex = 3
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableShaderDetail, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableShaderDetail.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableTextureDetail
        '
        Me.CHECKB_EnableTextureDetail.AutoSize = True
        Me.CHECKB_EnableTextureDetail.Location = New System.Drawing.Point(6, 48)
        Me.CHECKB_EnableTextureDetail.Name = "CHECKB_EnableTextureDetail"
        Me.CHECKB_EnableTextureDetail.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableTextureDetail.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableTextureDetail, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableTextureDetail.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableModelDetail
        '
        Me.CHECKB_EnableModelDetail.AutoSize = True
        Me.CHECKB_EnableModelDetail.Location = New System.Drawing.Point(6, 22)
        Me.CHECKB_EnableModelDetail.Name = "CHECKB_EnableModelDetail"
        Me.CHECKB_EnableModelDetail.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableModelDetail.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableModelDetail, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableModelDetail.UseVisualStyleBackColor = True
        '
        'GBOX_Video_Advanced
        '
        Me.GBOX_Video_Advanced.Controls.Add(Me.CB_HDR)
        Me.GBOX_Video_Advanced.Controls.Add(Me.LBL_HDR)
        Me.GBOX_Video_Advanced.Controls.Add(Me.LBL_Model)
        Me.GBOX_Video_Advanced.Controls.Add(Me.LBL_Texture)
        Me.GBOX_Video_Advanced.Controls.Add(Me.LBL_Shader)
        Me.GBOX_Video_Advanced.Controls.Add(Me.LBL_Water)
        Me.GBOX_Video_Advanced.Controls.Add(Me.LBL_Shadow)
        Me.GBOX_Video_Advanced.Controls.Add(Me.CB_Filtering)
        Me.GBOX_Video_Advanced.Controls.Add(Me.CB_AntiAlias)
        Me.GBOX_Video_Advanced.Controls.Add(Me.LBL_AntiAlias)
        Me.GBOX_Video_Advanced.Controls.Add(Me.LBL_Filtering)
        Me.GBOX_Video_Advanced.Controls.Add(Me.CB_Shadow)
        Me.GBOX_Video_Advanced.Controls.Add(Me.CB_Water)
        Me.GBOX_Video_Advanced.Controls.Add(Me.CB_Shader)
        Me.GBOX_Video_Advanced.Controls.Add(Me.CB_Texture)
        Me.GBOX_Video_Advanced.Controls.Add(Me.LBL_PagedPoolMem)
        Me.GBOX_Video_Advanced.Controls.Add(Me.LBL_EffectDetail)
        Me.GBOX_Video_Advanced.Controls.Add(Me.LBL_DirectX)
        Me.GBOX_Video_Advanced.Controls.Add(Me.CB_PagedPoolMem)
        Me.GBOX_Video_Advanced.Controls.Add(Me.CB_EffectDetail)
        Me.GBOX_Video_Advanced.Controls.Add(Me.CB_DirectX)
        Me.GBOX_Video_Advanced.Controls.Add(Me.CB_Model)
        Me.GBOX_Video_Advanced.Location = New System.Drawing.Point(36, 6)
        Me.GBOX_Video_Advanced.Name = "GBOX_Video_Advanced"
        Me.GBOX_Video_Advanced.Size = New System.Drawing.Size(320, 341)
        Me.GBOX_Video_Advanced.TabIndex = 2
        Me.GBOX_Video_Advanced.TabStop = False
        Me.GBOX_Video_Advanced.Text = "Advanced"
        '
        'CB_HDR
        '
        Me.CB_HDR.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_HDR.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_HDR.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_HDR.FormattingEnabled = True
        Me.CB_HDR.Items.AddRange(New Object() {"None", "Bloom ", "Full"})
        Me.CB_HDR.Location = New System.Drawing.Point(114, 207)
        Me.CB_HDR.MaxDropDownItems = 10
        Me.CB_HDR.Name = "CB_HDR"
        Me.CB_HDR.Size = New System.Drawing.Size(200, 21)
        Me.CB_HDR.TabIndex = 8
        Me.TT_ToolTips.SetToolTip(Me.CB_HDR, "Amount of overbright sun")
        '
        'LBL_HDR
        '
        Me.LBL_HDR.AutoSize = True
        Me.LBL_HDR.Location = New System.Drawing.Point(6, 210)
        Me.LBL_HDR.Name = "LBL_HDR"
        Me.LBL_HDR.Size = New System.Drawing.Size(34, 13)
        Me.LBL_HDR.TabIndex = 18
        Me.LBL_HDR.Text = "HDR:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_HDR, "Amount of overbright sun")
        '
        'LBL_Model
        '
        Me.LBL_Model.AutoSize = True
        Me.LBL_Model.Location = New System.Drawing.Point(6, 22)
        Me.LBL_Model.Name = "LBL_Model"
        Me.LBL_Model.Size = New System.Drawing.Size(69, 13)
        Me.LBL_Model.TabIndex = 0
        Me.LBL_Model.Text = "Model Detail:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Model, "Amount of detail for models")
        '
        'LBL_Texture
        '
        Me.LBL_Texture.AutoSize = True
        Me.LBL_Texture.Location = New System.Drawing.Point(6, 48)
        Me.LBL_Texture.Name = "LBL_Texture"
        Me.LBL_Texture.Size = New System.Drawing.Size(76, 13)
        Me.LBL_Texture.TabIndex = 0
        Me.LBL_Texture.Text = "Texture Detail:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Texture, "Sharpness of textures")
        '
        'LBL_Shader
        '
        Me.LBL_Shader.AutoSize = True
        Me.LBL_Shader.Location = New System.Drawing.Point(6, 75)
        Me.LBL_Shader.Name = "LBL_Shader"
        Me.LBL_Shader.Size = New System.Drawing.Size(74, 13)
        Me.LBL_Shader.TabIndex = 0
        Me.LBL_Shader.Text = "Shader Detail:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Shader, "Amount of detail for shaders")
        '
        'LBL_Water
        '
        Me.LBL_Water.AutoSize = True
        Me.LBL_Water.Location = New System.Drawing.Point(6, 102)
        Me.LBL_Water.Name = "LBL_Water"
        Me.LBL_Water.Size = New System.Drawing.Size(69, 13)
        Me.LBL_Water.TabIndex = 0
        Me.LBL_Water.Text = "Water Detail:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Water, "Amount of detail for water reflection")
        '
        'LBL_Shadow
        '
        Me.LBL_Shadow.AutoSize = True
        Me.LBL_Shadow.Location = New System.Drawing.Point(6, 129)
        Me.LBL_Shadow.Name = "LBL_Shadow"
        Me.LBL_Shadow.Size = New System.Drawing.Size(79, 13)
        Me.LBL_Shadow.TabIndex = 0
        Me.LBL_Shadow.Text = "Shadow Detail:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Shadow, "Amount of detail for shadows")
        '
        'CB_Filtering
        '
        Me.CB_Filtering.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_Filtering.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Filtering.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Filtering.FormattingEnabled = True
        Me.CB_Filtering.Items.AddRange(New Object() {"Bilinear", "Trilinear", "Anisotropic 2x", "Anisotropic 4x", "Anisotropic 8x", "Anisotropic 16x"})
        Me.CB_Filtering.Location = New System.Drawing.Point(114, 180)
        Me.CB_Filtering.MaxDropDownItems = 10
        Me.CB_Filtering.Name = "CB_Filtering"
        Me.CB_Filtering.Size = New System.Drawing.Size(200, 21)
        Me.CB_Filtering.TabIndex = 7
        Me.TT_ToolTips.SetToolTip(Me.CB_Filtering, "Amount of clearness for fading textures")
        '
        'CB_AntiAlias
        '
        Me.CB_AntiAlias.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_AntiAlias.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_AntiAlias.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_AntiAlias.FormattingEnabled = True
        Me.CB_AntiAlias.Items.AddRange(New Object() {"None", "2x MSAA", "4x MSAA", "6x MSAA", "8x MSAA", "8x CSAA (Nvidia 8800 or higher only)", "16x CSAA (Nvidia 8800 or higher only)", "16x QCSAA (Nvidia 8800 or higher only)"})
        Me.CB_AntiAlias.Location = New System.Drawing.Point(114, 153)
        Me.CB_AntiAlias.MaxDropDownItems = 10
        Me.CB_AntiAlias.Name = "CB_AntiAlias"
        Me.CB_AntiAlias.Size = New System.Drawing.Size(200, 21)
        Me.CB_AntiAlias.TabIndex = 6
        Me.TT_ToolTips.SetToolTip(Me.CB_AntiAlias, "Smoothing of edges (check in game which modes your video card supports)")
        '
        'LBL_AntiAlias
        '
        Me.LBL_AntiAlias.AutoSize = True
        Me.LBL_AntiAlias.Location = New System.Drawing.Point(6, 156)
        Me.LBL_AntiAlias.Name = "LBL_AntiAlias"
        Me.LBL_AntiAlias.Size = New System.Drawing.Size(93, 13)
        Me.LBL_AntiAlias.TabIndex = 0
        Me.LBL_AntiAlias.Text = "Antialiasing Mode:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_AntiAlias, "Smoothing of edges (check in game which modes your video card supports)")
        '
        'LBL_Filtering
        '
        Me.LBL_Filtering.AutoSize = True
        Me.LBL_Filtering.Location = New System.Drawing.Point(6, 183)
        Me.LBL_Filtering.Name = "LBL_Filtering"
        Me.LBL_Filtering.Size = New System.Drawing.Size(76, 13)
        Me.LBL_Filtering.TabIndex = 0
        Me.LBL_Filtering.Text = "Filtering Mode:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Filtering, "Amount of clearness for fading textures")
        '
        'CB_Shadow
        '
        Me.CB_Shadow.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_Shadow.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Shadow.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Shadow.FormattingEnabled = True
        Me.CB_Shadow.Items.AddRange(New Object() {"Low", "Medium", "High"})
        Me.CB_Shadow.Location = New System.Drawing.Point(114, 126)
        Me.CB_Shadow.MaxDropDownItems = 10
        Me.CB_Shadow.Name = "CB_Shadow"
        Me.CB_Shadow.Size = New System.Drawing.Size(200, 21)
        Me.CB_Shadow.TabIndex = 5
        Me.TT_ToolTips.SetToolTip(Me.CB_Shadow, "Amount of detail for shadows")
        '
        'CB_Water
        '
        Me.CB_Water.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_Water.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Water.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Water.FormattingEnabled = True
        Me.CB_Water.Items.AddRange(New Object() {"Simple Reflections", "Reflect World", "Reflect All"})
        Me.CB_Water.Location = New System.Drawing.Point(114, 99)
        Me.CB_Water.MaxDropDownItems = 10
        Me.CB_Water.Name = "CB_Water"
        Me.CB_Water.Size = New System.Drawing.Size(200, 21)
        Me.CB_Water.TabIndex = 4
        Me.TT_ToolTips.SetToolTip(Me.CB_Water, "Amount of detail for water reflection")
        '
        'CB_Shader
        '
        Me.CB_Shader.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_Shader.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Shader.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Shader.FormattingEnabled = True
        Me.CB_Shader.Items.AddRange(New Object() {"Low", "High"})
        Me.CB_Shader.Location = New System.Drawing.Point(114, 72)
        Me.CB_Shader.MaxDropDownItems = 10
        Me.CB_Shader.Name = "CB_Shader"
        Me.CB_Shader.Size = New System.Drawing.Size(200, 21)
        Me.CB_Shader.TabIndex = 3
        Me.TT_ToolTips.SetToolTip(Me.CB_Shader, "Amount of detail for shaders")
        '
        'CB_Texture
        '
        Me.CB_Texture.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_Texture.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Texture.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Texture.FormattingEnabled = True
        Me.CB_Texture.Items.AddRange(New Object() {"Low", "Medium", "High", "Very High"})
        Me.CB_Texture.Location = New System.Drawing.Point(114, 45)
        Me.CB_Texture.MaxDropDownItems = 10
        Me.CB_Texture.Name = "CB_Texture"
        Me.CB_Texture.Size = New System.Drawing.Size(200, 21)
        Me.CB_Texture.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.CB_Texture, "Sharpness of textures")
        '
        'LBL_PagedPoolMem
        '
        Me.LBL_PagedPoolMem.AutoSize = True
        Me.LBL_PagedPoolMem.Location = New System.Drawing.Point(6, 291)
        Me.LBL_PagedPoolMem.Name = "LBL_PagedPoolMem"
        Me.LBL_PagedPoolMem.Size = New System.Drawing.Size(91, 13)
        Me.LBL_PagedPoolMem.TabIndex = 0
        Me.LBL_PagedPoolMem.Text = "Paged Pool Mem:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_PagedPoolMem, "Amount of Paged Pool Memory Available")
        Me.LBL_PagedPoolMem.Visible = False
        '
        'LBL_EffectDetail
        '
        Me.LBL_EffectDetail.AutoSize = True
        Me.LBL_EffectDetail.Location = New System.Drawing.Point(6, 264)
        Me.LBL_EffectDetail.Name = "LBL_EffectDetail"
        Me.LBL_EffectDetail.Size = New System.Drawing.Size(68, 13)
        Me.LBL_EffectDetail.TabIndex = 0
        Me.LBL_EffectDetail.Text = "Effect Detail:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_EffectDetail, "Amount of effects")
        Me.LBL_EffectDetail.Visible = False
        '
        'LBL_DirectX
        '
        Me.LBL_DirectX.AutoSize = True
        Me.LBL_DirectX.Location = New System.Drawing.Point(6, 237)
        Me.LBL_DirectX.Name = "LBL_DirectX"
        Me.LBL_DirectX.Size = New System.Drawing.Size(83, 13)
        Me.LBL_DirectX.TabIndex = 0
        Me.LBL_DirectX.Text = "DirectX Version:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_DirectX, "DirectX version")
        '
        'CB_PagedPoolMem
        '
        Me.CB_PagedPoolMem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_PagedPoolMem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_PagedPoolMem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_PagedPoolMem.FormattingEnabled = True
        Me.CB_PagedPoolMem.Items.AddRange(New Object() {"DirectX 5.0", "DirectX 6.0", "DirectX 7.0", "DirectX 8.0", "DirectX 8.1", "DirectX 9.0", "DirectX 9.5"})
        Me.CB_PagedPoolMem.Location = New System.Drawing.Point(114, 288)
        Me.CB_PagedPoolMem.MaxDropDownItems = 10
        Me.CB_PagedPoolMem.Name = "CB_PagedPoolMem"
        Me.CB_PagedPoolMem.Size = New System.Drawing.Size(200, 21)
        Me.CB_PagedPoolMem.TabIndex = 11
        Me.TT_ToolTips.SetToolTip(Me.CB_PagedPoolMem, "Amount of Paged Pool Memory Available")
        Me.CB_PagedPoolMem.Visible = False
        '
        'CB_EffectDetail
        '
        Me.CB_EffectDetail.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_EffectDetail.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_EffectDetail.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_EffectDetail.FormattingEnabled = True
        Me.CB_EffectDetail.Items.AddRange(New Object() {"DirectX 5.0", "DirectX 6.0", "DirectX 7.0", "DirectX 8.0", "DirectX 8.1", "DirectX 9.0", "DirectX 9.5"})
        Me.CB_EffectDetail.Location = New System.Drawing.Point(114, 261)
        Me.CB_EffectDetail.MaxDropDownItems = 10
        Me.CB_EffectDetail.Name = "CB_EffectDetail"
        Me.CB_EffectDetail.Size = New System.Drawing.Size(200, 21)
        Me.CB_EffectDetail.TabIndex = 10
        Me.TT_ToolTips.SetToolTip(Me.CB_EffectDetail, "Amount of effects")
        Me.CB_EffectDetail.Visible = False
        '
        'CB_DirectX
        '
        Me.CB_DirectX.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_DirectX.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_DirectX.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_DirectX.FormattingEnabled = True
        Me.CB_DirectX.Items.AddRange(New Object() {"DirectX 5.0", "DirectX 6.0", "DirectX 7.0", "DirectX 8.0", "DirectX 8.1", "DirectX 9.0", "DirectX 9.5"})
        Me.CB_DirectX.Location = New System.Drawing.Point(114, 234)
        Me.CB_DirectX.MaxDropDownItems = 10
        Me.CB_DirectX.Name = "CB_DirectX"
        Me.CB_DirectX.Size = New System.Drawing.Size(200, 21)
        Me.CB_DirectX.TabIndex = 9
        Me.TT_ToolTips.SetToolTip(Me.CB_DirectX, "DirectX version")
        '
        'CB_Model
        '
        Me.CB_Model.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_Model.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_Model.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_Model.FormattingEnabled = True
        Me.CB_Model.Items.AddRange(New Object() {"Low", "Medium", "High"})
        Me.CB_Model.Location = New System.Drawing.Point(114, 19)
        Me.CB_Model.MaxDropDownItems = 10
        Me.CB_Model.Name = "CB_Model"
        Me.CB_Model.Size = New System.Drawing.Size(200, 21)
        Me.CB_Model.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CB_Model, "Amount of detail for models")
        '
        'TP_Mic
        '
        Me.TP_Mic.AutoScroll = True
        Me.TP_Mic.Controls.Add(Me.GBOX_VoiceSettingsEnable)
        Me.TP_Mic.Controls.Add(Me.GBOX_Mic_Advanced)
        Me.TP_Mic.Controls.Add(Me.GBOX_Mic_General)
        Me.TP_Mic.Location = New System.Drawing.Point(4, 22)
        Me.TP_Mic.Name = "TP_Mic"
        Me.TP_Mic.Padding = New System.Windows.Forms.Padding(3)
        Me.TP_Mic.Size = New System.Drawing.Size(362, 354)
        Me.TP_Mic.TabIndex = 5
        Me.TP_Mic.Text = "Voice"
        Me.TP_Mic.UseVisualStyleBackColor = True
        '
        'GBOX_VoiceSettingsEnable
        '
        Me.GBOX_VoiceSettingsEnable.ContextMenuStrip = Me.CMS_RightClickMenuButtons
        Me.GBOX_VoiceSettingsEnable.Controls.Add(Me.CHECKB_EnableVoiceSensitivity)
        Me.GBOX_VoiceSettingsEnable.Controls.Add(Me.CHECKB_EnableRecieveVolume)
        Me.GBOX_VoiceSettingsEnable.Controls.Add(Me.CHECKB_EnableMicSetup)
        Me.GBOX_VoiceSettingsEnable.Controls.Add(Me.CHECKB_EnableTransmitVolume)
        Me.GBOX_VoiceSettingsEnable.Controls.Add(Me.CHECKB_EnableBoostMicrophone)
        Me.GBOX_VoiceSettingsEnable.Controls.Add(Me.CHECKB_EnableVoice)
        Me.GBOX_VoiceSettingsEnable.Location = New System.Drawing.Point(3, 6)
        Me.GBOX_VoiceSettingsEnable.Name = "GBOX_VoiceSettingsEnable"
        Me.GBOX_VoiceSettingsEnable.Size = New System.Drawing.Size(26, 341)
        Me.GBOX_VoiceSettingsEnable.TabIndex = 1
        Me.GBOX_VoiceSettingsEnable.TabStop = False
        '
        'CHECKB_EnableVoiceSensitivity
        '
        Me.CHECKB_EnableVoiceSensitivity.AutoSize = True
        Me.CHECKB_EnableVoiceSensitivity.Location = New System.Drawing.Point(5, 258)
        Me.CHECKB_EnableVoiceSensitivity.Name = "CHECKB_EnableVoiceSensitivity"
        Me.CHECKB_EnableVoiceSensitivity.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableVoiceSensitivity.TabIndex = 4
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableVoiceSensitivity, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableVoiceSensitivity.UseVisualStyleBackColor = True
        Me.CHECKB_EnableVoiceSensitivity.Visible = False
        '
        'CHECKB_EnableRecieveVolume
        '
        Me.CHECKB_EnableRecieveVolume.AutoSize = True
        Me.CHECKB_EnableRecieveVolume.Location = New System.Drawing.Point(6, 129)
        Me.CHECKB_EnableRecieveVolume.Name = "CHECKB_EnableRecieveVolume"
        Me.CHECKB_EnableRecieveVolume.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableRecieveVolume.TabIndex = 6
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableRecieveVolume, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableRecieveVolume.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableMicSetup
        '
        Me.CHECKB_EnableMicSetup.AutoSize = True
        Me.CHECKB_EnableMicSetup.Location = New System.Drawing.Point(5, 232)
        Me.CHECKB_EnableMicSetup.Name = "CHECKB_EnableMicSetup"
        Me.CHECKB_EnableMicSetup.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableMicSetup.TabIndex = 3
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableMicSetup, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableMicSetup.UseVisualStyleBackColor = True
        Me.CHECKB_EnableMicSetup.Visible = False
        '
        'CHECKB_EnableTransmitVolume
        '
        Me.CHECKB_EnableTransmitVolume.AutoSize = True
        Me.CHECKB_EnableTransmitVolume.Location = New System.Drawing.Point(6, 103)
        Me.CHECKB_EnableTransmitVolume.Name = "CHECKB_EnableTransmitVolume"
        Me.CHECKB_EnableTransmitVolume.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableTransmitVolume.TabIndex = 5
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableTransmitVolume, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableTransmitVolume.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableBoostMicrophone
        '
        Me.CHECKB_EnableBoostMicrophone.AutoSize = True
        Me.CHECKB_EnableBoostMicrophone.Location = New System.Drawing.Point(6, 48)
        Me.CHECKB_EnableBoostMicrophone.Name = "CHECKB_EnableBoostMicrophone"
        Me.CHECKB_EnableBoostMicrophone.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableBoostMicrophone.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableBoostMicrophone, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableBoostMicrophone.UseVisualStyleBackColor = True
        '
        'CHECKB_EnableVoice
        '
        Me.CHECKB_EnableVoice.AutoSize = True
        Me.CHECKB_EnableVoice.Location = New System.Drawing.Point(6, 22)
        Me.CHECKB_EnableVoice.Name = "CHECKB_EnableVoice"
        Me.CHECKB_EnableVoice.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_EnableVoice.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_EnableVoice, "Enable or Disable this setting (rightclick to (un)check all)")
        Me.CHECKB_EnableVoice.UseVisualStyleBackColor = True
        '
        'GBOX_Mic_Advanced
        '
        Me.GBOX_Mic_Advanced.Controls.Add(Me.LBL_MicSetup)
        Me.GBOX_Mic_Advanced.Controls.Add(Me.CB_MicSetup)
        Me.GBOX_Mic_Advanced.Controls.Add(Me.NUD_RecieveVolume)
        Me.GBOX_Mic_Advanced.Controls.Add(Me.LBL_RecieveVolume)
        Me.GBOX_Mic_Advanced.Controls.Add(Me.NUD_VoiceSensitivity)
        Me.GBOX_Mic_Advanced.Controls.Add(Me.LBL_VoiceSensitivity)
        Me.GBOX_Mic_Advanced.Controls.Add(Me.NUD_TransmitVolume)
        Me.GBOX_Mic_Advanced.Controls.Add(Me.LBL_Transmitvolume)
        Me.GBOX_Mic_Advanced.Location = New System.Drawing.Point(36, 88)
        Me.GBOX_Mic_Advanced.Name = "GBOX_Mic_Advanced"
        Me.GBOX_Mic_Advanced.Size = New System.Drawing.Size(320, 259)
        Me.GBOX_Mic_Advanced.TabIndex = 3
        Me.GBOX_Mic_Advanced.TabStop = False
        Me.GBOX_Mic_Advanced.Text = "Advanced"
        '
        'LBL_MicSetup
        '
        Me.LBL_MicSetup.AutoSize = True
        Me.LBL_MicSetup.Location = New System.Drawing.Point(6, 150)
        Me.LBL_MicSetup.Name = "LBL_MicSetup"
        Me.LBL_MicSetup.Size = New System.Drawing.Size(97, 13)
        Me.LBL_MicSetup.TabIndex = 5
        Me.LBL_MicSetup.Text = "Microphone Setup:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_MicSetup, "Microphone Setup")
        Me.LBL_MicSetup.Visible = False
        '
        'CB_MicSetup
        '
        Me.CB_MicSetup.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.CB_MicSetup.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.CB_MicSetup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CB_MicSetup.FormattingEnabled = True
        Me.CB_MicSetup.Items.AddRange(New Object() {"Push to Talk", "Open Mic"})
        Me.CB_MicSetup.Location = New System.Drawing.Point(114, 147)
        Me.CB_MicSetup.MaxDropDownItems = 10
        Me.CB_MicSetup.Name = "CB_MicSetup"
        Me.CB_MicSetup.Size = New System.Drawing.Size(200, 21)
        Me.CB_MicSetup.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CB_MicSetup, "Microphone Setup")
        Me.CB_MicSetup.Visible = False
        '
        'NUD_RecieveVolume
        '
        Me.NUD_RecieveVolume.Location = New System.Drawing.Point(114, 45)
        Me.NUD_RecieveVolume.Maximum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NUD_RecieveVolume.Name = "NUD_RecieveVolume"
        Me.NUD_RecieveVolume.Size = New System.Drawing.Size(200, 20)
        Me.NUD_RecieveVolume.TabIndex = 4
        Me.TT_ToolTips.SetToolTip(Me.NUD_RecieveVolume, "Voice recieve volume")
        '
        'LBL_RecieveVolume
        '
        Me.LBL_RecieveVolume.AutoSize = True
        Me.LBL_RecieveVolume.Location = New System.Drawing.Point(6, 47)
        Me.LBL_RecieveVolume.Name = "LBL_RecieveVolume"
        Me.LBL_RecieveVolume.Size = New System.Drawing.Size(87, 13)
        Me.LBL_RecieveVolume.TabIndex = 0
        Me.LBL_RecieveVolume.Text = "Recieve volume:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_RecieveVolume, "Voice recieve volume")
        '
        'NUD_VoiceSensitivity
        '
        Me.NUD_VoiceSensitivity.Location = New System.Drawing.Point(114, 174)
        Me.NUD_VoiceSensitivity.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_VoiceSensitivity.Name = "NUD_VoiceSensitivity"
        Me.NUD_VoiceSensitivity.Size = New System.Drawing.Size(200, 20)
        Me.NUD_VoiceSensitivity.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.NUD_VoiceSensitivity, "Voice sensitivity when using open mic")
        Me.NUD_VoiceSensitivity.Visible = False
        '
        'LBL_VoiceSensitivity
        '
        Me.LBL_VoiceSensitivity.AutoSize = True
        Me.LBL_VoiceSensitivity.Location = New System.Drawing.Point(6, 176)
        Me.LBL_VoiceSensitivity.Name = "LBL_VoiceSensitivity"
        Me.LBL_VoiceSensitivity.Size = New System.Drawing.Size(87, 13)
        Me.LBL_VoiceSensitivity.TabIndex = 0
        Me.LBL_VoiceSensitivity.Text = "Voice Sensitivity:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_VoiceSensitivity, "Voice sensitivity when using open mic")
        Me.LBL_VoiceSensitivity.Visible = False
        '
        'NUD_TransmitVolume
        '
        Me.NUD_TransmitVolume.Location = New System.Drawing.Point(114, 19)
        Me.NUD_TransmitVolume.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NUD_TransmitVolume.Name = "NUD_TransmitVolume"
        Me.NUD_TransmitVolume.Size = New System.Drawing.Size(200, 20)
        Me.NUD_TransmitVolume.TabIndex = 3
        Me.TT_ToolTips.SetToolTip(Me.NUD_TransmitVolume, "Voice transmit volume")
        '
        'LBL_Transmitvolume
        '
        Me.LBL_Transmitvolume.AutoSize = True
        Me.LBL_Transmitvolume.Location = New System.Drawing.Point(6, 21)
        Me.LBL_Transmitvolume.Name = "LBL_Transmitvolume"
        Me.LBL_Transmitvolume.Size = New System.Drawing.Size(87, 13)
        Me.LBL_Transmitvolume.TabIndex = 0
        Me.LBL_Transmitvolume.Text = "Transmit volume:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Transmitvolume, "Voice transmit volume")
        '
        'GBOX_Mic_General
        '
        Me.GBOX_Mic_General.Controls.Add(Me.LBL_Boost)
        Me.GBOX_Mic_General.Controls.Add(Me.CHECKB_BoostMicrophone)
        Me.GBOX_Mic_General.Controls.Add(Me.LBL_VoiceEnable)
        Me.GBOX_Mic_General.Controls.Add(Me.CHECKB_VoiceEnable)
        Me.GBOX_Mic_General.Location = New System.Drawing.Point(36, 6)
        Me.GBOX_Mic_General.Name = "GBOX_Mic_General"
        Me.GBOX_Mic_General.Size = New System.Drawing.Size(320, 76)
        Me.GBOX_Mic_General.TabIndex = 2
        Me.GBOX_Mic_General.TabStop = False
        Me.GBOX_Mic_General.Text = "General"
        '
        'LBL_Boost
        '
        Me.LBL_Boost.AutoSize = True
        Me.LBL_Boost.Location = New System.Drawing.Point(6, 47)
        Me.LBL_Boost.Name = "LBL_Boost"
        Me.LBL_Boost.Size = New System.Drawing.Size(96, 13)
        Me.LBL_Boost.TabIndex = 0
        Me.LBL_Boost.Text = "Boost Microphone:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_Boost, "Boost microphone volume")
        '
        'CHECKB_BoostMicrophone
        '
        Me.CHECKB_BoostMicrophone.AutoSize = True
        Me.CHECKB_BoostMicrophone.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_BoostMicrophone.Location = New System.Drawing.Point(114, 47)
        Me.CHECKB_BoostMicrophone.Name = "CHECKB_BoostMicrophone"
        Me.CHECKB_BoostMicrophone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_BoostMicrophone.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_BoostMicrophone.TabIndex = 2
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_BoostMicrophone, "Boost microphone volume")
        Me.CHECKB_BoostMicrophone.UseVisualStyleBackColor = True
        '
        'LBL_VoiceEnable
        '
        Me.LBL_VoiceEnable.AutoSize = True
        Me.LBL_VoiceEnable.Location = New System.Drawing.Point(6, 21)
        Me.LBL_VoiceEnable.Name = "LBL_VoiceEnable"
        Me.LBL_VoiceEnable.Size = New System.Drawing.Size(73, 13)
        Me.LBL_VoiceEnable.TabIndex = 0
        Me.LBL_VoiceEnable.Text = "Enable Voice:"
        Me.TT_ToolTips.SetToolTip(Me.LBL_VoiceEnable, "Enable voice")
        '
        'CHECKB_VoiceEnable
        '
        Me.CHECKB_VoiceEnable.AutoSize = True
        Me.CHECKB_VoiceEnable.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CHECKB_VoiceEnable.Location = New System.Drawing.Point(114, 21)
        Me.CHECKB_VoiceEnable.Name = "CHECKB_VoiceEnable"
        Me.CHECKB_VoiceEnable.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CHECKB_VoiceEnable.Size = New System.Drawing.Size(15, 14)
        Me.CHECKB_VoiceEnable.TabIndex = 1
        Me.TT_ToolTips.SetToolTip(Me.CHECKB_VoiceEnable, "Enable voice")
        Me.CHECKB_VoiceEnable.UseVisualStyleBackColor = True
        '
        'GBOX_Games
        '
        Me.GBOX_Games.Controls.Add(Me.BTN_UncheckAll)
        Me.GBOX_Games.Controls.Add(Me.CLB_Games)
        Me.GBOX_Games.Controls.Add(Me.BTN_CheckAll)
        Me.GBOX_Games.Location = New System.Drawing.Point(408, 79)
        Me.GBOX_Games.Name = "GBOX_Games"
        Me.GBOX_Games.Size = New System.Drawing.Size(264, 456)
        Me.GBOX_Games.TabIndex = 0
        Me.GBOX_Games.TabStop = False
        Me.GBOX_Games.Text = "Source Games"
        '
        'PANEL_MS
        '
        Me.PANEL_MS.Controls.Add(Me.PB_Logo)
        Me.PANEL_MS.Controls.Add(Me.GBOX_Settings)
        Me.PANEL_MS.Controls.Add(Me.GBOX_Games)
        Me.PANEL_MS.Location = New System.Drawing.Point(0, 27)
        Me.PANEL_MS.Name = "PANEL_MS"
        Me.PANEL_MS.Size = New System.Drawing.Size(684, 547)
        Me.PANEL_MS.TabIndex = 18
        '
        'MainScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(684, 574)
        Me.Controls.Add(Me.MS_MainMenu)
        Me.Controls.Add(Me.PANEL_MS)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MS_MainMenu
        Me.MaximizeBox = False
        Me.Name = "MainScreen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Source Sauce"
        Me.CMS_RightClickMenu.ResumeLayout(False)
        Me.MS_MainMenu.ResumeLayout(False)
        Me.MS_MainMenu.PerformLayout()
        Me.TP_Misc.ResumeLayout(False)
        Me.GBOX_MiscSettingsEnable.ResumeLayout(False)
        Me.GBOX_MiscSettingsEnable.PerformLayout()
        Me.CMS_RightClickMenuButtons.ResumeLayout(False)
        Me.GBOX_Misc_General.ResumeLayout(False)
        Me.GBOX_Misc_General.PerformLayout()
        CType(Me.NUD_FPSMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Sensitivity, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBOX_Misc_Advanced.ResumeLayout(False)
        Me.GBOX_Misc_Advanced.PerformLayout()
        CType(Me.NUD_JpegQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_MultiPlayer.ResumeLayout(False)
        Me.GBOX_MultiplayerSettingsEnable.ResumeLayout(False)
        Me.GBOX_MultiplayerSettingsEnable.PerformLayout()
        Me.GBOX_Multiplayer_Advanced.ResumeLayout(False)
        Me.GBOX_Multiplayer_Advanced.PerformLayout()
        CType(Me.NUD_NetGraphPosition, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_NetGraph, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Rate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_CMDRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_UpdateRate, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBOX_Multiplayer_General.ResumeLayout(False)
        Me.GBOX_Multiplayer_General.PerformLayout()
        Me.TP_Audio.ResumeLayout(False)
        Me.GBOX_AudioSettingsEnable.ResumeLayout(False)
        Me.GBOX_AudioSettingsEnable.PerformLayout()
        Me.GBOX_Audio_Advanced.ResumeLayout(False)
        Me.GBOX_Audio_Advanced.PerformLayout()
        Me.GBOX_Audio_General.ResumeLayout(False)
        Me.GBOX_Audio_General.PerformLayout()
        CType(Me.NUD_MusicVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Gamevolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PB_Logo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TP_Video.ResumeLayout(False)
        Me.GBOX_VideoSettingsEnable.ResumeLayout(False)
        Me.GBOX_VideoSettingsEnable.PerformLayout()
        Me.GBOX_Video_General.ResumeLayout(False)
        Me.GBOX_Video_General.PerformLayout()
        CType(Me.NUD_FilmGrain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_FieldOfView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_Brightness, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBOX_Settings.ResumeLayout(False)
        Me.GBOX_Settings.PerformLayout()
        Me.TC_Settings.ResumeLayout(False)
        Me.TP_Video2.ResumeLayout(False)
        Me.GBOX_VideoAdvSettingsEnable.ResumeLayout(False)
        Me.GBOX_VideoAdvSettingsEnable.PerformLayout()
        Me.GBOX_Video_Advanced.ResumeLayout(False)
        Me.GBOX_Video_Advanced.PerformLayout()
        Me.TP_Mic.ResumeLayout(False)
        Me.GBOX_VoiceSettingsEnable.ResumeLayout(False)
        Me.GBOX_VoiceSettingsEnable.PerformLayout()
        Me.GBOX_Mic_Advanced.ResumeLayout(False)
        Me.GBOX_Mic_Advanced.PerformLayout()
        CType(Me.NUD_RecieveVolume, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_VoiceSensitivity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NUD_TransmitVolume, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBOX_Mic_General.ResumeLayout(False)
        Me.GBOX_Mic_General.PerformLayout()
        Me.GBOX_Games.ResumeLayout(False)
        Me.PANEL_MS.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
