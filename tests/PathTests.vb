Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports SourceSettings
Imports Xunit

' Paths and registry key names as Mono hands them back ('/' in paths).
Public Class PathTests
    <Fact>
    Public Sub AFolderGameAndAModTakeTheirNamesFromTheirFolders()
        Using New Steam()
            Dim config As New Config()
            ' Passing True searches folders, so the game with app id 0 that is no modification is
            ' found by its folder alone.
            Dim games = New Games(config.ChangeInstallPath, True, New Builds().ChangeBuilds).ChangeGames.Cast(Of Game)
            Dim folderGame As Game = games.Single(Function(g) g.ChangeAppId = 0 And Not g.ChangeModification)
            ' Folder and registry name are both expected to be the lower-case folder name, with a
            ' capitalised display name.
            Assert.Equal({"synergy", "Synergy", "synergy"}, {folderGame.ChangeFolder, folderGame.ChangeName, folderGame.ChangeRegName})
            Dim modGame As Game = games.Single(Function(g) g.ChangeModification)
            Assert.Equal({"mymod", "My Mod", "mymod"}, {modGame.ChangeFolder, modGame.ChangeName, modGame.ChangeRegName})
        End Using
    End Sub

    <Fact>
    Public Sub ASteamExePickedByHandGivesItsFolder()
        Using steam As New Steam()
            ' Without SteamPath, Config has to ask for Steam.exe through a file dialog.
            Registry.CurrentUser.OpenSubKey("Software\Valve\Steam", True).DeleteValue("SteamPath")
            Dim config As Config = Nothing
            Steam.Modal(Sub() config = New Config(),
                        Sub(f)
                            ' The file-name box is the dialog's editable combo, picked by its
                            ' DropDown style; the full path to Steam.exe is typed there before
                            ' Open.
                            Steam.All(f).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Path.Combine(steam.Install, "Steam.exe")
                            Steam.Click(f, "Open")
                        End Sub)
            ' Config keeps the folder of the picked exe, not the exe path, and writes it to
            ' config.xml.
            Assert.Equal(steam.Install, config.ChangeInstallPath)
            Assert.Equal(steam.Install, Steam.Setting("InstallPath"))
        End Using
    End Sub

    <Fact>
    Public Sub TwoCardsGiveTheChooserTheirGamesAndThePickedCardIsStored()
        Using New Steam(secondCard:=True)
            ' CheckGraphicsCard returns three parallel lists: device IDs, vendor IDs and key
            ' paths.
            Dim cards As ArrayList = New GameConfigReg().CheckGraphicsCard()
            Dim rows = Enumerable.Range(0, CType(cards(0), ArrayList).Count).Select(
                Function(i) String.Join(" ", CType(cards(0), ArrayList)(i), CType(cards(1), ArrayList)(i), CStr(CType(cards(2), ArrayList)(i)).Split("\"c).Reverse().ElementAt(1).ToLower()))
            ' Rows are sorted before comparing, so the order in which the registry lists cards
            ' does not matter.
            Assert.Equal({"1554 4318 cstrike", "38008 4098 hl2"}, rows.OrderBy(Function(r) r))

            Dim listed As String() = Nothing, config As Config = Nothing
            Steam.Modal(Sub() config = New Config(),
                        Sub(f)
                            ' With two cards, Config opens the GraphicsCardScreen chooser, whose
                            ' games are capitalised ("Cstrike", "Hl2"). Choosing Hl2 must store
                            ' that card's IDs.
                            Dim chooser = CType(f, GraphicsCardScreen)
                            listed = chooser.CB_Games.Items.Cast(Of String).ToArray()
                            chooser.CB_Games.SelectedItem = "Hl2"
                            Steam.Click(f, "Ok")
                        End Sub)
            Assert.Equal({"Cstrike", "Hl2"}, listed.OrderBy(Function(s) s))
            Assert.Equal({"38008", "4098"}, {Steam.Setting("DeviceID"), Steam.Setting("VendorID")})
            Assert.Equal(38008, config.ChangeDeviceID)
        End Using
    End Sub

    <Fact>
    Public Sub TheUpdateDialogListsProfilesByNameAndCopiesASprayChosenByASlashPath()
        Using steam As New Steam()
            Dim spray As String = Path.Combine(steam.Root, "tag.vtf")
            File.WriteAllText(spray, "vtf")
            Dim form = steam.Main()
            form.CLB_Games.SelectedIndex = 0
            form.TB_Spray.Text = spray
            ' Apply returns the profiles the update dialog listed; "All Profiles on this computer"
            ' comes first.
            Assert.Equal({"All Profiles on this computer", "Player"}, Steam.Apply(form.BTN_ApplySettingsForSelected, "Player"))
            Dim game As String = steam.Below("steamapps", "Player", "counter-strike source", "cstrike")
            ' The spray is copied into materials/VGUI/logos of the profile's game folder.
            Assert.True(File.Exists(Path.Combine(game, "materials", "VGUI", "logos", "tag.vtf")))
            ' cl_logofile gets a lower-case path with '/' separators, whatever case the folders on
            ' disk have.
            Assert.Contains("cl_logofile" & vbTab & vbTab & """materials/vgui/logos/tag.vtf""", File.ReadAllText(Path.Combine(game, "cfg", "sauce.cfg")))
        End Using
    End Sub
End Class
