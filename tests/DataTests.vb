Imports SourceSettings
Imports Xunit

Public Class DataTests
    <Fact>
    Public Sub ShippedBuildsAndGamesLoadAndEachGameCarriesItsBuild()
        Using New Steam()
            Dim config As New Config()
            Dim builds As New Builds()
            Assert.Equal({"EP1", "OB", "S2013"}, builds.ChangeBuilds.Cast(Of Build).Select(Function(b) b.ChangeCode))
            Dim games As New Games(config.ChangeInstallPath, False, builds.ChangeBuilds)
            ' Half-Life 2 names build 215, Episode One names game 220 and the mod build 218.
            Assert.Equal({"[EP1] Half-Life 2", "[EP1] Counter-Strike: Source", "[EP1] Half-Life 2: Episode One", "[OB] Team Fortress 2", "[OB] My Mod"},
                         games.ChangeGames.Cast(Of Game).Select(Function(g) g.ToString))
        End Using
    End Sub
End Class
