Imports System.IO
Imports System.Text.RegularExpressions
Imports Microsoft.Win32
Imports Xunit

Public Class ApplyTests
    <Fact>
    Public Sub ApplyIsRefusedWithNoGameCheckedOrAResolutionWithoutHeight()
        Using steam As New Steam()
            Dim form = steam.Main()
            form.BTN_UncheckAll.PerformClick()
            ' Steam.Modal runs the click and records every modal form it opens as "caption:
            ' message", closing each with OK. A single entry therefore means the refusal box was
            ' the only form and no update dialog followed.
            Assert.Equal({"Error: Check atleast one game in the games checkbox."}, Steam.Modal(AddressOf form.BTN_ApplySettingsForAll.PerformClick))
            form.BTN_CheckAll.PerformClick()
            ' "1920x" has a width but no height, and every game is checked again, so the
            ' resolution check is the only one left that can refuse.
            form.CB_Resolution.Text = "1920x"
            Assert.Equal({"Error: The current resolution is not a valid resolution."}, Steam.Modal(AddressOf form.BTN_ApplySettingsForAll.PerformClick))
        End Using
    End Sub

    <Fact>
    Public Sub ApplyWritesTheRegistryTheLaunchOptionsAndTheCfgFilesOfTheCheckedGames()
        Using steam As New Steam()
            Dim form = steam.Main()
            form.BTN_UncheckAll.PerformClick()
            For Each name As String In {"Counter-Strike: Source", "Half-Life 2", "Team Fortress 2", "My Mod"}
                ' Items are matched on the text after the "] " that closes the build tag, so the
                ' lookup works whichever build a game carries.
                form.CLB_Games.SetItemChecked(form.CLB_Games.Items.Cast(Of Object).ToList().FindIndex(Function(g) g.ToString().EndsWith("] " & name)), True)
            Next
            form.CB_Resolution.Text = "1920x1080"
            form.CB_DirectX.SelectedIndex = 5
            form.CB_Texture.SelectedIndex = 3
            form.NUD_Brightness.Value = 5
            form.CHECKB_MotionBlur.Checked = True
            form.CHECKB_NoVid.Checked = True
            form.CHECKB_Window.Checked = True
            form.TB_Nickname.Text = "gordon"
            form.CHECKB_EnableFPSMax.Checked = False
            ' The custom file sits outside the install; its text is expected back unchanged as
            ' sauce_custom.cfg in the game's cfg folder.
            form.TB_CustomConfig.Text = Path.Combine(steam.Root, "mine.cfg")
            File.WriteAllText(form.TB_CustomConfig.Text, "bind x y")
            Dim launch = Function(id As Integer) Registry.CurrentUser.OpenSubKey("Software\Valve\Steam\Apps\" & id, True)
            ' App 220's "-console" is not kept: the assertion below expects only the switches the
            ' form sets.
            launch(220).SetValue("LaunchOptions", "-console")
            Steam.Apply(form.BTN_ApplySettingsForAll)

            Dim cstrike As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Valve\Source\cstrike\Settings")
            ' Values come back in the order of the name array. MotionBlur is expected absent here
            ' though the box is ticked, while Team Fortress 2 below gets 1. Brightness 5 is
            ' expected to be stored as the string "2.100000".
            Assert.Equal(New Object() {90, 0, 1920, 1080, "2.100000", Nothing}, {"DXLevel_V1", "mat_picmip", "ScreenWidth", "ScreenHeight", "ScreenMonitorGamma", "MotionBlur"}.Select(Function(v) cstrike.GetValue(v)))
            Dim tf As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Valve\Source\tf\Settings")
            ' The same texture index 3 is expected to give mat_picmip -1 here but 0 for
            ' Counter-Strike: Source.
            Assert.Equal(New Object() {-1, 1}, {tf.GetValue("mat_picmip"), tf.GetValue("MotionBlur")})
            ' Both launch-option strings start with a space.
            Assert.Equal({" -novid -windowed", " -novid -windowed"}, {launch(240).GetValue("LaunchOptions"), launch(220).GetValue("LaunchOptions")})

            ' Builds the path steamapps/Player/<game folder>/<code>/cfg below the install, as
            ' Below joins its parts.
            Dim cfg = Function(game As String, code As String) steam.Below("steamapps", "Player", game, code, "cfg")
            Dim sauce As String = File.ReadAllText(Path.Combine(cfg("counter-strike source", "cstrike"), "sauce.cfg"))
            Assert.Contains("name" & vbTab & vbTab & vbTab & """gordon""", sauce)
            Assert.Contains("exec sauce_custom.cfg", sauce)
            ' With EnableFPSMax cleared, no fps_max line is written at all.
            Assert.DoesNotContain("fps_max", sauce)
            Assert.Equal("bind x y", File.ReadAllText(Path.Combine(cfg("counter-strike source", "cstrike"), "sauce_custom.cfg")))
            ' Half-Life 2 gets a sauce.cfg, but without the name line that Counter-Strike: Source
            ' gets.
            Assert.DoesNotContain("name" & vbTab, File.ReadAllText(Path.Combine(cfg("half-life 2", "hl2"), "sauce.cfg")))
            ' The mod's cfg is written in its SourceMods folder, not under a profile.
            Assert.True(File.Exists(steam.Below("steamapps", "SourceMods", "mymod", "cfg", "sauce.cfg")))

            form.CLB_Games.SelectedIndex = 0
            ' The value is reset without its leading space before the second apply. Clearing NoVid
            ' and applying to the selected game for profile Player must leave only " -windowed".
            launch(240).SetValue("LaunchOptions", "-novid -windowed")
            form.CHECKB_NoVid.Checked = False
            Steam.Apply(form.BTN_ApplySettingsForSelected, "Player")
            Assert.Equal(" -windowed", launch(240).GetValue("LaunchOptions"))
            Dim autoexec As String = File.ReadAllText(Path.Combine(cfg("counter-strike source", "cstrike"), "autoexec.cfg"))
            ' After both applies the exec line appears exactly once, and lines already in
            ' autoexec.cfg, such as the F5 bind, are kept.
            Assert.Equal(1, Regex.Matches(autoexec, "exec sauce.cfg").Count)
            Assert.Contains("bind ""F5"" ""jpeg""", autoexec)
        End Using
    End Sub
End Class
