' Manages the main form's game list and its settings presets. Detected Source games fill a checked
' list, the selected game is launched through Steam with -applaunch, and a right-click menu can
' assign a game a different build. Presets are saved, loaded, deleted and reset; each one mirrors
' every setting control together with its matching Enable checkbox. The shared config object holds
' the install path, the folder-search flag, the last preset index and the update settings, and
' each toggle here writes both the settings file and config. The update check can replace
' games.xml and builds.xml, and then reloads builds before rebuilding the game list, because the
' game list is built from the loaded builds.
Imports System.Xml

Partial Public Class MainScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears every check mark by index, since SetItemChecked takes a position; with an empty list
    ''' the loop runs 0 To -1 and does nothing.
    ''' </summary>
    Private Sub BTN_UncheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_UncheckAll.Click

        Dim CLBLoop As Integer
        For CLBLoop = 0 To CLB_Games.Items.Count - 1
            CLB_Games.SetItemChecked(CLBLoop, False)
        Next

    End Sub

    ''' <summary>
    ''' Checks every game by index; the loop is skipped when the list is empty.
    ''' </summary>
    Private Sub BTN_CheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_CheckAll.Click

        Dim CLBLoop As Integer
        For CLBLoop = 0 To CLB_Games.Items.Count - 1
            CLB_Games.SetItemChecked(CLBLoop, True)
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the game list from a new scan that takes the install path, the folder-search flag
    ''' and the loaded builds. Every detected game is added already checked, and the group title
    ''' shows the count, so 3 games give "Source Games (3)". Selecting index 0 means SelectedItem
    ''' has a value before any run or right-click handler reads it. When nothing is found, the user
    ''' is told and the application is asked to exit.
    ''' </summary>
    Private Sub CLB_Games_Initialize()

        Dim GamesDetected = New Games(config.ChangeInstallPath, config.ChangeSearchInFolders, builds.ChangeBuilds)
        Dim Game As Game

        ' Clearing first lets a refresh or a rescan replace the entries instead of appending
        ' duplicates.
        CLB_Games.Items.Clear()
        If GamesDetected.AmountOfGames > 0 Then
            For Each Game In GamesDetected.ChangeGames
                CLB_Games.Items.Add(Game, True)
            Next

            GBOX_Games.Text = "Source Games (" & GamesDetected.AmountOfGames() & ")"
            CLB_Games.SelectedIndex = 0

        Else
            MessageBox.Show("No installed or downloaded Source games found. Download atleast one game.", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, 0, False)
            ' Application.Exit only asks the forms to close and then returns, so this method
            ' finishes normally and leaves the list empty.
            Application.Exit()
        End If

    End Sub

    ''' <summary>
    ''' Runs detection again using the current config values, so newly installed games appear
    ''' without a restart.
    ''' </summary>
    Private Sub TSMI_RefreshGameList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_RefreshGameList.Click

        CLB_Games_Initialize()

    End Sub

    ''' <summary>
    ''' Selects the item under the pointer so the context menu acts on the game that was clicked,
    ''' not on the earlier selection. On a right-click, Run is disabled for a game with app id 0
    ''' that is not a modification, because that game has nothing to launch.
    ''' </summary>
    Private Sub CLB_Games_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CLB_Games.MouseDown
        ' Run is re-enabled on every press, so disabling it for one game does not carry over to
        ' the next.
        TSMI_RunGame.Enabled = True
        CLB_Games.SelectedIndex = CLB_Games.IndexFromPoint(New Point(e.X, e.Y))
        If CLB_Games.SelectedIndex = -1 Then
            ' IndexFromPoint gives -1 for empty space below the items, and that falls back to the
            ' last item; with 5 items, index 4 is selected.
            CLB_Games.SelectedIndex = CLB_Games.Items.Count - 1
        End If
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            Dim Game As Game = CLB_Games.SelectedItem
            ' VB's And evaluates both sides; both properties are plain reads, so this matches a
            ' short-circuit test.
            If Game.ChangeAppId = 0 And Game.ChangeModification = False Then
                TSMI_RunGame.Enabled = False

            End If
        End If
    End Sub

    ''' <summary>
    ''' Both branches start Steam.exe from the install path. A plain game is launched by its own app
    ''' id, so app id 220 gives "-applaunch 220". A modification is launched with its source build
    ''' value plus -game pointing at its folder under SteamApps\SourceMods.
    ''' </summary>
    Private Sub TSMI_RunGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_RunGame.Click

        Dim Game As Game = CLB_Games.SelectedItem
        Dim Running As New Process()

        If Game.ChangeModification = False Then
            Running.StartInfo.FileName = config.ChangeInstallPath & "\Steam.exe"
            Running.StartInfo.Arguments = "-applaunch " & Game.ChangeAppId
            Running.Start()
        Else
            Running.StartInfo.FileName = config.ChangeInstallPath & "\Steam.exe"
            ' The -game path is wrapped in quotes so that an install path containing spaces
            ' reaches Steam as one argument, for example -game "C:\Program
            ' Files\Steam\SteamApps\SourceMods\MyMod".
            Running.StartInfo.Arguments = "-applaunch " & Game.ChangeSourceBuild & " -game """ & config.ChangeInstallPath & "\SteamApps\SourceMods\" & Game.ChangeFolder & """"
            Running.Start()
        End If

    End Sub

    ''' <summary>
    ''' Adds one context-menu entry per loaded build, labelled "[code] name", so a build with code
    ''' A1 and name Alpha shows "[A1] Alpha". Items are appended without clearing, so a second call
    ''' would add every build again.
    ''' </summary>
    Private Sub CMS_RightClickMenu_Initialize()

        Dim RightClickMenuBuild As Build
        Dim RightClickCMS As ToolStripItem

        For Each RightClickMenuBuild In builds.ChangeBuilds
            RightClickCMS = CMS_RightClickMenu.Items.Add("[" & RightClickMenuBuild.ChangeCode & "] " & RightClickMenuBuild.ChangeName)
            RightClickCMS.ToolTipText = RightClickMenuBuild.ChangeName & " has the same options as the selected game"
            ' All build entries share one handler, which works out the chosen build from the
            ' clicked item's text.
            AddHandler RightClickCMS.Click, AddressOf CMS_RightClickMenuSourceBuildHandler
        Next

    End Sub

    ''' <summary>
    ''' Finds the clicked build by rebuilding the "[code] name" label for each build and comparing
    ''' it with the item's text. The label format must therefore match the one used when the menu
    ''' was built. If two builds produce the same label, the last one in the list wins, because the
    ''' loop does not stop at the first match.
    ''' </summary>
    Private Sub CMS_RightClickMenuSourceBuildHandler(ByVal Sender As Object, ByVal e As System.EventArgs)

        Dim SourceBuild As Build
        ' Sender is the menu item that raised Click; its Text is the only link back to a build.
        Dim CMenuItem As ToolStripMenuItem = Sender
        Dim ChangedGame As Game = CLB_Games.SelectedItem
        For Each SourceBuild In builds.ChangeBuilds
            If CMenuItem.Text = "[" & SourceBuild.ChangeCode & "] " & SourceBuild.ChangeName Then
                ' Only the build code is stored on the game; TSMI_RunGame_Click reads the game's
                ' build value when it launches a modification.
                ChangedGame.ChangeSourceBuildName = SourceBuild.ChangeCode
            End If
        Next
        ' Repaints the list so the item's drawn text is refreshed after the game object was
        ' changed in place.
        CLB_Games.Refresh()

    End Sub

    ''' <summary>
    ''' Flips the folder-search option, then rescans. config is updated before CLB_Games_Initialize
    ''' runs because that method reads config.ChangeSearchInFolders; rescanning first would use the
    ''' old value.
    ''' </summary>
    Private Sub TSMI_SearchInFolders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_SearchInFolders.Click

        If TSMI_SearchInFolders.Checked = True Then
            TSMI_SearchInFolders.Checked = False
            config.WriteValueToFile("SearchInFolders", "False")
            config.ChangeSearchInFolders = False
            CLB_Games_Initialize()
        Else
            TSMI_SearchInFolders.Checked = True
            config.WriteValueToFile("SearchInFolders", "True")
            config.ChangeSearchInFolders = True
            CLB_Games_Initialize()
        End If

    End Sub

    ''' <summary>
    ''' Sets the menu check from the loaded setting at startup without writing anything back.
    ''' </summary>
    Private Sub TSMI_SearchInFolders_Initialize()

        TSMI_SearchInFolders.Checked = config.ChangeSearchInFolders

    End Sub

    ''' <summary>
    ''' Returns True only when the resolution text contains a lowercase "x" and the pieces before
    ''' and after the first "x" both parse as integers. "1024x768" gives True, while "1024x" gives
    ''' False because Integer.Parse("") throws and the empty Catch keeps check False. "1x2x3" gives
    ''' True because only the first two pieces are parsed, and "1024X768" gives False because
    ''' Contains is case-sensitive. The parsed width and height only serve as the test.
    ''' </summary>
    Private Function CheckValidResolution() As Boolean

        Dim check As Boolean = False
        Dim ResolutionString As String()
        Dim width As Integer
        Dim height As Integer


        Try
            If CB_Resolution.Text.Contains("x") Then
                Dim resolution As String = CB_Resolution.Text
                ResolutionString = resolution.Split("x"c)
                width = Integer.Parse(ResolutionString(0))
                height = Integer.Parse(ResolutionString(1))
                check = True
            End If
        Catch ex As Exception
        End Try

        ' Assigning to the function name sets the return value.
        CheckValidResolution = check

    End Function

    ''' <summary>
    ''' Starting a new preset only resets the name and the fields to defaults; nothing is written
    ''' until Save is pressed.
    ''' </summary>
    Private Sub TSMI_NewPreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_NewPreset.Click

        CB_SavePreset_Empty()


    End Sub

    ''' <summary>
    ''' Builds a Preset from every setting control, then every Enable checkbox, and names it with
    ''' the preset box's text. Arguments are positional, so swapping two of the same type would
    ''' compile but store values under the wrong settings. Combo boxes are stored by SelectedIndex,
    ''' except resolution and console key, which are stored as free text. When the write succeeds,
    ''' the preset list is reloaded from file so the new entry appears.
    ''' </summary>
    Private Sub BTN_SavePreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_SavePreset.Click

        Dim Preset As Preset = New Preset(CB_SavePreset.Text, CB_Resolution.Text, CHECKB_Window.Checked, NUD_FieldOfView.Value, CB_Model.SelectedIndex, CB_Texture.SelectedIndex, CB_Shader.SelectedIndex, CB_Water.SelectedIndex, CB_Shadow.SelectedIndex, CB_AntiAlias.SelectedIndex, CB_Filtering.SelectedIndex, CB_HDR.SelectedIndex, CHECKB_MotionBlur.Checked, CHECKB_Background.Checked, CHECKB_Color.Checked, CHECKB_Vsync.Checked, NUD_Brightness.Value, CB_DirectX.SelectedIndex, CHECKB_NoVid.Checked, NUD_Gamevolume.Value, NUD_MusicVolume.Value, CB_Speakers.SelectedIndex, CB_SoundQuality.SelectedIndex, CB_Captioning.SelectedIndex, NUD_Sensitivity.Value, NUD_FPSMax.Value, NUD_JpegQuality.Value, TB_CustomConfig.Text, CHECKB_Console.Checked, CB_ConsoleKey.Text, CHECKB_ShowFPS.Checked, CHECKB_MouseFilter.Checked, CHECKB_WeaponSwitch.Checked, CHECKB_QuickInfo.Checked, CHECKB_Cheats.Checked, CB_Difficulty.SelectedIndex, TB_Nickname.Text, TB_Password.Text, CHECKB_VoiceEnable.Checked, CHECKB_BoostMicrophone.Checked, NUD_TransmitVolume.Value, NUD_RecieveVolume.Value, CB_DownloadFilter.SelectedIndex, TB_Spray.Text, NUD_UpdateRate.Value, NUD_CMDRate.Value, NUD_Rate.Value, NUD_NetGraph.Value, NUD_NetGraphPosition.Value, CHECKB_EnableResolution.Checked, CHECKB_EnableWindowed.Checked, CHECKB_EnableFieldOfView.Checked, CHECKB_EnableModelDetail.Checked, CHECKB_EnableTextureDetail.Checked, CHECKB_EnableShaderDetail.Checked, CHECKB_EnableWaterDetail.Checked, CHECKB_EnableShadowDetail.Checked, CHECKB_EnableAntialiasing.Checked, CHECKB_EnableFiltering.Checked, CHECKB_EnableHDR.Checked, CHECKB_EnableMotionBlur.Checked, CHECKB_EnableBackground.Checked, CHECKB_EnableColor.Checked, CHECKB_EnableVsync.Checked, CHECKB_EnableBrightness.Checked, CHECKB_EnableDirectX.Checked, CHECKB_EnableNoVid.Checked, CHECKB_EnableGameVolume.Checked, CHECKB_EnableMusicVolume.Checked, CHECKB_EnableSpeakers.Checked, CHECKB_EnableSoundQuality.Checked, CHECKB_EnableCaptioning.Checked, CHECKB_EnableSensitivity.Checked, CHECKB_EnableFPSMax.Checked, CHECKB_EnableJpegQuality.Checked, CHECKB_EnableCustomConfig.Checked, CHECKB_EnableConsole.Checked, CHECKB_EnableConsoleKey.Checked, CHECKB_EnableShowFPS.Checked, CHECKB_EnableMouseFilter.Checked, CHECKB_EnableFastGunSwitch.Checked, CHECKB_EnableQuickInfo.Checked, CHECKB_EnableCheats.Checked, CHECKB_EnableDifficulty.Checked, CHECKB_EnableNickname.Checked, CHECKB_EnablePassword.Checked, CHECKB_EnableVoice.Checked, CHECKB_EnableBoostMicrophone.Checked, CHECKB_EnableTransmitVolume.Checked, CHECKB_EnableRecieveVolume.Checked, CHECKB_EnableDownloadFilter.Checked, CHECKB_EnableSpray.Checked, CHECKB_EnableUpdateRate.Checked, CHECKB_EnableCMDRate.Checked, CHECKB_EnableRate.Checked, CHECKB_EnableNetGraph.Checked, CHECKB_EnableNetGraphPosition.Checked)

        Dim check As Boolean = Preset.WritePresetToFile()

        ' When the write reports failure, the list is left as it was.
        If check = True Then CB_SavePreset_Initialize()


    End Sub

    ''' <summary>
    ''' Deletes the selected preset from file and from the list. SelectedIndex -1 means the name was
    ''' typed but never saved, so there is no stored preset to remove. When the deleted preset was
    ''' the remembered last one, the stored index is reset to -1 and the fields go back to defaults.
    ''' </summary>
    Private Sub BTN_DeletePreset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_DeletePreset.Click

        If Not CB_SavePreset.SelectedIndex = -1 Then

            Dim Preset As Preset
            Preset = CB_SavePreset.SelectedItem
            Preset.DeletePresetFromFile()

            ' This comparison must come before the Remove below, because removing the item changes
            ' the selected index.
            If CB_SavePreset.SelectedIndex = config.ChangeLastPreset Then
                config.ChangeLastPreset = -1
                config.WriteValueToFile("LastPreset", "-1")
                CB_SavePreset_Empty()
            End If

            ' Removal comes last, after the stored index and the fields have already been handled.
            CB_SavePreset.Items.Remove(Preset)

        Else
            MessageBox.Show("Can't delete unsaved preset.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, 0, False)
        End If

    End Sub

    ''' <summary>
    ''' Copies every stored value of the chosen preset into its control, then copies the Enable
    ''' flags. The index is then recorded as the last preset, both in memory and in the settings
    ''' file, so the next startup reselects it.
    ''' </summary>
    Private Sub CB_SavePreset_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CB_SavePreset.SelectedIndexChanged

        ' Numeric boxes throw when a value lies outside their Minimum and Maximum, and combo boxes
        ' throw when an index lies past their items. Stored presets must stay inside those ranges.
        ' Removing the selected preset or clearing the list raises this event with nothing selected.
        If CB_SavePreset.SelectedIndex = -1 Then Exit Sub
        Dim Preset As Preset = CB_SavePreset.SelectedItem

        CB_Resolution.Text = ""
        ' Resolution is restored as text rather than as an index, so a value typed by hand and
        ' absent from the drop-down still loads.
        CB_Resolution.Text = Preset.ChangeResolution
        CHECKB_Window.Checked = Preset.ChangeWindowed
        NUD_FieldOfView.Value = Preset.ChangeFieldOfView
        CB_Model.SelectedIndex = Preset.ChangeModelDetail
        CB_Texture.SelectedIndex = Preset.ChangeTextureDetail
        CB_Shader.SelectedIndex = Preset.ChangeShaderDetail
        CB_Water.SelectedIndex = Preset.ChangeWaterDetail
        CB_Shadow.SelectedIndex = Preset.ChangeShadowDetail
        CB_AntiAlias.SelectedIndex = Preset.ChangeAntiAliasing
        CB_Filtering.SelectedIndex = Preset.ChangeFilteringMode
        CB_HDR.SelectedIndex = Preset.ChangeHDR
        CHECKB_MotionBlur.Checked = Preset.ChangeMotionBlur
        CHECKB_Background.Checked = Preset.ChangeBackground
        CHECKB_Color.Checked = Preset.ChangeColorCorrection
        CHECKB_Vsync.Checked = Preset.ChangeVSync
        NUD_Brightness.Value = Preset.ChangeBrightness
        CB_DirectX.SelectedIndex = Preset.ChangeDirectXLevel
        CHECKB_NoVid.Checked = Preset.ChangeNoVid
        NUD_Gamevolume.Value = Preset.ChangeGameVolume
        NUD_MusicVolume.Value = Preset.ChangeMusicVolume
        CB_Speakers.SelectedIndex = Preset.ChangeSpeakers
        CB_SoundQuality.SelectedIndex = Preset.ChangeSoundQuality
        CB_Captioning.SelectedIndex = Preset.ChangeCaptioning
        NUD_Sensitivity.Value = Preset.ChangeSensitivity
        NUD_FPSMax.Value = Preset.ChangeFPSMax
        NUD_JpegQuality.Value = Preset.ChangeJpegQuality
        TB_CustomConfig.Text = Preset.ChangeCustomConfig
        CHECKB_Console.Checked = Preset.ChangeConsole
        CB_ConsoleKey.Text = ""
        ' Console key is restored as text for the same reason as resolution.
        CB_ConsoleKey.Text = Preset.ChangeConsoleKey
        CHECKB_ShowFPS.Checked = Preset.ChangeShowFPS
        CHECKB_MouseFilter.Checked = Preset.ChangeMouseFilter
        CHECKB_WeaponSwitch.Checked = Preset.ChangeWeaponSwitch
        CHECKB_QuickInfo.Checked = Preset.ChangeQuickInfo
        CHECKB_Cheats.Checked = Preset.ChangeCheats
        CB_Difficulty.SelectedIndex = Preset.ChangeDifficulty
        TB_Nickname.Text = Preset.ChangeNickname
        TB_Password.Text = Preset.ChangePassword
        CHECKB_VoiceEnable.Checked = Preset.ChangeVoiceEnable
        CHECKB_BoostMicrophone.Checked = Preset.ChangeBoostMic
        NUD_TransmitVolume.Value = Preset.ChangeTransmitVolume
        NUD_RecieveVolume.Value = Preset.ChangeRecieveVolume
        CB_DownloadFilter.SelectedIndex = Preset.ChangeDownloadFilter
        TB_Spray.Text = Preset.ChangeSpray
        NUD_UpdateRate.Value = Preset.ChangeUpdateRate
        NUD_CMDRate.Value = Preset.ChangeCmdRate
        NUD_Rate.Value = Preset.ChangeRate
        NUD_NetGraph.Value = Preset.ChangeNetGraph
        NUD_NetGraphPosition.Value = Preset.ChangeNetGraphPosition

        ' Each Enable checkbox is matched to its preset property by name, so the order of these
        ' lines differs from the constructor order without effect.
        CHECKB_EnableResolution.Checked = Preset.ChangeEnableResolution
        CHECKB_EnableBrightness.Checked = Preset.ChangeEnableBrightness
        CHECKB_EnableFieldOfView.Checked = Preset.ChangeEnableFieldOfView
        CHECKB_EnableMotionBlur.Checked = Preset.ChangeEnableMotionBlur
        CHECKB_EnableColor.Checked = Preset.ChangeEnableColorCorrection
        CHECKB_EnableBackground.Checked = Preset.ChangeEnableBackground
        CHECKB_EnableVsync.Checked = Preset.ChangeEnableVSync
        CHECKB_EnableWindowed.Checked = Preset.ChangeEnableWindowed
        CHECKB_EnableModelDetail.Checked = Preset.ChangeEnableModelDetail
        CHECKB_EnableTextureDetail.Checked = Preset.ChangeEnableTextureDetail
        CHECKB_EnableShaderDetail.Checked = Preset.ChangeEnableShaderDetail
        CHECKB_EnableWaterDetail.Checked = Preset.ChangeEnableWaterDetail
        CHECKB_EnableShadowDetail.Checked = Preset.ChangeEnableShadowDetail
        CHECKB_EnableAntialiasing.Checked = Preset.ChangeEnableAntiAliasing
        CHECKB_EnableFiltering.Checked = Preset.ChangeEnableFilteringMode
        CHECKB_EnableHDR.Checked = Preset.ChangeEnableHDR
        CHECKB_EnableDirectX.Checked = Preset.ChangeEnableDirectXLevel
        CHECKB_EnableNoVid.Checked = Preset.ChangeEnableNoVid
        CHECKB_EnableGameVolume.Checked = Preset.ChangeEnableGameVolume
        CHECKB_EnableMusicVolume.Checked = Preset.ChangeEnableMusicVolume
        CHECKB_EnableSpeakers.Checked = Preset.ChangeEnableSpeakers
        CHECKB_EnableSoundQuality.Checked = Preset.ChangeEnableSoundQuality
        CHECKB_EnableCaptioning.Checked = Preset.ChangeEnableCaptioning
        CHECKB_EnableVoice.Checked = Preset.ChangeEnableVoiceEnable
        CHECKB_EnableBoostMicrophone.Checked = Preset.ChangeEnableBoostMic
        CHECKB_EnableTransmitVolume.Checked = Preset.ChangeEnableTransmitVolume
        CHECKB_EnableRecieveVolume.Checked = Preset.ChangeEnableRecieveVolume
        CHECKB_EnableNickname.Checked = Preset.ChangeEnableNickname
        CHECKB_EnablePassword.Checked = Preset.ChangeEnablePassword
        CHECKB_EnableDownloadFilter.Checked = Preset.ChangeEnableDownloadFilter
        CHECKB_EnableUpdateRate.Checked = Preset.ChangeEnableUpdateRate
        CHECKB_EnableCMDRate.Checked = Preset.ChangeEnableCmdRate
        CHECKB_EnableRate.Checked = Preset.ChangeEnableRate
        CHECKB_EnableNetGraph.Checked = Preset.ChangeEnableNetGraph
        CHECKB_EnableNetGraphPosition.Checked = Preset.ChangeEnableNetGraphPosition
        CHECKB_EnableSpray.Checked = Preset.ChangeEnableSpray

        CHECKB_EnableSensitivity.Checked = Preset.ChangeEnableSensitivity
        CHECKB_EnableFPSMax.Checked = Preset.ChangeEnableFPSMax
        CHECKB_EnableJpegQuality.Checked = Preset.ChangeEnableJpegQuality
        CHECKB_EnableCustomConfig.Checked = Preset.ChangeEnableCustomConfig
        CHECKB_EnableShowFPS.Checked = Preset.ChangeEnableShowFPS
        CHECKB_EnableMouseFilter.Checked = Preset.ChangeEnableMouseFilter
        CHECKB_EnableFastGunSwitch.Checked = Preset.ChangeEnableWeaponSwitch
        CHECKB_EnableQuickInfo.Checked = Preset.ChangeEnableQuickInfo
        CHECKB_EnableCheats.Checked = Preset.ChangeEnableCheats
        CHECKB_EnableConsole.Checked = Preset.ChangeEnableConsole
        CHECKB_EnableConsoleKey.Checked = Preset.ChangeEnableConsoleKey
        CHECKB_EnableDifficulty.Checked = Preset.ChangeEnableDifficulty

        ' The preset is remembered by its position in the list as loaded from file, not by its
        ' name.
        config.ChangeLastPreset = CB_SavePreset.SelectedIndex
        config.WriteValueToFile("LastPreset", CB_SavePreset.SelectedIndex)

    End Sub

    ''' <summary>
    ''' Reloads all presets into the preset box and chooses which one to show. With 3 presets, a
    ''' stored index of 1 selects the second one. A stored index of -1 or 5 falls back to index 0.
    ''' With no presets, the fields are reset to defaults instead. Because the list was just
    ''' cleared, each of these SelectedIndex assignments changes the selection and raises
    ''' SelectedIndexChanged, which loads the fields and writes LastPreset again.
    ''' </summary>
    Private Sub CB_SavePreset_Initialize()

        Dim Presets As New Presets
        Dim Preset As Preset

        CB_SavePreset.Items.Clear()

        If Presets.AmountOfPresets > 0 Then
            For Each Preset In Presets.ChangePresets
                CB_SavePreset.Items.Add(Preset)
            Next
        End If


        ' VB's Or evaluates both tests; the second one catches a stored index left beyond the end
        ' after presets were removed from file.
        If config.ChangeLastPreset = -1 Or config.ChangeLastPreset > Presets.AmountOfPresets - 1 Then
            If Presets.AmountOfPresets > 0 Then
                CB_SavePreset.SelectedIndex = 0
            Else
                CB_SavePreset_Empty()
            End If
        Else
            CB_SavePreset.SelectedIndex = config.ChangeLastPreset
        End If



    End Sub

    ''' <summary>
    ''' Resets the preset name and every setting to fixed defaults, then checks every Enable box.
    ''' The index assignments assume each combo box has enough items; CB_DirectX needs at least 7
    ''' and CB_Resolution at least 5, or setting SelectedIndex throws.
    ''' </summary>
    Private Sub CB_SavePreset_Empty()

        CB_SavePreset.Text = ""
        CB_SavePreset.SelectedText = ""

        CB_Resolution.SelectedIndex = 4
        NUD_FieldOfView.Value = 75
        CHECKB_Window.Checked = False
        CB_Model.SelectedIndex = 1
        CB_Texture.SelectedIndex = 1
        CB_Shader.SelectedIndex = 0
        CB_Water.SelectedIndex = 1
        CB_Shadow.SelectedIndex = 1
        CB_AntiAlias.SelectedIndex = 0
        CB_Filtering.SelectedIndex = 0
        CB_HDR.SelectedIndex = 0
        CHECKB_MotionBlur.Checked = False
        CHECKB_Background.Checked = False
        CHECKB_Color.Checked = False
        CHECKB_Vsync.Checked = False
        NUD_Brightness.Value = 5
        CB_DirectX.SelectedIndex = 6
        CHECKB_NoVid.Checked = False
        NUD_Gamevolume.Value = 10
        NUD_MusicVolume.Value = 10
        CB_Speakers.SelectedIndex = 1
        CB_SoundQuality.SelectedIndex = 1
        CB_Captioning.SelectedIndex = 0
        ' The D suffix makes 3.1 a Decimal literal, which is the type NumericUpDown.Value holds.
        NUD_Sensitivity.Value = 3.1D
        NUD_FPSMax.Value = 70
        NUD_JpegQuality.Value = 100
        TB_CustomConfig.Text = ""
        CHECKB_Console.Checked = True
        CB_ConsoleKey.Text = ""
        CHECKB_ShowFPS.Checked = False
        CHECKB_MouseFilter.Checked = False
        CHECKB_WeaponSwitch.Checked = False
        CHECKB_QuickInfo.Checked = False
        CHECKB_Cheats.Checked = False
        CB_Difficulty.SelectedIndex = 1
        TB_Nickname.Text = ""
        TB_Password.Text = ""
        CHECKB_VoiceEnable.Checked = True
        CHECKB_BoostMicrophone.Checked = False
        NUD_TransmitVolume.Value = 10
        NUD_RecieveVolume.Value = 10
        CB_DownloadFilter.SelectedIndex = 0
        TB_Spray.Text = ""
        NUD_UpdateRate.Value = 101
        NUD_CMDRate.Value = 101
        NUD_Rate.Value = 25000
        NUD_NetGraph.Value = 0
        NUD_NetGraphPosition.Value = 0
        ' A fresh preset starts with every setting enabled.
        AllEnableButtonsTrue()

    End Sub

    ''' <summary>
    ''' Lets the user pick a .cfg file; only OK stores its path, and Cancel leaves the text box
    ''' unchanged.
    ''' </summary>
    Private Sub BTN_OpenConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_OpenConfig.Click
        Dim CC_OFD As New OpenFileDialog, OpDia As Integer

        CC_OFD.Title = "Select a configuration file"
        ' RestoreDirectory puts the process's current directory back after the dialog closes.
        ' Relative paths such as the games.xml and builds.xml saved by the update check depend on
        ' that directory.
        CC_OFD.RestoreDirectory = True
        CC_OFD.Filter = "*.cfg|*.cfg"
        OpDia = CC_OFD.ShowDialog()

        If OpDia = DialogResult.OK Then   'Ok was clicked
            TB_CustomConfig.Text = CC_OFD.FileName
        End If
    End Sub

    ''' <summary>
    ''' Flips the update-check option. Turning it on also runs a check at once, while turning it off
    ''' only stores the setting.
    ''' </summary>
    Private Sub TSMI_CheckForUpdates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_CheckForUpdates.Click

        If TSMI_CheckForUpdates.Checked = True Then
            TSMI_CheckForUpdates.Checked = False
            config.WriteValueToFile("CheckForUpdates", "False")
            config.ChangeGrabUpdates = False
        Else
            TSMI_CheckForUpdates.Checked = True
            config.WriteValueToFile("CheckForUpdates", "True")
            config.ChangeGrabUpdates = True
            ' config is updated first because TSMI_CheckForUpdates_Initialize reads
            ' config.ChangeGrabUpdates to decide whether to check.
            TSMI_CheckForUpdates_Initialize()
        End If

    End Sub

    ''' <summary>
    ''' Syncs the menu check, and when checking is on, downloads update.xml from the update site.
    ''' For each child element of its root, AppVersion and GameDBVersion are read as integers. A
    ''' newer application version offers the website. Otherwise a newer game database offers to
    ''' download games.xml and builds.xml, store the new version, reload builds and rebuild the game
    ''' list. Any failure, whether network, a missing node or a value that does not parse, goes to
    ''' the single Catch.
    ''' </summary>
    Private Sub TSMI_CheckForUpdates_Initialize()

        TSMI_CheckForUpdates.Checked = config.ChangeGrabUpdates

        If config.ChangeGrabUpdates = True Then

            Try
                Dim UpdateFile As New XmlDocument
                Dim AppVersion As Integer
                Dim GameDBVersion As Integer
                UpdateFile.XmlResolver = Nothing
                UpdateFile.Load(config.GetUpdateSite & "/update/update.xml")
                ' Every child element of the root is processed, so an update file with several
                ' entries can raise several prompts.
                For Each Node As XmlNode In UpdateFile.DocumentElement.SelectNodes("*")
                    ' SelectSingleNode returns Nothing when the element is missing, and reading
                    ' InnerText then throws into the Catch below.
                    AppVersion = Integer.Parse(Node.SelectSingleNode("AppVersion").InnerText)
                    GameDBVersion = Integer.Parse(Node.SelectSingleNode("GameDBVersion").InnerText)  'GameDBVersion

                    ' The application check takes priority: with AppVersion 12 against 11, only
                    ' the website prompt appears, even if the database is also newer.
                    If AppVersion > config.GetVersion Then
                        Dim check As Integer
                        check = MessageBox.Show("New application version found. Go to website?", "New update available", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, 0, False)
                        If check = DialogResult.Yes Then
                            System.Diagnostics.Process.Start(config.GetWebsite)
                        End If

                    ElseIf GameDBVersion > config.ChangeDBVersion Then
                        ' Reached only when the application itself is current but the game
                        ' database version from the file is higher than the stored one.
                        Dim check As Integer
                        check = MessageBox.Show("New game detection version. Update Now?", "New update available", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1, 0, False)
                        If check = DialogResult.Yes Then
                            Dim GamesXML As XmlDocument = New XmlDocument()
                            GamesXML.XmlResolver = Nothing
                            GamesXML.Load(config.GetUpdateSite & "/update/games.xml")
                            ' Saving with a bare file name writes into the process's current
                            ' directory, replacing any existing games.xml there.
                            GamesXML.Save("games.xml")

                            ' A fresh document is used so nothing from games.xml carries into
                            ' builds.xml.
                            GamesXML = New XmlDocument()
                            GamesXML.XmlResolver = Nothing
                            GamesXML.Load(config.GetUpdateSite & "/update/builds.xml")
                            GamesXML.Save("builds.xml")

                            ' The new version is stored only after both files are saved; if either
                            ' download throws, the old version stays and the next check offers the
                            ' update again.
                            config.WriteValueToFile("GameDBVersion", GameDBVersion)
                            config.ChangeDBVersion = GameDBVersion

                            ' Builds are reloaded before the game list because
                            ' CLB_Games_Initialize passes builds.ChangeBuilds into detection.
                            builds.RefreshBuilds()
                            CLB_Games_Initialize()
                        End If
                    End If
                Next

            Catch ex As Exception
                Dim check As Integer
                ' The exception message is shown so the user can see which step of the update
                ' failed.
                check = MessageBox.Show("Updating Failed. Go to website?." & vbCrLf & "VB Returns: " & ex.Message, "Error", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, 0, False)
                If check = DialogResult.Yes Then
                    System.Diagnostics.Process.Start(config.GetWebsite)
                End If
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Lets the user pick a .vtf spray file, starting in the steamapps folder under the install
    ''' path; only OK stores the chosen path.
    ''' </summary>
    Private Sub BTN_Spray_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Spray.Click
        Dim SP_OFD As New OpenFileDialog, OpDia As Integer

        SP_OFD.Title = "Select a Source Spray file"
        SP_OFD.InitialDirectory = config.ChangeInstallPath & "\steamapps"
        SP_OFD.RestoreDirectory = True
        SP_OFD.Filter = "*.vtf|*.vtf"
        OpDia = SP_OFD.ShowDialog()

        If OpDia = DialogResult.OK Then   'Ok was clicked
            TB_Spray.Text = SP_OFD.FileName                                                                'Set TextBoxes path to filepath
        End If
    End Sub

    ''' <summary>
    ''' Checks each Enable checkbox by name across all settings pages; it is used both for new
    ''' presets and for the Enable All menu item.
    ''' </summary>
    Private Sub AllEnableButtonsTrue()
        CHECKB_EnableResolution.Checked = True
        CHECKB_EnableBrightness.Checked = True
        CHECKB_EnableFieldOfView.Checked = True
        CHECKB_EnableMotionBlur.Checked = True
        CHECKB_EnableColor.Checked = True
        CHECKB_EnableBackground.Checked = True
        CHECKB_EnableVsync.Checked = True
        CHECKB_EnableWindowed.Checked = True
        CHECKB_EnableModelDetail.Checked = True
        CHECKB_EnableTextureDetail.Checked = True
        CHECKB_EnableShaderDetail.Checked = True
        CHECKB_EnableWaterDetail.Checked = True
        CHECKB_EnableShadowDetail.Checked = True
        CHECKB_EnableAntialiasing.Checked = True
        CHECKB_EnableFiltering.Checked = True
        CHECKB_EnableHDR.Checked = True
        CHECKB_EnableDirectX.Checked = True
        CHECKB_EnableNoVid.Checked = True
        CHECKB_EnableGameVolume.Checked = True
        CHECKB_EnableMusicVolume.Checked = True
        CHECKB_EnableSpeakers.Checked = True
        CHECKB_EnableSoundQuality.Checked = True
        CHECKB_EnableCaptioning.Checked = True
        CHECKB_EnableVoice.Checked = True
        CHECKB_EnableBoostMicrophone.Checked = True
        CHECKB_EnableTransmitVolume.Checked = True
        CHECKB_EnableRecieveVolume.Checked = True
        CHECKB_EnableNickname.Checked = True
        CHECKB_EnablePassword.Checked = True
        CHECKB_EnableDownloadFilter.Checked = True
        CHECKB_EnableUpdateRate.Checked = True
        CHECKB_EnableCMDRate.Checked = True
        CHECKB_EnableRate.Checked = True
        CHECKB_EnableNetGraph.Checked = True
        CHECKB_EnableNetGraphPosition.Checked = True
        CHECKB_EnableSpray.Checked = True
        CHECKB_EnableSensitivity.Checked = True
        CHECKB_EnableFPSMax.Checked = True
        CHECKB_EnableJpegQuality.Checked = True
        CHECKB_EnableCustomConfig.Checked = True
        CHECKB_EnableShowFPS.Checked = True
        CHECKB_EnableMouseFilter.Checked = True
        CHECKB_EnableFastGunSwitch.Checked = True
        CHECKB_EnableQuickInfo.Checked = True
        CHECKB_EnableCheats.Checked = True
        CHECKB_EnableConsole.Checked = True
        CHECKB_EnableConsoleKey.Checked = True
        CHECKB_EnableDifficulty.Checked = True
    End Sub

    Private Sub TSMI_EnableAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_EnableAll.Click
        AllEnableButtonsTrue()
    End Sub

    ''' <summary>
    ''' Clears every CheckBox placed directly in the six Enable group boxes, covering every settings
    ''' page at once.
    ''' </summary>
    Private Sub TSMI_DisableAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_DisableAll.Click
        For Each SettingsPage As GroupBox In New GroupBox() {GBOX_VideoSettingsEnable, GBOX_VideoAdvSettingsEnable, GBOX_AudioSettingsEnable, GBOX_MultiplayerSettingsEnable, GBOX_VoiceSettingsEnable, GBOX_MiscSettingsEnable}
            SettingsPageEnableButtons(SettingsPage, False)
        Next
    End Sub

    Private Sub TSMI_SettingsCheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_SettingsCheckAll.Click
        ' SourceControl is the group box that was right-clicked to open the menu.
        SettingsPageEnableButtons(CMS_RightClickMenuButtons.SourceControl, True)
    End Sub

    Private Sub TSMI_SettingsUnCheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_SettingsUnCheckAll.Click
        ' Unchecks the Enable boxes of the group box that opened the menu.
        SettingsPageEnableButtons(CMS_RightClickMenuButtons.SourceControl, False)
    End Sub

    ''' <summary>
    ''' Sets every CheckBox that is a direct child of the given control and skips all other control
    ''' types. Checkboxes nested inside another container within the page are not reached.
    ''' </summary>
    Private Sub SettingsPageEnableButtons(ByVal SettingsPage As Control, ByVal Checked As Boolean)
        For Each EnableButton As Control In SettingsPage.Controls
            If TypeOf EnableButton Is CheckBox Then CType(EnableButton, CheckBox).Checked = Checked
        Next
    End Sub

    ''' <summary>
    ''' Passes the install path to GameConfigFile.RemoveSauceFiles, which does the deleting; this
    ''' handler asks for no confirmation first.
    ''' </summary>
    Private Sub TSMI_DeleteSauceConfigFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_DeleteSauceConfigFiles.Click
        Dim ConfigFiles As New GameConfigFile
        ConfigFiles.RemoveSauceFiles(config.ChangeInstallPath)
    End Sub
End Class
