Imports System.IO
Imports System.Windows.Forms
Imports Xunit

Public Class MenuTests
    <Fact>
    Public Sub EnableAndDisableAllAndThePageItemsTickTheirEnableBoxes()
        Using steam As New Steam()
            Dim form = steam.Main()
            ' The six enable group boxes, one per settings page. ticked counts the checked boxes
            ' on each, in this order.
            Dim pages = {form.GBOX_VideoSettingsEnable, form.GBOX_VideoAdvSettingsEnable, form.GBOX_AudioSettingsEnable, form.GBOX_MultiplayerSettingsEnable, form.GBOX_VoiceSettingsEnable, form.GBOX_MiscSettingsEnable}
            Dim ticked = Function() pages.Select(Function(p) p.Controls.OfType(Of CheckBox).Count(Function(c) c.Checked)).ToArray()

            form.TSMI_DisableAll.PerformClick()
            Assert.Equal({0, 0, 0, 0, 0, 0}, ticked())
            form.TSMI_EnableAll.PerformClick()
            ' Enable All is expected to tick 48 boxes across the six pages.
            Assert.Equal(48, ticked().Sum())

            form.TSMI_DisableAll.PerformClick()
            ' Steam.RightClick sends the context-menu message to the group box, so the menu items
            ' that follow act on that page.
            Steam.RightClick(form.GBOX_AudioSettingsEnable)
            form.TSMI_SettingsCheckAll.PerformClick()
            ' Comparing against the Audio box's Controls.Count expects every control in it to be a
            ' ticked checkbox, while the other pages stay at zero.
            Assert.Equal({0, 0, form.GBOX_AudioSettingsEnable.Controls.Count, 0, 0, 0}, ticked())
            Steam.RightClick(form.GBOX_AudioSettingsEnable)
            form.TSMI_SettingsUnCheckAll.PerformClick()
            Assert.Equal({0, 0, 0, 0, 0, 0}, ticked())
        End Using
    End Sub

    <Fact>
    Public Sub RemoveAllSauceConfigFilesLeavesTheRestOfAutoexec()
        Using steam As New Steam()
            Dim cfg As String = steam.Below("steamapps", "Player", "counter-strike source", "cstrike", "cfg")
            ' Both Sauce files and an exec line in autoexec.cfg are seeded before the program
            ' starts.
            File.WriteAllText(Path.Combine(cfg, "sauce.cfg"), "fps_max 70")
            File.WriteAllText(Path.Combine(cfg, "sauce_custom.cfg"), "bind x y")
            File.AppendAllText(Path.Combine(cfg, "autoexec.cfg"), vbCrLf & "exec sauce.cfg" & vbCrLf)
            Dim form = steam.Main()
            Dim seen = Steam.Modal(AddressOf form.TSMI_DeleteSauceConfigFiles.PerformClick)
            Assert.Equal({"Finished deleting: Removed all Sauce.cfg and Sauce_custom.cfg files in game directories."}, seen)
            ' After deletion only autoexec.cfg is left in the folder.
            Assert.Equal({"autoexec.cfg"}, Directory.GetFiles(cfg).Select(AddressOf Path.GetFileName))
            Dim autoexec As String = File.ReadAllText(Path.Combine(cfg, "autoexec.cfg"))
            Assert.DoesNotContain("exec sauce.cfg", autoexec)
            ' Removing the exec line keeps autoexec.cfg's other lines, such as the F5 bind.
            Assert.Contains("bind ""F5"" ""jpeg""", autoexec)
        End Using
    End Sub
End Class
