Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports SourceSettings
Imports Xunit

Public Class GameListTests
    ''' <summary>Selects a game by its name the way a right-click on it does.</summary>
    Private Shared Sub RightClick(ByVal form As MainScreen, ByVal name As String)
        ' Finds the item by ChangeName and aims 5 pixels right and 2 down inside its rectangle, so
        ' the point falls on that item.
        Dim at As Drawing.Rectangle = form.CLB_Games.GetItemRectangle(form.CLB_Games.Items.Cast(Of Game).ToList().FindIndex(Function(g) g.ChangeName = name))
        Dim args() As Object = {New MouseEventArgs(MouseButtons.Right, 1, at.X + 5, at.Y + 2, 0)}
        ' OnMouseDown is protected on Control, so it is called by reflection with a right-button
        ' event.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.CLB_Games, args)
    End Sub

    ''' <summary>
    ''' Polls steam.log up to 100 times at 100 ms, about ten seconds, until it has at least the
    ''' given number of lines. On time-out it still reads the file, so a missing log throws and a
    ''' short log fails the caller's asserts.
    ''' </summary>
    Private Shared Function Launched(ByVal steam As Steam, ByVal lines As Integer) As String()
        Dim log As String = steam.Below("steam.log")
        For i As Integer = 1 To 100
            If File.Exists(log) AndAlso File.ReadAllLines(log).Length >= lines Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return File.ReadAllLines(log)
    End Function

    <Fact>
    Public Sub TheGameListIsCheckedRetaggedRunAndSearchedInFolders()
        Using steam As New Steam()
            Dim form = steam.Main()
            Dim listed = Function() form.CLB_Games.Items.Cast(Of Game).Select(Function(g) g.ToString()).ToArray()
            form.BTN_UncheckAll.PerformClick()
            Assert.Equal(0, form.CLB_Games.CheckedItems.Count)
            form.BTN_CheckAll.PerformClick()
            ' Without folder search five games are listed.
            Assert.Equal(5, form.CLB_Games.CheckedItems.Count)

            RightClick(form, "Half-Life 2")
            ' Picking a build in the right-click menu retags the game, so "[EP1] Half-Life 2"
            ' becomes "[OB] Half-Life 2".
            form.CMS_RightClickMenu.Items.Cast(Of ToolStripItem).Single(Function(i) i.Text = "[OB] Source Engine 2007").PerformClick()
            Assert.Contains("[OB] Half-Life 2", listed())

            RightClick(form, "Half-Life 2")
            form.TSMI_RunGame.PerformClick()
            ' Waiting for the first line before the second run keeps the log order equal to the
            ' click order.
            Launched(steam, 1)
            RightClick(form, "My Mod")
            form.TSMI_RunGame.PerformClick()
            Dim runs As String() = Launched(steam, 2)
            Assert.Equal("-applaunch 220", runs(0))
            ' The mod is started through app 218 with a -game path. The install path has '/'
            ' turned into '\' to match the backslashes the program writes.
            Assert.Equal("-applaunch 218 -game " & steam.Install.Replace("/", "\") & "\SteamApps\SourceMods\mymod", runs(1))

            form.TSMI_SearchInFolders.PerformClick()
            ' Turning on folder search adds the folder-only game Synergy and stores True in
            ' config.xml.
            Assert.Contains("[EP1] Synergy", listed())
            Assert.Equal("True", Steam.Setting("SearchInFolders"))
            RightClick(form, "Synergy")
            ' Run Game is disabled for a game found only in folders.
            Assert.False(form.TSMI_RunGame.Enabled)
            form.TSMI_SearchInFolders.PerformClick()
            Assert.DoesNotContain("[EP1] Synergy", listed())
            Assert.Equal("False", Steam.Setting("SearchInFolders"))
        End Using
    End Sub

    <Fact>
    Public Sub WithNoGameFoundTheProgramEndsWithItsMessage()
        Using steam As New Steam()
            ' Deleting every .gcf file and the SourceMods folder leaves the program no game to
            ' find.
            For Each gcf As String In Directory.GetFiles(steam.Below("steamapps"), "*.gcf")
                File.Delete(gcf)
            Next
            Directory.Delete(steam.Below("steamapps", "SourceMods"), True)
            ' The program then ends (Application.Exit): it runs as the program does, as the main
            ' window of a thread of its own.
            Dim seen As List(Of String) = Nothing
            ' Modal is called inside the new thread, so its Windows Forms timer belongs to the
            ' thread whose message loop Application.Run pumps. That lets the fatal message box be
            ' captured there.
            Dim start As New Threading.Thread(Sub() seen = Steam.Modal(Sub() Application.Run(SourceSettings.My.Forms.MainScreen)))
            start.Start()
            start.Join()
            Assert.Equal({"Fatal Error: No installed or downloaded Source games found. Download atleast one game."}, seen)
        End Using
    End Sub
End Class
