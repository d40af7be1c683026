' Main settings window: on load it builds the config and builds objects that every later handler
' reads, and it fills the game list, presets, update and folder-search menu items and right-click
' menu only when builds exist and config holds nonzero device and vendor IDs and a non-empty
' install path. Menu handlers open web pages or a Steam link, refresh the graphics card ID, or
' show a modal About dialog. Both apply buttons check the resolution, then copy every settings
' control and its matching Enable checkbox into one Preset. That Preset goes, with builds, the
' install path and the device and vendor IDs, to a modal UpdateScreen, which the form disposes
' when it closes.
Partial Public Class MainScreen

    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Declared WithEvents, so handlers for these labels can be attached with a Handles clause like
    ''' the menu and button handlers below.
    ''' </summary>
    Private WithEvents LBL_FieldofView As System.Windows.Forms.Label
    Private WithEvents LBL_FilmGrain As System.Windows.Forms.Label

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Private Sub MainScreen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Handlers further down read these two fields, so they depend on Load having run first.
        config = New Config()
        builds = New Builds()

        ' VB's And does not short-circuit, unlike AndAlso, so all four operands are evaluated even
        ' when AmountOfBuilds returns 0. For example, three builds but a device ID of 0 skips
        ' every initializer, and the game list and menus stay as the designer left them.
        If builds.AmountOfBuilds() > 0 And config.ChangeDeviceID > 0 And config.ChangeVendorID > 0 And config.ChangeInstallPath.Length > 0 Then
            ' Run in this sequence only when every startup condition holds; none of them run on a
            ' partial configuration.
            CLB_Games_Initialize()
            CB_SavePreset_Initialize()
            TSMI_CheckForUpdates_Initialize()
            TSMI_SearchInFolders_Initialize()
            CMS_RightClickMenu_Initialize()
        End If
    End Sub
    Private Sub TSMI_Exit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_Exit.Click
        Close()
    End Sub
    Private Sub TSMI_RefreshGraphicsCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_RefreshGraphicsCard.Click
        ' Any return value is discarded; whatever this call refreshes stays inside config, which
        ' later calls read for the IDs passed to UpdateScreen.
        config.GetGraphicsCardID()
    End Sub
    Private Sub TSMI_Donate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_Donate.Click
        ' Process.Start hands the string to the shell, which opens it in the default browser; the
        ' path is appended as plain text, so a website value ending in a slash yields a double
        ' slash.
        System.Diagnostics.Process.Start(config.GetWebsite & "/donate")
    End Sub
    Private Sub TSMI_Contact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_Contact.Click
        System.Diagnostics.Process.Start(config.GetWebsite & "/contact")
    End Sub
    Private Sub TSMI_Website_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_Website.Click
        System.Diagnostics.Process.Start(config.GetWebsite)
    End Sub
    Private Sub TSMI_SupportROW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_SupportROW.Click
        System.Diagnostics.Process.Start("steam://url/GroupSteamIDPage/103582791400000001")
    End Sub
    Private Sub TSMI_About_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TSMI_About.Click
        ' The dialog receives the program version, the database version and the website as plain
        ' values taken from config at this moment.
        Dim showAboutScreen As AboutScreen = New AboutScreen(config.GetVersion, config.ChangeDBVersion, config.GetWebsite)
        showAboutScreen.ShowDialog()
        ' Forms shown with ShowDialog are hidden, not disposed, when closed, so the explicit
        ' Dispose releases the dialog's resources.
        showAboutScreen.Dispose()
    End Sub
    Private Sub BTN_ApplySettingsForAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_ApplySettingsForAll.Click
        ' The resolution is validated before anything else, so no Preset is built and no update
        ' starts for an invalid resolution.
        If CheckValidResolution() = True Then
            ' Applying to all requires at least one checked game; the apply-for-selected handler
            ' skips this check.
            If CLB_Games.CheckedItems.Count > 0 Then
                Dim preset As Preset
                Dim showUpdateScreen As UpdateScreen
                ' The arguments are positional: first the setting values, then one Enable flag per
                ' setting. Combo boxes pass SelectedIndex, which is -1 when nothing is selected,
                ' and NumericUpDown controls pass Decimal values. The apply-for-selected handler
                ' repeats this call, so a new setting must be added to both calls in the same
                ' position.
                preset = New Preset(CB_SavePreset.Text, CB_Resolution.Text, CHECKB_Window.Checked, NUD_FieldOfView.Value, CB_Model.SelectedIndex, CB_Texture.SelectedIndex, _
                                     CB_Shader.SelectedIndex, CB_Water.SelectedIndex, CB_Shadow.SelectedIndex, CB_AntiAlias.SelectedIndex, _
                                     CB_Filtering.SelectedIndex, CB_HDR.SelectedIndex, CHECKB_MotionBlur.Checked, CHECKB_Background.Checked, CHECKB_Color.Checked, _
                                     CHECKB_Vsync.Checked, NUD_Brightness.Value, CB_DirectX.SelectedIndex, CHECKB_NoVid.Checked, NUD_Gamevolume.Value, NUD_MusicVolume.Value, _
                                     CB_Speakers.SelectedIndex, CB_SoundQuality.SelectedIndex, CB_Captioning.SelectedIndex, _
                                     NUD_Sensitivity.Value, NUD_FPSMax.Value, NUD_JpegQuality.Value, TB_CustomConfig.Text, CHECKB_Console.Checked, CB_ConsoleKey.Text, CHECKB_ShowFPS.Checked, CHECKB_MouseFilter.Checked, _
                                     CHECKB_WeaponSwitch.Checked, CHECKB_QuickInfo.Checked, CHECKB_Cheats.Checked, CB_Difficulty.SelectedIndex, TB_Nickname.Text, TB_Password.Text, _
                                     CHECKB_VoiceEnable.Checked, CHECKB_BoostMicrophone.Checked, _
                                     NUD_TransmitVolume.Value, NUD_RecieveVolume.Value, CB_DownloadFilter.SelectedIndex, TB_Spray.Text, NUD_UpdateRate.Value, _
                                     NUD_CMDRate.Value, NUD_Rate.Value, NUD_NetGraph.Value, NUD_NetGraphPosition.Value, CHECKB_EnableResolution.Checked, CHECKB_EnableWindowed.Checked, CHECKB_EnableFieldOfView.Checked, _
                                     CHECKB_EnableModelDetail.Checked, CHECKB_EnableTextureDetail.Checked, CHECKB_EnableShaderDetail.Checked, CHECKB_EnableWaterDetail.Checked, _
                                     CHECKB_EnableShadowDetail.Checked, CHECKB_EnableAntialiasing.Checked, CHECKB_EnableFiltering.Checked, CHECKB_EnableHDR.Checked, CHECKB_EnableMotionBlur.Checked, _
                                     CHECKB_EnableBackground.Checked, CHECKB_EnableColor.Checked, CHECKB_EnableVsync.Checked, CHECKB_EnableBrightness.Checked, _
                                     CHECKB_EnableDirectX.Checked, CHECKB_EnableNoVid.Checked, CHECKB_EnableGameVolume.Checked, CHECKB_EnableMusicVolume.Checked, CHECKB_EnableSpeakers.Checked, CHECKB_EnableSoundQuality.Checked, _
                                     CHECKB_EnableCaptioning.Checked, CHECKB_EnableSensitivity.Checked, CHECKB_EnableFPSMax.Checked, CHECKB_EnableJpegQuality.Checked, _
                                     CHECKB_EnableCustomConfig.Checked, CHECKB_EnableConsole.Checked, CHECKB_EnableConsoleKey.Checked, CHECKB_EnableShowFPS.Checked, CHECKB_EnableMouseFilter.Checked, CHECKB_EnableFastGunSwitch.Checked, CHECKB_EnableQuickInfo.Checked, CHECKB_EnableCheats.Checked, CHECKB_EnableDifficulty.Checked, CHECKB_EnableNickname.Checked, CHECKB_EnablePassword.Checked, _
                                     CHECKB_EnableVoice.Checked, CHECKB_EnableBoostMicrophone.Checked, CHECKB_EnableTransmitVolume.Checked, _
                                     CHECKB_EnableRecieveVolume.Checked, CHECKB_EnableDownloadFilter.Checked, CHECKB_EnableSpray.Checked, CHECKB_EnableUpdateRate.Checked, CHECKB_EnableCMDRate.Checked, CHECKB_EnableRate.Checked, _
                                     CHECKB_EnableNetGraph.Checked, CHECKB_EnableNetGraphPosition.Checked)

                ' The first argument, False, separates this apply-to-all path from the selected
                ' path, which passes True; the remaining arguments match in both handlers.
                showUpdateScreen = New UpdateScreen(False, builds, preset, config.ChangeInstallPath, config.ChangeDeviceID, config.ChangeVendorID)
                ' ShowDialog blocks until the update screen closes, so the user cannot edit
                ' settings while an update runs.
                showUpdateScreen.ShowDialog()
                showUpdateScreen.Dispose()
            Else
                ' The 0 passes no MessageBoxOptions and the final False hides the Help button; the
                ' same overload is used for every error box in this form.
                MessageBox.Show("Check atleast one game in the games checkbox.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, 0, False)
            End If
        Else
            MessageBox.Show("The current resolution is not a valid resolution.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, 0, False)
        End If
    End Sub
    ''' <summary>
    ''' Unlike the apply-to-all handler, this path does not require any checked games before opening
    ''' the update screen.
    ''' </summary>
    Private Sub BTN_ApplySettingsForSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_ApplySettingsForSelected.Click
        If CheckValidResolution() = True Then
            Dim preset As Preset
            Dim showUpdateScreen As UpdateScreen
            ' Built from the same controls in the same order as in the apply-to-all handler; any
            ' difference between the two calls would make the two buttons apply different
            ' settings.
            preset = New Preset(CB_SavePreset.Text, CB_Resolution.Text, CHECKB_Window.Checked, NUD_FieldOfView.Value, CB_Model.SelectedIndex, CB_Texture.SelectedIndex, _
                                 CB_Shader.SelectedIndex, CB_Water.SelectedIndex, CB_Shadow.SelectedIndex, CB_AntiAlias.SelectedIndex, _
                                 CB_Filtering.SelectedIndex, CB_HDR.SelectedIndex, CHECKB_MotionBlur.Checked, CHECKB_Background.Checked, CHECKB_Color.Checked, _
                                 CHECKB_Vsync.Checked, NUD_Brightness.Value, CB_DirectX.SelectedIndex, CHECKB_NoVid.Checked, NUD_Gamevolume.Value, NUD_MusicVolume.Value, _
                                 CB_Speakers.SelectedIndex, CB_SoundQuality.SelectedIndex, CB_Captioning.SelectedIndex, _
                                 NUD_Sensitivity.Value, NUD_FPSMax.Value, NUD_JpegQuality.Value, TB_CustomConfig.Text, CHECKB_Console.Checked, CB_ConsoleKey.Text, CHECKB_ShowFPS.Checked, CHECKB_MouseFilter.Checked, _
                                 CHECKB_WeaponSwitch.Checked, CHECKB_QuickInfo.Checked, CHECKB_Cheats.Checked, CB_Difficulty.SelectedIndex, TB_Nickname.Text, TB_Password.Text, _
                                 CHECKB_VoiceEnable.Checked, CHECKB_BoostMicrophone.Checked, _
                                 NUD_TransmitVolume.Value, NUD_RecieveVolume.Value, CB_DownloadFilter.SelectedIndex, TB_Spray.Text, NUD_UpdateRate.Value, _
                                 NUD_CMDRate.Value, NUD_Rate.Value, NUD_NetGraph.Value, NUD_NetGraphPosition.Value, CHECKB_EnableResolution.Checked, CHECKB_EnableWindowed.Checked, CHECKB_EnableFieldOfView.Checked, _
                                 CHECKB_EnableModelDetail.Checked, CHECKB_EnableTextureDetail.Checked, CHECKB_EnableShaderDetail.Checked, CHECKB_EnableWaterDetail.Checked, _
                                 CHECKB_EnableShadowDetail.Checked, CHECKB_EnableAntialiasing.Checked, CHECKB_EnableFiltering.Checked, CHECKB_EnableHDR.Checked, CHECKB_EnableMotionBlur.Checked, _
                                 CHECKB_EnableBackground.Checked, CHECKB_EnableColor.Checked, CHECKB_EnableVsync.Checked, CHECKB_EnableBrightness.Checked, _
                                 CHECKB_EnableDirectX.Checked, CHECKB_EnableNoVid.Checked, CHECKB_EnableGameVolume.Checked, CHECKB_EnableMusicVolume.Checked, CHECKB_EnableSpeakers.Checked, CHECKB_EnableSoundQuality.Checked, _
                                 CHECKB_EnableCaptioning.Checked, CHECKB_EnableSensitivity.Checked, CHECKB_EnableFPSMax.Checked, CHECKB_EnableJpegQuality.Checked, _
                                 CHECKB_EnableCustomConfig.Checked, CHECKB_EnableConsole.Checked, CHECKB_EnableConsoleKey.Checked, CHECKB_EnableShowFPS.Checked, CHECKB_EnableMouseFilter.Checked, CHECKB_EnableFastGunSwitch.Checked, CHECKB_EnableQuickInfo.Checked, CHECKB_EnableCheats.Checked, CHECKB_EnableDifficulty.Checked, CHECKB_EnableNickname.Checked, CHECKB_EnablePassword.Checked, _
                                 CHECKB_EnableVoice.Checked, CHECKB_EnableBoostMicrophone.Checked, CHECKB_EnableTransmitVolume.Checked, _
                                 CHECKB_EnableRecieveVolume.Checked, CHECKB_EnableDownloadFilter.Checked, CHECKB_EnableSpray.Checked, CHECKB_EnableUpdateRate.Checked, CHECKB_EnableCMDRate.Checked, CHECKB_EnableRate.Checked, _
                                 CHECKB_EnableNetGraph.Checked, CHECKB_EnableNetGraphPosition.Checked)

            ' True selects the selected-games mode of UpdateScreen; builds, preset, install path
            ' and IDs are passed exactly as in the apply-to-all path.
            showUpdateScreen = New UpdateScreen(True, builds, preset, config.ChangeInstallPath, config.ChangeDeviceID, config.ChangeVendorID)
            showUpdateScreen.ShowDialog()
            ' Disposed for the same reason as the About dialog, since a closed ShowDialog form is
            ' only hidden.
            showUpdateScreen.Dispose()
        Else
            ' The same message as the apply-to-all handler, shown when CheckValidResolution
            ' returns False.
            MessageBox.Show("The current resolution is not a valid resolution.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, 0, False)
        End If
    End Sub
End Class
