''' <summary>
''' Reads and writes game video settings under the current user's Valve Source registry keys.
''' UpdateGame first opens the game's Settings key, or for a modification a key below the SourceMods
''' install path. It then writes each setting that the Build supports and the Preset enables, and
''' when the game has an app ID it also edits that app's Steam launch options. It returns False on
''' any exception. CheckGraphicsCard walks the Source tree recursively and stores each distinct
''' device ID, with its vendor ID and key name, in three parallel lists kept in the field.
''' </summary>
Public Class GameConfigReg

#Region "Global Variables"

	''' <summary>
	''' Holds three parallel lists: index 0 has device IDs, 1 has vendor IDs and 2 has the registry
	''' key names, so entry i of each list describes the same card; GetGraphicsCard casts each index
	''' directly, so the constructor must create all three.
	''' </summary>
	Dim graphicscards As New ArrayList

#End Region

#Region "Constructor"

	Public Sub New()
		graphicscards.Add(New ArrayList)
		graphicscards.Add(New ArrayList)
		graphicscards.Add(New ArrayList)
	End Sub

#End Region

#Region "Methods"

	''' <summary>
	''' Returns the field itself rather than a copy; calling it again scans into the same lists, and
	''' the device-ID check stops a card that is already listed from being added twice.
	''' </summary>
	Public Function CheckGraphicsCard() As ArrayList
		GetGraphicsCard("Software\Valve\Source\")
		Return graphicscards
	End Function

	''' <summary>
	''' OpenSubKey gives Nothing when Steam's key is missing, so the call on it throws and the empty
	''' Catch returns an empty string; otherwise slashes are normalised, e.g. "C:/Steam" becomes
	''' "C:\Steam".
	''' </summary>
	Public Function GetInstallPath() As String
		Dim folder As String = ""
		Try
			Dim RegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Valve\Steam", False)
			folder = CType(RegKey.GetValue("SteamPath", ""), String)
			RegKey.Close()
			folder = folder.Replace("/", "\")
		Catch ex As Exception
		End Try
		Return folder
	End Function

	''' <summary>
	''' Each setting block maps the preset's index to registry values; a block that is skipped
	''' leaves the stored value unchanged, and values already written are kept if a later step
	''' throws.
	''' </summary>
	Public Function UpdateGame(ByVal Game As Game, ByVal Build As Build, ByVal preset As Preset, ByVal deviceID As Integer, ByVal vendorID As Integer) As Boolean
		Dim SteamRegKey As Microsoft.Win32.RegistryKey = Nothing
		Dim RegKey As Microsoft.Win32.RegistryKey = Nothing
		Dim SMFolder As String
		Dim SMRegKey As Microsoft.Win32.RegistryKey = Nothing
		Dim resolutions() As String
		Dim screenHeight As Integer
		Dim screenWidth As Integer
		Dim gamma As Double
		Dim launchOptions As String
		Dim result As Boolean = True

		Try
			' check if used is using mod or not and set the path on steamregkey
			SteamRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Valve\Steam\Apps\", True)
			If Not Game.ChangeModification Then
				' Creating and closing the key first makes sure it exists, so the writable
				' OpenSubKey on the next line finds it for a game that has never been configured.
				Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Valve\Source\" & Game.ChangeRegName & "\Settings").Close()
				RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Valve\Source\" & Game.ChangeRegName & "\Settings", True)
				' The generic Apps key is swapped for this app's own key; if that key doesn't
				' exist SteamRegKey becomes Nothing, and reading LaunchOptions later throws, so
				' the call returns False after the settings are written.
				If Not Game.ChangeAppId = Nothing Then
					SteamRegKey?.Close()
					SteamRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Valve\Steam\Apps\" & Game.ChangeAppId.ToString, True)
				End If
			Else
				' If Steam's key is missing, SMRegKey is Nothing and GetValue throws, which ends
				' the update with False before any setting is written.
				SMRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Valve\Steam", False)
				SMFolder = CType(SMRegKey.GetValue("SourceModInstallPath", ""), String)
				Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Valve\Source\" & SMFolder & "\" & Game.ChangeFolder & "\Settings").Close()
				RegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Valve\Source\" & SMFolder & "\" & Game.ChangeFolder & "\Settings", True)
				If Not Game.ChangeAppId = Nothing Then
					SteamRegKey?.Close()
					' A modification's app key is named from its source build and name, e.g.
					' source build 220 and name "MyMod" give Apps\220_MyMod.
					SteamRegKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Valve\Steam\Apps\" & Game.ChangeSourceBuild.ToString & "_" & Game.ChangeName, True)
				End If
			End If

			' AA is Anti Aliasing
			RegKey.SetValue("AutoConfigVersion", 1)
			RegKey.SetValue("DeviceID", deviceID)
			RegKey.SetValue("vendorID", vendorID)

			If Build.ChangeDirectXlevel And preset.ChangeEnableDirectXLevel Then
				' Indices 0 to 6 give 50, 60, 70, 80, 81, 90 and 95, so index 4 writes 81; any
				' other index writes 90.
				Select Case preset.ChangeDirectXLevel
					Case 0 : RegKey.SetValue("DXLevel_V1", 50)
					Case 1 : RegKey.SetValue("DXLevel_V1", 60)
					Case 2 : RegKey.SetValue("DXLevel_V1", 70)
					Case 3 : RegKey.SetValue("DXLevel_V1", 80)
					Case 4 : RegKey.SetValue("DXLevel_V1", 81)
					Case 5 : RegKey.SetValue("DXLevel_V1", 90)
					Case 6 : RegKey.SetValue("DXLevel_V1", 95)
					Case Else : RegKey.SetValue("DXLevel_V1", 90)
				End Select
			End If

			If Build.ChangeAntiAliasing And preset.ChangeEnableAntiAliasing Then
				' Only indices 5 to 7 write mat_aaquality, so after switching to 0 to 4 the
				' quality value set earlier stays in the registry.
				Select Case preset.ChangeAntiAliasing
					Case 0 : RegKey.SetValue("mat_antialias", 1)
					Case 1 : RegKey.SetValue("mat_antialias", 2)
					Case 2 : RegKey.SetValue("mat_antialias", 4)
					Case 3 : RegKey.SetValue("mat_antialias", 6)
					Case 4 : If Build.ChangeMaxAntiAliasing.Equals(8) Then
							RegKey.SetValue("mat_antialias", 8)
						Else
							RegKey.SetValue("mat_antialias", Build.ChangeMaxAntiAliasing)
						End If
					Case 5 : RegKey.SetValue("mat_antialias", 4) : RegKey.SetValue("mat_aaquality", 2)
					Case 6 : RegKey.SetValue("mat_antialias", 4) : RegKey.SetValue("mat_aaquality", 4)
					Case 7 : RegKey.SetValue("mat_antialias", 8) : RegKey.SetValue("mat_aaquality", 2)
					Case Else : RegKey.SetValue("mat_antialias", 1)
				End Select
			End If

			If Build.ChangeColorCorrection And preset.ChangeEnableColorCorrection Then
				Select Case preset.ChangeColorCorrection
					Case False : RegKey.SetValue("mat_colorcorrection", 0)
					Case True : RegKey.SetValue("mat_colorcorrection", 1)
					Case Else : RegKey.SetValue("mat_colorcorrection", 0)
				End Select
			End If

			' this setting is Anisotropic by default but it uses Aniso options to filter
			If Build.ChangeFilteringMode And preset.ChangeEnableFilteringMode Then
				Select Case preset.ChangeFilteringMode
					Case 0 : RegKey.SetValue("mat_forceaniso", 1) : RegKey.SetValue("mat_trilinear", 0)
					Case 1 : RegKey.SetValue("mat_forceaniso", 1) : RegKey.SetValue("mat_trilinear", 1)
					Case 2 : RegKey.SetValue("mat_forceaniso", 2) : RegKey.SetValue("mat_trilinear", 0)
					Case 3 : RegKey.SetValue("mat_forceaniso", 4) : RegKey.SetValue("mat_trilinear", 0)
					Case 4 : RegKey.SetValue("mat_forceaniso", 8) : RegKey.SetValue("mat_trilinear", 0)
					Case 5 : RegKey.SetValue("mat_forceaniso", 16) : RegKey.SetValue("mat_trilinear", 0)
					Case Else : RegKey.SetValue("mat_forceaniso", 1) : RegKey.SetValue("mat_trilinear", 0)
				End Select
			End If

			If Build.ChangeHDR And preset.ChangeEnableHDR Then
				Select Case preset.ChangeHDR
					Case 0 : RegKey.SetValue("mat_hdr_level", 0)
					Case 1 : RegKey.SetValue("mat_hdr_level", 1)
					Case 2 : RegKey.SetValue("mat_hdr_level", 2)
					Case Else : RegKey.SetValue("mat_hdr_level", 0)
				End Select
			End If

			If Build.ChangeTextureDetail And preset.ChangeEnableTextureDetail Then
				' The value runs opposite to the index, so 0 writes 2 and 2 writes 0; index 3
				' writes -1 only when the build's maximum texture detail is "very high" in any
				' letter case, and otherwise writes 0, the same as index 2.
				Select Case preset.ChangeTextureDetail
					Case 0 : RegKey.SetValue("mat_picmip", 2)
					Case 1 : RegKey.SetValue("mat_picmip", 1)
					Case 2 : RegKey.SetValue("mat_picmip", 0)
					Case 3 : If LCase(Build.ChangeMaxTextureDetail) = "very high" Then
							RegKey.SetValue("mat_picmip", -1, Microsoft.Win32.RegistryValueKind.DWord)
						Else
							RegKey.SetValue("mat_picmip", 0)
						End If
					Case Else : RegKey.SetValue("mat_picmip", 2)
				End Select
			End If

			If Build.ChangeShaderDetail And preset.ChangeEnableShaderDetail Then
				Select Case preset.ChangeShaderDetail
					Case 0 : RegKey.SetValue("mat_reducefillrate", 1)
					Case 1 : RegKey.SetValue("mat_reducefillrate", 0)
					Case Else : RegKey.SetValue("mat_reducefillrate", 1)
				End Select
			End If

			If Build.ChangeVSync And preset.ChangeEnableVSync Then
				Select Case preset.ChangeVSync
					Case False : RegKey.SetValue("mat_vsync", 0)
					Case True : RegKey.SetValue("mat_vsync", 1)
					Case Else : RegKey.SetValue("mat_vsync", 0)
				End Select
			End If

			If Build.ChangeMotionBlur And preset.ChangeEnableMotionBlur Then
				Select Case preset.ChangeMotionBlur
					Case False : RegKey.SetValue("MotionBlur", 0)
					Case True : RegKey.SetValue("MotionBlur", 1)
					Case Else : RegKey.SetValue("MotionBlur", 0)
				End Select
			End If

			If Build.ChangeModelDetail And preset.ChangeEnableModelDetail Then
				Select Case preset.ChangeModelDetail
					Case 0 : RegKey.SetValue("r_rootlod", 2)
					Case 1 : RegKey.SetValue("r_rootlod", 1)
					Case 2 : RegKey.SetValue("r_rootlod", 0)
					Case Else : RegKey.SetValue("r_rootlod", 2)
				End Select
			End If

			If Build.ChangeShadowDetail And preset.ChangeEnableShadowDetail Then
				Select Case preset.ChangeShadowDetail
					' Levels 1 and 2 both turn render-to-texture shadows on; the next block sets
					' ShadowDepthTexture only for level 2.
					Case 0 : RegKey.SetValue("r_shadowrendertotexture", 0)
					Case 1 : RegKey.SetValue("r_shadowrendertotexture", 1)
					Case 2 : RegKey.SetValue("r_shadowrendertotexture", 1)
					Case Else : RegKey.SetValue("r_shadowrendertotexture", 0)
				End Select
			End If

			' This block checks the build's ShadowToTexture flag but the preset's shadow-detail
			' enable flag, and it reads the same shadow-detail index as the block above.
			If Build.ChangeShadowToTexture And preset.ChangeEnableShadowDetail Then
				Select Case preset.ChangeShadowDetail
					Case 0 : RegKey.SetValue("ShadowDepthTexture", 0)
					Case 1 : RegKey.SetValue("ShadowDepthTexture", 0)
					Case 2 : RegKey.SetValue("ShadowDepthTexture", 1)
					Case Else : RegKey.SetValue("ShadowDepthTexture", 0)
				End Select
			End If

			If Build.ChangeWaterDetail And preset.ChangeEnableWaterDetail Then
				Select Case preset.ChangeWaterDetail
					Case 0 : RegKey.SetValue("r_waterforceexpensive", 0) : RegKey.SetValue("r_waterforcereflectentities", 0)
					Case 1 : RegKey.SetValue("r_waterforceexpensive", 1) : RegKey.SetValue("r_waterforcereflectentities", 0)
					Case 2 : RegKey.SetValue("r_waterforceexpensive", 1) : RegKey.SetValue("r_waterforcereflectentities", 1)
					Case Else : RegKey.SetValue("r_waterforceexpensive", 0) : RegKey.SetValue("r_waterforcereflectentities", 0)
				End Select
			End If

			If Build.ChangeResolution And preset.ChangeEnableResolution Then
				' Expects "WIDTHxHEIGHT", e.g. "1024x768" gives 1024 and 768; a value with no
				' lowercase x, or with parts that aren't numbers, throws, and the call returns
				' False.
				resolutions = preset.ChangeResolution.Split("x"c)
				screenWidth = Integer.Parse(resolutions(0))
				screenHeight = Integer.Parse(resolutions(1))
				RegKey.SetValue("ScreenWidth", screenWidth)
				RegKey.SetValue("ScreenHeight", screenHeight)
			End If

			If Build.ChangeBrightness And preset.ChangeEnableBrightness Then
				' Brightness b gives gamma 1.6 + b/10, e.g. 6 gives 2.2, which is stored as
				' "2.200000".
				gamma = 1.6 + preset.ChangeBrightness / 10
				' Swapping the culture's separator for a dot keeps the stored text the same where
				' 2.2 would be formatted as "2,200000".
				RegKey.SetValue("ScreenMonitorGamma", gamma.ToString("0.000000").Replace(Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.NumberDecimalSeparator, "."), Microsoft.Win32.RegistryValueKind.String)
			End If

			If Build.ChangeWindowed And preset.ChangeEnableWindowed Then
				Select Case preset.ChangeWindowed
					Case False : RegKey.SetValue("ScreenWindowed", 0)
					Case True : RegKey.SetValue("ScreenWindowed", 1)
					Case Else : RegKey.SetValue("ScreenWindowed", 0)
				End Select
			End If

			If Not Game.ChangeAppId = Nothing Then
				' The three edits below work in order on one space-separated string, and a single
				' SetValue at the end writes it back.
				launchOptions = CStr(SteamRegKey.GetValue("LaunchOptions", ""))

				If Build.ChangeBackground And preset.ChangeEnableBackground Then
					Select Case preset.ChangeBackground
						Case False
							If launchOptions.Contains("-console") Then
								' Removes every "-console" at the start or after a space, together
								' with that space, e.g. "-novid -console" becomes "-novid".
								launchOptions = System.Text.RegularExpressions.Regex.Replace(launchOptions, "(^| )-console", "")
							End If
						Case True
							If Not launchOptions.Contains("-console") Then
								' Appended with a leading space, so the removal above, which
								' matches "-console" at the start or after a space, finds it again.
								launchOptions += " -console"
							End If
						Case Else
							If launchOptions.Contains("-console") Then
								launchOptions = launchOptions.Replace(" -console", "")
							End If
					End Select
				End If

				If Build.ChangeNoVid And preset.ChangeEnableNoVid Then
					Select Case preset.ChangeNoVid
						Case False
							If launchOptions.Contains("-novid") Then
								launchOptions = System.Text.RegularExpressions.Regex.Replace(launchOptions, "(^| )-novid", "")
							End If
						Case True
							If Not launchOptions.Contains("-novid") Then
								launchOptions += " -novid"
							End If
						Case Else
							If launchOptions.Contains("-novid") Then
								launchOptions = launchOptions.Replace(" -novid", "")
							End If
					End Select
				End If

				If Build.ChangeWindowed And preset.ChangeEnableWindowed Then
					' Swaps the mode flag in place, e.g. with windowed on, "-novid -fullscreen"
					' becomes "-novid -windowed"; with windowed off, an existing "-windowed"
					' becomes "-fullscreen", but nothing is added when neither flag is present.
					Select Case preset.ChangeWindowed
						Case False
							If launchOptions.Contains("-windowed") Then
								launchOptions = launchOptions.Replace("-windowed", "-fullscreen")
							End If
						Case True
							If launchOptions.Contains("-fullscreen") Then
								launchOptions = launchOptions.Replace("-fullscreen", "-windowed")
							ElseIf Not launchOptions.Contains("-windowed") Then
								launchOptions += " -windowed"
							End If
						Case Else
							If launchOptions.Contains("-windowed") Then
								launchOptions = launchOptions.Replace("-windowed", "-fullscreen")
							End If
					End Select
				End If

				SteamRegKey.SetValue("LaunchOptions", launchOptions)
			End If
		Catch ex As Exception
			' The Finally still closes whichever of the three keys were opened.
			result = False
		Finally
			RegKey?.Close()
			SteamRegKey?.Close()
			SMRegKey?.Close()
		End Try
		Return result
	End Function

#End Region

#Region "Private Methods"

	''' <summary>
	''' Walks depth-first from Path: it records this key's DeviceID if the key has one, then
	''' recurses into each subkey. A card is added only the first time its device ID, compared as a
	''' string, is seen, and a missing VendorID reads as 0.0 and is stored as "0". If Path doesn't
	''' exist, regKey is Nothing and the empty Catch ends that branch silently.
	''' </summary>
	Private Sub GetGraphicsCard(ByVal Path As String)
		Dim regKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Path, False)

		Try
			For Each valueName As String In regKey.GetValueNames
				If valueName = "DeviceID" Then
					If Not CType(graphicscards(0), ArrayList).Contains(CType(regKey.GetValue("DeviceID", 0.0), String)) Then
						CType(graphicscards(0), ArrayList).Add(CType(regKey.GetValue("DeviceID", 0.0), String))
						CType(graphicscards(1), ArrayList).Add(CType(regKey.GetValue("VendorID", 0.0), String))
						CType(graphicscards(2), ArrayList).Add(regKey.Name)
					End If
				End If
			Next

			If regKey.SubKeyCount > 0 Then
				For Each keyname As String In regKey.GetSubKeyNames
					' Trimming leaves exactly one separator, e.g. "Software\Valve\Source\" plus
					' "hl2" gives "Software\Valve\Source\hl2".
					Dim subKey = Path.TrimEnd("\"c) & "\" & keyname
					GetGraphicsCard(subKey)
				Next
			End If
			regKey.Close()
		Catch ex As Exception
		End Try
	End Sub

#End Region

End Class
