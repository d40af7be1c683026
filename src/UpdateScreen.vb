' Confirms and runs an update that passes a preset, a matching build and the device and vendor IDs
' to registry and config-file writers, for either the game selected in the main screen's list or
' every checked game. The constructor fills a profile picker with the subfolders of the install
' path's steamapps folder, after an all-profiles entry. OK locks the controls, sets busy and calls
' UpdateGame for each game in turn, then unlocks Cancel and the picker. While busy is set, the
' form cannot be closed.
Imports System.IO

Public Class UpdateScreen
    ''' <summary>
    ''' True means only MainScreen's SelectedItem is updated; false means every checked item is.
    ''' </summary>
    Dim OnlySelected As Boolean
    ''' <summary>
    ''' Set only while BTN_Ok_Click runs; FormClosing reads it.
    ''' </summary>
    Dim busy As Boolean
    Dim builds As Builds
    Dim preset As Preset
    Dim installpath As String
    Dim vendorID As Integer
    Dim deviceID As Integer

    Public Sub New(ByVal OnlySelected As Boolean, ByVal builds As Builds, ByVal preset As Preset, ByVal installpath As String, ByVal deviceID As Integer, ByVal vendorID As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.OnlySelected = OnlySelected
        Me.builds = builds
        Me.preset = preset
        Me.installpath = installpath
        Me.vendorID = vendorID
        Me.deviceID = deviceID
        Me.busy = False
        If OnlySelected Then
            LBL_Continue.Text = "Updating " + MainScreen.CLB_Games.SelectedItem.ToString + ". Continue?"
        Else
            LBL_Continue.Text = "Updating " & MainScreen.CLB_Games.CheckedItems.Count & " games. Continue?"
        End If
        ' Items.Add returns the new item's index, so the all-profiles entry lands at index 0 and
        ' becomes the default selection.
        CB_ProfileSelect.SelectedIndex = CB_ProfileSelect.Items.Add("All Profiles on this computer")
        For Each folder As String In System.IO.Directory.GetDirectories(installpath + "\steamapps")
            ' Contains tests the folder's own name, so a folder is skipped if its name holds one of
            ' these words.
            Dim folderName As String = System.IO.Path.GetFileName(folder)
            If folderName.Contains("common") Or folderName.Contains("media") Or folderName.Contains("SourceMods") Or folderName.Contains("sdk") Then

            Else
                ' The last path segment is the profile name, in proper case, so "my profile" is
                ' listed as "My Profile" and later passed to the config writer as the profile.
                Dim folders As String() = folder.Split("\"c, "/"c)
                CB_ProfileSelect.Items.Add(StrConv(folders(folders.Length - 1), VbStrConv.ProperCase))
            End If
        Next
        BTN_Ok.Enabled = True
    End Sub

    Private Sub BTN_Ok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BTN_Ok.Click
        ' BTN_Ok is never re-enabled, so the form runs the update only once.
        BTN_Ok.Enabled = False
        BTN_Cancel.Enabled = False
        CB_ProfileSelect.Enabled = False
        TB_Log.Clear()
        PB_UpdateProgress.Value = 0
        Me.busy = True
        If OnlySelected Then
            Dim game As Game = CType(MainScreen.CLB_Games.SelectedItem, Game)
            ' Each game takes two progress steps, one per PerformStep in UpdateGame; three checked
            ' games give a Maximum of 6.
            PB_UpdateProgress.Maximum = 2
            UpdateGame(game)
        Else
            PB_UpdateProgress.Maximum = MainScreen.CLB_Games.CheckedItems.Count * 2
            For Each Game As Game In MainScreen.CLB_Games.CheckedItems
                UpdateGame(Game)
            Next
        End If
        TB_Log.Text = TB_Log.Text + Environment.NewLine + "All done. You can now close Source Sauce and play Source games with your settings."
        Me.busy = False
        BTN_Cancel.Enabled = True
        CB_ProfileSelect.Enabled = True
    End Sub
    Private Sub TB_Log_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TB_Log.TextChanged
        ' Moving the caret to the end and scrolling keeps the newest log line in view after each
        ' append.
        TB_Log.SelectionLength = 0
        TB_Log.SelectionStart = Len(TB_Log.Text)
        TB_Log.ScrollToCaret()
    End Sub
    Private Sub UpdateGame(ByVal game As Game)
        TB_Log.Text = TB_Log.Text + Environment.NewLine + game.ChangeName
        ' Starts from the first build; the loop keeps the last build whose ChangeCode matches, so
        ' an unmatched game uses ChangeBuilds(0).
        Dim correctbuild As Build = builds.ChangeBuilds(0)
        For Each build As Build In builds.ChangeBuilds
            If game.ChangeSourceBuildName = build.ChangeCode Then
                correctbuild = build
            End If
        Next
        ' The progress bar steps past the registry stage even when it is skipped or fails.
        If game.ChangeRegName <> "" Then
            Dim configsReg As New GameConfigReg
            If configsReg.UpdateGame(game, correctbuild, preset, deviceID, vendorID) Then
                TB_Log.Text = TB_Log.Text + Environment.NewLine + "-- Registry succesfully updated."
            Else
                TB_Log.Text = TB_Log.Text + Environment.NewLine + "!!-- Registry not updated."
            End If
        Else
            TB_Log.Text = TB_Log.Text + Environment.NewLine + "!!-- No registry name found."
        End If
        PB_UpdateProgress.PerformStep()
        Dim configs As New GameConfigFile
        Dim result As Boolean = False

        ' This literal must match the text added in the constructor.
        If CB_ProfileSelect.SelectedItem.Equals("All Profiles on this computer") Then
            ' True only when there is a profile and every profile's update succeeds.
            result = CB_ProfileSelect.Items.Count > 1
            For Each name As String In CB_ProfileSelect.Items
                If name <> "All Profiles on this computer" Then
                    ' And, unlike AndAlso, evaluates both sides, so later profiles are still
                    ' updated after one fails.
                    result = configs.UpdateGame(game, correctbuild, preset, name, installpath) And result
                End If
            Next
        Else
            result = configs.UpdateGame(game, correctbuild, preset, CStr(CB_ProfileSelect.SelectedItem), installpath)
        End If
        If result Then
            TB_Log.Text = TB_Log.Text + Environment.NewLine + "-- Config files succesfully updated. " + Environment.NewLine
        Else
            TB_Log.Text = TB_Log.Text + Environment.NewLine + "!!-- Config files not updated." + Environment.NewLine
        End If
        PB_UpdateProgress.PerformStep()
    End Sub

    Private Sub UpdateScreen_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.busy Then
            e.Cancel = True
        End If
    End Sub
End Class
