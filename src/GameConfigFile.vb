' Writes and removes generated console config files for game directories below a given install
' path. UpdateGame picks a game directory, builds cfg\sauce.cfg from the options that both the
' Build and the Preset enable, copies optional spray and custom config files, and then makes sure
' cfg\autoexec.cfg runs sauce.cfg. The game directory is either a profile path under steamapps or
' a folder under the mod install path read from the current user's registry. RemoveSauceFiles
' walks the steamapps tree and undoes that work: it deletes sauce.cfg and sauce_custom.cfg and
' strips the exec line from autoexec.cfg. The two methods share no state and agree only on file
' names and the exact "exec sauce.cfg" text.
Imports Microsoft.Win32
Imports System.IO
Imports System.Threading

''' <summary>
''' The class has no fields, so each call works only from its arguments and the file system.
''' </summary>
Public Class GameConfigFile
    ''' <summary>
    ''' Reports through message boxes instead of a return value. The first exception shows one error
    ''' box and ends the scan, and any files already deleted or rewritten stay that way. A full pass
    ''' shows the completion box.
    ''' </summary>
    Public Sub RemoveSauceFiles(ByVal installpath As String)
        Try
            ' If steamapps does not exist, GetDirectories throws DirectoryNotFoundException. The
            ' catch below handles it, so the user sees the error box instead of the completion
            ' box.
            Dim steamAppsPath As String = installpath & "\steamapps"
            For Each profileFolder As String In Directory.GetDirectories(steamAppsPath)
                ' Contains tests the folder's own name, so a name holding "common" or "sdk"
                ' skips the folder. The check is case-sensitive. Only installpath\steamapps is
                ' scanned, while UpdateGame's mod branch writes under the SourceModInstallPath
                ' registry value instead.
                Dim profileName As String = Path.GetFileName(profileFolder)
                ' Folders whose names contain "media" or "SourceMods" are skipped the same way.
                ' Because And does not short-circuit, all four Contains calls run, but the outcome
                ' matches AndAlso.
                If (Not profileName.Contains("common") And Not profileName.Contains("media") And Not profileName.Contains("SourceMods") And Not profileName.Contains("sdk")) Then
                    For Each gameFolder As String In Directory.GetDirectories(profileFolder)
                        ' Game folders sit two levels below a profile folder, as in
                        ' steamapps\<profile>\<gameFolder>\<game>. This matches the path UpdateGame
                        ' builds from profileFolder, ChangeFolder and ChangeCode.
                        For Each gameDirectory As String In Directory.GetDirectories(gameFolder)
                            ' Each file is checked before it is deleted, so a game directory with
                            ' none of these files is passed over without error.
                            If File.Exists(gameDirectory & "\cfg\sauce.cfg") Then
                                File.Delete(gameDirectory & "\cfg\sauce.cfg")
                            End If
                            If File.Exists(gameDirectory & "\cfg\sauce_custom.cfg") Then
                                File.Delete(gameDirectory & "\cfg\sauce_custom.cfg")
                            End If
                            If File.Exists(gameDirectory & "\cfg\autoexec.cfg") Then
                                ' The reader is closed before a writer reopens the same path.
                                ' Without that order, opening the StreamWriter would hit the
                                ' still-open handle and fail with an IOException.
                                Dim streamReader As StreamReader = New StreamReader(gameDirectory & "\cfg\autoexec.cfg")
                                Dim text As String = streamReader.ReadToEnd()
                                streamReader.Close()
                                streamReader.Dispose()
                                ' Replace removes every occurrence of the text but keeps the line
                                ' breaks around it. UpdateGame appends a blank line and then the
                                ' exec line, so "bind x y\r\n\r\nexec sauce.cfg\r\n" becomes "bind
                                ' x y\r\n\r\n\r\n".
                                If text.Contains("exec sauce.cfg") Then
                                    Dim value As String = text.Replace("exec sauce.cfg", "")
                                    ' False truncates the file, so the rewritten text fully
                                    ' replaces the old contents.
                                    Dim streamWriter As StreamWriter = New StreamWriter(gameDirectory & "\cfg\autoexec.cfg", False)
                                    streamWriter.Write(value)
                                    streamWriter.Close()
                                    streamWriter.Dispose()
                                End If
                            End If
                        Next gameDirectory
                        ' The gameFolder level itself is cleaned the same way as the game folders
                        ' beneath it.
                        If File.Exists(gameFolder & "\cfg\sauce.cfg") Then
                            File.Delete(gameFolder & "\cfg\sauce.cfg")
                        End If
                        If File.Exists(gameFolder & "\cfg\sauce_custom.cfg") Then
                            File.Delete(gameFolder & "\cfg\sauce_custom.cfg")
                        End If
                        If File.Exists(gameFolder & "\cfg\autoexec.cfg") Then
                            ' Uses the same close-before-rewrite order as the loop above, for the
                            ' same reason.
                            Dim streamReader As StreamReader = New StreamReader(gameFolder & "\cfg\autoexec.cfg")
                            Dim text As String = streamReader.ReadToEnd()
                            streamReader.Close()
                            streamReader.Dispose()
                            If text.Contains("exec sauce.cfg") Then
                                Dim value As String = text.Replace("exec sauce.cfg", "")
                                Dim streamWriter As StreamWriter = New StreamWriter(gameFolder & "\cfg\autoexec.cfg", False)
                                streamWriter.Write(value)
                                streamWriter.Close()
                                streamWriter.Dispose()
                            End If
                        End If
                    Next gameFolder
                End If
            Next profileFolder
        Catch ex As Exception
            ' Only ex.Message reaches the user. Exit Sub skips the success box below.
            MessageBox.Show("Something went wrong removing sauce.cfg and sauce_custom.cfg files." & vbCrLf & "VB Returns: " & ex.Message, "Error",
                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1, 0, False)
            Exit Sub
        End Try
        ' Reached only when the whole scan finished without an exception.
        MessageBox.Show("Removed all Sauce.cfg and Sauce_custom.cfg files in game directories.", "Finished deleting", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' Returns True when every step completes and False when any exception is caught. It shows no
    ''' message, so the caller decides how to report a failure. A failure partway through leaves
    ''' sauce.cfg and any copied files in whatever state they reached.
    ''' </summary>
    Public Function UpdateGame(ByVal Game As Game, ByVal Build As Build, ByVal preset As Preset, ByVal profileFolder As String, ByVal installpath As String) As Boolean
        Dim result As Boolean = True
        ' Both branches below overwrite this value, so it never reaches a file path.
        Dim gamePath As String = installpath & "\steamapps\"
        Dim streamWriter As StreamWriter = Nothing
        Try
            If Not Game.ChangeModification Then
                ' For example, installpath "C:\S", profileFolder "p", ChangeFolder "f" and
                ' ChangeCode "c" give "C:\S\steamapps\p\f\c". CreateDirectory makes every missing
                ' level and does nothing when the folder already exists.
                gamePath = installpath & "\steamapps" & "\" & profileFolder & "\" & Game.ChangeFolder & "\" & Game.ChangeCode
                Directory.CreateDirectory(gamePath & "\cfg\")
            Else
                ' OpenSubKey returns Nothing when the key is absent. GetValue then throws, the
                ' catch returns False, and nothing is written.
                Dim registryKey As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Valve\Steam", False)
                ' A missing value yields "", so gamePath becomes "\" plus the folder name, which
                ' resolves from the root of the current drive.
                Dim sourceModInstallPath As String = CStr(registryKey.GetValue("SourceModInstallPath", ""))
                gamePath = sourceModInstallPath & "\" & Game.ChangeFolder
                Directory.CreateDirectory(gamePath & "\cfg\")
            End If
            ' False overwrites any earlier sauce.cfg, so each call regenerates it from scratch.
            ' The file is laid out as a header, then video, audio, misc and optional multiplayer
            ' sections, each closed by an echo line.
            streamWriter = New StreamWriter(gamePath & "\cfg\sauce.cfg", False)
            streamWriter.WriteLine("echo")
            streamWriter.WriteLine("echo" & vbTab & vbTab & vbTab & "!..Sauce.cfg generated by Source Sauce. Created by Pim Voorbeeld..!")
            streamWriter.WriteLine("echo")
            streamWriter.WriteLine("")
            streamWriter.WriteLine("")
            streamWriter.WriteLine("")
            ' The field of view is written only when the build and preset allow it and the preset
            ' both enables and turns on cheats. The And operators on these flags evaluate both
            ' sides.
            If (Build.ChangeFieldOfView And preset.ChangeEnableFieldOfView) AndAlso (preset.ChangeEnableCheats And preset.ChangeCheats) Then
                streamWriter.WriteLine("fov" & vbTab & vbTab & vbTab & preset.ChangeFieldOfView.ToString)
            End If
            streamWriter.WriteLine("")
            streamWriter.WriteLine("echo" & vbTab & vbTab & vbTab & ".Video settings applied")
            streamWriter.WriteLine("")
            streamWriter.WriteLine("")
            streamWriter.WriteLine("")
            If (Build.ChangeGameVolume And preset.ChangeEnableGameVolume) Then
                ' The stored value is divided by 10.0, so a stored 7 becomes 0.7 and a stored 10
                ' becomes 1.
                Dim gameVolume As Double = preset.ChangeGameVolume / 10.0
                ' ToString follows the current culture. The replace turns a culture's comma
                ' separator into a dot, so "0,7" is written as "0.7".
                streamWriter.WriteLine("volume" & vbTab & vbTab & vbTab & gameVolume.ToString.Replace(Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator, "."))
            End If
            If (Build.ChangeMusicVolume And preset.ChangeEnableMusicVolume) Then
                Dim musicVolume As Double = preset.ChangeMusicVolume / 10.0
                streamWriter.WriteLine("snd_musicvolume" & vbTab & vbTab & musicVolume.ToString.Replace(Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator, "."))
            End If
            If (Build.ChangeSpeakers And preset.ChangeEnableSpeakers) Then
                ' Maps the list index to a speaker count: 0→0, 1→2, 2→4, 3→5, 4→7. Any other index
                ' falls back to 2, the same as index 1.
                Select Case preset.ChangeSpeakers
                    Case 0
                        streamWriter.WriteLine("snd_surround_speakers" & vbTab & "0")
                    Case 1
                        streamWriter.WriteLine("snd_surround_speakers" & vbTab & "2")
                    Case 2
                        streamWriter.WriteLine("snd_surround_speakers" & vbTab & "4")
                    Case 3
                        streamWriter.WriteLine("snd_surround_speakers" & vbTab & "5")
                    Case 4
                        streamWriter.WriteLine("snd_surround_speakers" & vbTab & "7")
                    Case Else
                        streamWriter.WriteLine("snd_surround_speakers" & vbTab & "2")
                End Select
            End If
            If (Build.ChangeSoundQuality And preset.ChangeEnableSoundQuality) Then
                ' Index 0 and any unknown index give the lowest setting (pitch quality 0, slow DSP
                ' 1). Index 1 turns slow DSP off, and index 2 also raises pitch quality.
                Select Case preset.ChangeSoundQuality
                    Case 0
                        streamWriter.WriteLine("snd_pitchquality" & vbTab & "0")
                        streamWriter.WriteLine("dsp_slow_cpu" & vbTab & vbTab & "1")
                    Case 1
                        streamWriter.WriteLine("snd_pitchquality" & vbTab & "0")
                        streamWriter.WriteLine("dsp_slow_cpu" & vbTab & vbTab & "0")
                    Case 2
                        streamWriter.WriteLine("snd_pitchquality" & vbTab & "1")
                        streamWriter.WriteLine("dsp_slow_cpu" & vbTab & vbTab & "0")
                    Case Else
                        streamWriter.WriteLine("snd_pitchquality" & vbTab & "0")
                        streamWriter.WriteLine("dsp_slow_cpu" & vbTab & vbTab & "1")
                End Select
            End If
            If (Build.ChangeCaptioning And preset.ChangeEnableCaptioning) Then
                ' 0 turns both off, 1 turns on closecaption only, and 2 turns on both. Unknown
                ' indexes behave like 0.
                Select Case preset.ChangeCaptioning
                    Case 0
                        streamWriter.WriteLine("cc_subtitles" & vbTab & vbTab & "0")
                        streamWriter.WriteLine("closecaption" & vbTab & vbTab & "0")
                    Case 1
                        streamWriter.WriteLine("cc_subtitles" & vbTab & vbTab & "0")
                        streamWriter.WriteLine("closecaption" & vbTab & vbTab & "1")
                    Case 2
                        streamWriter.WriteLine("cc_subtitles" & vbTab & vbTab & "1")
                        streamWriter.WriteLine("closecaption" & vbTab & vbTab & "1")
                    Case Else
                        streamWriter.WriteLine("cc_subtitles" & vbTab & vbTab & "0")
                        streamWriter.WriteLine("closecaption" & vbTab & vbTab & "0")
                End Select
            End If
            streamWriter.WriteLine("")
            streamWriter.WriteLine("echo" & vbTab & vbTab & vbTab & ".Audio settings applied")
            streamWriter.WriteLine("")
            streamWriter.WriteLine("")
            streamWriter.WriteLine("")
            ' A sensitivity equal to zero counts as unset and writes nothing. Other values get the
            ' same decimal separator normalization as the volumes.
            If (Build.ChangeSensitivity And preset.ChangeEnableSensitivity) AndAlso Not preset.ChangeSensitivity.Equals(0D) Then
                streamWriter.WriteLine("sensitivity" & vbTab & vbTab & preset.ChangeSensitivity.ToString.Replace(Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator, "."))
            End If
            If (Build.ChangeFPSMax And preset.ChangeEnableFPSMax) Then
                Dim fPSMax As Integer = preset.ChangeFPSMax
                ' Values from 2 to 29 are raised to 30, so 15 is written as 30. Values 0 and 1,
                ' negatives, and values of 30 or more pass through unchanged.
                If fPSMax > 1 And fPSMax < 30 Then
                    fPSMax = 30
                End If
                streamWriter.WriteLine("fps_max" & vbTab & vbTab & vbTab & fPSMax.ToString)
            End If
            If (Build.ChangeJpegQuality And preset.ChangeEnableJpegQuality) Then
                streamWriter.WriteLine("jpeg_quality" & vbTab & vbTab & preset.ChangeJpegQuality.ToString)
            End If
            If (Build.ChangeShowFPS And preset.ChangeEnableShowFPS) Then
                ' False writes 0 and True writes 1. The same three-branch pattern repeats for the
                ' toggles below.
                If Not preset.ChangeShowFPS Then
                    streamWriter.WriteLine("cl_showfps" & vbTab & vbTab & "0")
                ElseIf preset.ChangeShowFPS = True Then
                    streamWriter.WriteLine("cl_showfps" & vbTab & vbTab & "1")
                Else
                    streamWriter.WriteLine("cl_showfps" & vbTab & vbTab & "0")
                End If
            End If
            If (Build.ChangeMouseFilter And preset.ChangeEnableMouseFilter) Then
                If Not preset.ChangeMouseFilter Then
                    streamWriter.WriteLine("m_filter" & vbTab & vbTab & "0")
                ElseIf preset.ChangeMouseFilter = True Then
                    streamWriter.WriteLine("m_filter" & vbTab & vbTab & "1")
                Else
                    streamWriter.WriteLine("m_filter" & vbTab & vbTab & "0")
                End If
            End If
            If (Build.ChangeWeaponSwitch And preset.ChangeEnableWeaponSwitch) Then
                If Not preset.ChangeWeaponSwitch Then
                    streamWriter.WriteLine("hud_fastswitch" & vbTab & vbTab & "0")
                ElseIf preset.ChangeWeaponSwitch = True Then
                    streamWriter.WriteLine("hud_fastswitch" & vbTab & vbTab & "1")
                Else
                    streamWriter.WriteLine("hud_fastswitch" & vbTab & vbTab & "0")
                End If
            End If
            If (Build.ChangeQuickInfo And preset.ChangeEnableQuickInfo) Then
                ' Unlike the neighbouring toggles, the final branch here writes 1 rather than 0.
                If Not preset.ChangeQuickInfo Then
                    streamWriter.WriteLine("hud_quickinfo" & vbTab & vbTab & "0")
                ElseIf preset.ChangeQuickInfo = True Then
                    streamWriter.WriteLine("hud_quickinfo" & vbTab & vbTab & "1")
                Else
                    streamWriter.WriteLine("hud_quickinfo" & vbTab & vbTab & "1")
                End If
            End If
            If (Build.ChangeCheats And preset.ChangeEnableCheats) Then
                If Not preset.ChangeCheats Then
                    streamWriter.WriteLine("sv_cheats" & vbTab & vbTab & "0")
                ElseIf preset.ChangeCheats = True Then
                    streamWriter.WriteLine("sv_cheats" & vbTab & vbTab & "1")
                Else
                    streamWriter.WriteLine("sv_cheats" & vbTab & vbTab & "0")
                End If
            End If
            If (Build.ChangeDifficulty And preset.ChangeEnableDifficulty) Then
                ' The index is shifted up by one: 0→skill 1, 1→2, 2→3. Unknown indexes give skill
                ' 1.
                Select Case preset.ChangeDifficulty
                    Case 0
                        streamWriter.WriteLine("skill" & vbTab & vbTab & vbTab & "1")
                    Case 1
                        streamWriter.WriteLine("skill" & vbTab & vbTab & vbTab & "2")
                    Case 2
                        streamWriter.WriteLine("skill" & vbTab & vbTab & vbTab & "3")
                    Case Else
                        streamWriter.WriteLine("skill" & vbTab & vbTab & vbTab & "1")
                End Select
            End If
            If (Build.ChangeConsole And preset.ChangeEnableConsole) Then
                If Not preset.ChangeConsole Then
                    streamWriter.WriteLine("con_enable" & vbTab & vbTab & "0")
                ElseIf preset.ChangeConsole = True Then
                    streamWriter.WriteLine("con_enable" & vbTab & vbTab & "1")
                Else
                    streamWriter.WriteLine("con_enable" & vbTab & vbTab & "0")
                End If
            End If
            ' An empty key skips the bind. Key "F1" produces bind "F1" then two tabs and
            ' "toggleconsole", each argument in double quotes via Chr(34).
            If ((Build.ChangeConsoleKey And preset.ChangeEnableConsoleKey) AndAlso Not preset.ChangeConsoleKey.Equals("")) Then
                streamWriter.WriteLine("bind " & Chr(34) & preset.ChangeConsoleKey & Chr(34) & vbTab & vbTab & Chr(34) & "toggleconsole" & Chr(34))
            End If
            If (Build.ChangeBackground And preset.ChangeEnableBackground) Then
                ' Only True writes a line. False writes nothing, so the setting is left to
                ' whatever else the game runs.
                If preset.ChangeBackground = True Then
                    streamWriter.WriteLine("hideconsole")
                End If
            End If
            streamWriter.WriteLine("")
            streamWriter.WriteLine("echo" & vbTab & vbTab & vbTab & ".Misc settings applied")
            streamWriter.WriteLine("")
            streamWriter.WriteLine("")
            streamWriter.WriteLine("")
            ' The whole multiplayer block, including its closing echo, is written only for games
            ' flagged as multiplayer.
            If Game.ChangeMultiplayer Then
                If ((Build.ChangeNickname And preset.ChangeEnableNickname) AndAlso Not preset.ChangeNickname.Equals("")) Then
                    streamWriter.WriteLine("name" & vbTab & vbTab & vbTab & Chr(34) & preset.ChangeNickname & Chr(34))
                End If
                If ((Build.ChangePassword And preset.ChangeEnablePassword) AndAlso Not preset.ChangePassword.Equals("")) Then
                    streamWriter.WriteLine("password" & vbTab & vbTab & Chr(34) & preset.ChangePassword & Chr(34))
                End If
                If (Build.ChangeVoiceEnable And preset.ChangeEnableVoiceEnable) Then
                    If Not preset.ChangeVoiceEnable Then
                        streamWriter.WriteLine("voice_modenable" & vbTab & vbTab & "0")
                        streamWriter.WriteLine("voice_enable" & vbTab & vbTab & "0")
                    ElseIf preset.ChangeVoiceEnable = True Then
                        streamWriter.WriteLine("voice_modenable" & vbTab & vbTab & "1")
                        streamWriter.WriteLine("voice_enable" & vbTab & vbTab & "1")
                    Else
                        streamWriter.WriteLine("voice_modenable" & vbTab & vbTab & "0")
                        streamWriter.WriteLine("voice_enable" & vbTab & vbTab & "0")
                    End If
                End If
                If (Build.ChangeRecieveVolume And preset.ChangeEnableRecieveVolume) Then
                    Dim recieveVolume As Double = preset.ChangeRecieveVolume / 10.0
                    streamWriter.WriteLine("voice_scale" & vbTab & vbTab & recieveVolume.ToString.Replace(Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator, "."))
                End If
                If (Build.ChangeDownloadFilter And preset.ChangeEnableDownloadFilter) Then
                    Select Case preset.ChangeDownloadFilter
                        Case 0
                            streamWriter.WriteLine("cl_downloadfilter" & vbTab & Chr(34) & "all" & Chr(34))
                        Case 1
                            streamWriter.WriteLine("cl_downloadfilter" & vbTab & Chr(34) & "nosounds" & Chr(34))
                        Case 2
                            streamWriter.WriteLine("cl_downloadfilter" & vbTab & Chr(34) & "none" & Chr(34))
                        Case Else
                            streamWriter.WriteLine("cl_downloadfilter" & vbTab & Chr(34) & "all" & Chr(34))
                    End Select
                End If
                ' Unlike the other options, the spray is gated only by the preset's flag and a
                ' non-empty path, with no Build flag.
                If (Not preset.ChangeSpray.Equals("") And preset.ChangeEnableSpray) Then
                    Dim sprayParts As String() = preset.ChangeSpray.Split(New Char() {"\"c, "/"c})
                    ' Keeps the file name after the last backslash or slash. sprayMaterial swaps
                    ' "vtf" for "vmt", e.g. "tag.vtf" becomes "tag.vmt".
                    Dim sprayFile As String = sprayParts(sprayParts.Length - 1)
                    Dim sprayMaterial As String = sprayFile.Replace("vtf", "vmt")
                    ' Files are copied only when the source path does not already contain the
                    ' game's folder name and the source file exists. The cl_logofile line below is
                    ' written in either case.
                    If Not preset.ChangeSpray.Contains(Game.ChangeFolder) AndAlso File.Exists(preset.ChangeSpray) Then
                        Directory.CreateDirectory(gamePath & "\materials\VGUI\logos\UI\")
                        ' Both derived paths come from the source. "D:\x\logos\tag.vtf" gives
                        ' "D:\x\logos\tag.vmt" and "D:\x\logos\UI\tag.vmt". Without "logos\" in
                        ' the source, both are the same file.
                        Dim sprayMaterialPath As String = preset.ChangeSpray.Replace("vtf", "vmt")
                        Dim uiMaterialPath As String = sprayMaterialPath.Replace("logos\", "logos\UI\")
                        ' True overwrites an existing copy. Each material file is copied only if
                        ' it exists beside the source.
                        File.Copy(preset.ChangeSpray, (gamePath & "\materials\VGUI\logos\" & sprayFile), True)
                        If File.Exists(sprayMaterialPath) Then
                            File.Copy(sprayMaterialPath, (gamePath & "\materials\VGUI\logos\" & sprayMaterial), True)
                        End If
                        If File.Exists(uiMaterialPath) Then
                            File.Copy(uiMaterialPath, (gamePath & "\materials\VGUI\logos\UI\" & sprayMaterial), True)
                        End If
                    End If
                    ' The logo path is written relative, with forward slashes, while the copies
                    ' above use backslash paths under gamePath.
                    streamWriter.WriteLine("cl_logofile" & vbTab & vbTab & Chr(34) & "materials/vgui/logos/" & sprayFile & Chr(34))
                End If
                If (Build.ChangeUpdateRate And preset.ChangeEnableUpdateRate) Then
                    ' The rates and graph values are written with plain ToString and no separator
                    ' handling, unlike the volumes.
                    streamWriter.WriteLine("cl_updaterate" & vbTab & vbTab & preset.ChangeUpdateRate.ToString)
                End If
                If (Build.ChangeCmdRate And preset.ChangeEnableCmdRate) Then
                    streamWriter.WriteLine("cl_cmdrate" & vbTab & vbTab & preset.ChangeCmdRate.ToString)
                End If
                If (Build.ChangeRate And preset.ChangeEnableRate) Then
                    streamWriter.WriteLine("rate" & vbTab & vbTab & vbTab & preset.ChangeRate.ToString)
                End If
                If (Build.ChangeNetGraph And preset.ChangeEnableNetGraph) Then
                    streamWriter.WriteLine("net_graph" & vbTab & vbTab & preset.ChangeNetGraph.ToString)
                End If
                If (Build.ChangeNetGraphPosition And preset.ChangeEnableNetGraphPosition) Then
                    streamWriter.WriteLine("net_graphpos" & vbTab & vbTab & preset.ChangeNetGraphPosition.ToString)
                End If
                streamWriter.WriteLine("")
                streamWriter.WriteLine("echo" & vbTab & vbTab & vbTab & ".Multiplayer settings applied")
            End If
            ' The custom file is copied into cfg and executed last, so its commands run after
            ' everything above it in sauce.cfg.
            If (Not preset.ChangeCustomConfig.Equals("") And preset.ChangeEnableCustomConfig) Then
                If File.Exists(preset.ChangeCustomConfig) Then
                    ' If the custom file is missing, neither the copy nor the exec line happens.
                    File.Copy(preset.ChangeCustomConfig, gamePath & "\cfg\" & "\sauce_custom.cfg", True)
                    streamWriter.WriteLine("")
                    streamWriter.WriteLine("exec sauce_custom.cfg")
                End If
            End If
            ' sauce.cfg has to be fully written and closed here, before autoexec.cfg is touched.
            ' Past this point only autoexec handling can fail.
            streamWriter.Close()
            streamWriter.Dispose()
            ' An existing autoexec.cfg gets the exec line appended only if it is absent, so
            ' repeated runs do not add duplicates. A missing autoexec.cfg is created with a header
            ' and the exec line.
            If File.Exists(gamePath & "\cfg\autoexec.cfg") Then
                Dim streamReader As StreamReader = New StreamReader(gamePath & "\cfg\autoexec.cfg")
                ' This is a plain substring test, so the text anywhere in the file, even inside a
                ' longer line, counts as found.
                Dim execFound As Boolean = streamReader.ReadToEnd.Contains("exec sauce.cfg")
                ' Closed before the append writer below opens the same path.
                streamReader.Close()
                If Not execFound Then
                    ' True appends. The blank line plus exec line is the pair that
                    ' RemoveSauceFiles later reduces to blank lines.
                    Dim autoexecWriter As StreamWriter = New StreamWriter(gamePath & "\cfg\autoexec.cfg", True)
                    autoexecWriter.WriteLine("")
                    autoexecWriter.WriteLine("exec sauce.cfg")
                    autoexecWriter.Close()
                    autoexecWriter.Dispose()
                End If
            Else
                ' False creates the file, or truncates one created between the Exists check and
                ' here.
                Dim autoexecWriter As StreamWriter = New StreamWriter(gamePath & "\cfg\autoexec.cfg", False)
                autoexecWriter.WriteLine("echo")
                autoexecWriter.WriteLine("echo" & vbTab & vbTab & vbTab & "!..AutoExec.cfg generated by Source Sauce. Created by Pim Voorbeeld..!")
                autoexecWriter.WriteLine("echo")
                autoexecWriter.WriteLine("")
                autoexecWriter.WriteLine("")
                autoexecWriter.WriteLine("")
                autoexecWriter.WriteLine("exec sauce.cfg")
                autoexecWriter.Close()
                autoexecWriter.Dispose()
            End If
        Catch ex As Exception
            ' Closes sauce.cfg when a later step, such as a file copy, throws before it is closed.
            If streamWriter IsNot Nothing Then streamWriter.Close()
            ' The caller gets only False, and the exception details are discarded.
            result = False
        End Try
        ' The single return point, reached on both success and failure.
        Return result
    End Function
End Class
