Imports Microsoft.Win32
Imports SourceSettings
Imports Xunit

Public Class StartTests
    <Fact>
    Public Sub ShippedBuildsAndGamesLoadAndEachGameCarriesItsBuild()
        Using New Steam()
            Dim config As New Config()
            Dim builds As New Builds()
            ' Builds are expected in the order EP1, OB, S2013.
            Assert.Equal({"EP1", "OB", "S2013"}, builds.ChangeBuilds.Cast(Of Build).Select(Function(b) b.ChangeCode))
            ' False turns folder search off, so Synergy is not among the games.
            Dim games As New Games(config.ChangeInstallPath, False, builds.ChangeBuilds)
            ' Half-Life 2 names build 215, Episode One names game 220 and the mod build 218.
            Assert.Equal({"[EP1] Half-Life 2", "[EP1] Counter-Strike: Source", "[EP1] Half-Life 2: Episode One", "[OB] Team Fortress 2", "[OB] My Mod"},
                         games.ChangeGames.Cast(Of Game).Select(Function(g) g.ToString))
        End Using
    End Sub

    <Fact>
    Public Sub ConfigIsWrittenOnTheFirstStartAndReadOnTheNext()
        Using steam As New Steam()
            steam.Main()
            ' After the first start, config.xml holds the install path with backslashes, the IDs
            ' that Card seeds for cstrike, and False.
            Assert.Equal({steam.Install.Replace("/", "\"), "1554", "4318", "False"}, {"InstallPath", "DeviceID", "VendorID", "SearchInFolders"}.Select(AddressOf Steam.Setting))
            ' Clearing the default instance makes the next Main create a new MainScreen, whose
            ' Load reads config.xml again.
            SourceSettings.My.Forms.MainScreen = Nothing

            ' The next start finds Steam by the stored path alone, and searches folders as stored.
            Registry.CurrentUser.OpenSubKey("Software\Valve\Steam", True).DeleteValue("SteamPath")
            ' Stores the value while no form is running, so the next start reads it as a saved
            ' setting.
            Steam.Store("SearchInFolders", "True")
            Dim form = steam.Main()
            Assert.True(form.TSMI_SearchInFolders.Checked)
            Assert.Contains("[EP1] Synergy", form.CLB_Games.Items.Cast(Of Game).Select(Function(g) g.ToString()))
        End Using
    End Sub

    <Fact>
    Public Sub CheckForUpdatesIsStoredAndWhenTurnedOnAsksTheUpdateSite()
        Using steam As New Steam()
            Dim form = steam.Main()
            ' The update site can't be reached from a test: the check ends in its error message,
            ' or, where the update-site stand-in is served, in its offer.
            Dim seen = Steam.Modal(AddressOf form.TSMI_CheckForUpdates.PerformClick, Sub(f) Steam.Click(f, "No"))
            ' Exactly one box is expected, and the setting is turned on and stored.
            Assert.Matches("^(Error: Updating Failed\. Go to website\?|New update available: New game detection version)", Assert.Single(seen))
            Assert.Equal("True", Steam.Setting("CheckForUpdates"))
            ' Clicking again turns the check off without opening any box.
            Assert.Empty(Steam.Modal(AddressOf form.TSMI_CheckForUpdates.PerformClick))
            Assert.Equal("False", Steam.Setting("CheckForUpdates"))
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramAndGameDataVersions()
        Using steam As New Steam()
            steam.Main()
            SourceSettings.My.Forms.MainScreen = Nothing
            ' Changes GameDBVersion in the config.xml written by the first start, so the second
            ' start shows 3 in About.
            Steam.Store("GameDBVersion", "3")
            Dim form = steam.Main()
            Dim shown As String() = Nothing
            Steam.Modal(AddressOf form.TSMI_About.PerformClick,
                        Sub(f)
                            shown = {CType(f, AboutScreen).LBL_Version.Text, CType(f, AboutScreen).LBL_GameDBVersion.Text}
                            Steam.Click(f, "Close")
                        End Sub)
            ' The program's version is expected to be "2" and the game data version to be the
            ' stored "3".
            Assert.Equal({"2", "3"}, shown)
        End Using
    End Sub
End Class
