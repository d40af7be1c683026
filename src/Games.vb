' Builds the game list from up to three sources in a fixed order. First come games.xml entries
' whose GCF file exists under steamapps, then, if requested, steamapps folders with a gameinfo.txt
' that aren't listed yet, then SourceMods folders. Each game then gets the code of the build found
' for it, following chains through other games' app IDs. A missing or unreadable games.xml shows
' an error and asks the application to exit, while errors in the folder scans are swallowed
' silently.
Imports System.IO
Imports System.Xml
Imports System.Text.RegularExpressions

Public Class Games

#Region "Global Variables"

	Private gameList As New ArrayList
	Private installPath As String
	''' <summary>
	''' This is a relative name, so File.Exists and Load resolve it against the current working
	''' directory.
	''' </summary>
	Private Const FILENAME As String = "games.xml"

#End Region

#Region "Constructor"

	Public Sub New(ByVal installPath As String, ByVal searchInFolders As Boolean, ByVal builds As ArrayList)
		Me.installPath = installPath
		GetGames(searchInFolders, builds)
	End Sub

#End Region

#Region "Properties"

	Public Property ChangeGames() As ArrayList
		Get
			Return gameList
		End Get
		Set(ByVal nGames As ArrayList)
			gameList = nGames
		End Set
	End Property

#End Region

#Region "Methods"

	Public Function AmountOfGames() As Integer
		Return gameList.Count
	End Function

#End Region

#Region "Private Methods"

	''' <summary>
	''' The XML is read first so the folder scan can skip games it already lists. Source builds are
	''' resolved last because FindBuild searches every game's app ID, mods included.
	''' </summary>
	Private Sub GetGames(ByVal searchInFolders As Boolean, ByVal builds As ArrayList)
		gameList.Clear()
		GetGamesFromFile()
		If searchInFolders Then GetGamesFromFolder()
		GetModsFromFolder()
		CleanUpSourceBuilds(builds)
	End Sub

	Private Sub GetGamesFromFile()
		If File.Exists(FILENAME) Then
			Try
				Dim xmldoc As New XmlDocument
				xmldoc.Load(FILENAME)

				' A missing steamapps folder holds no .gcf files, so no game is found here.
				Dim gcfFiles() = If(Directory.Exists(installPath & "\steamapps"), Directory.GetFiles(installPath & "\steamapps", "*.gcf"), New String() {})

				Dim id As Integer
				Dim name As String
				Dim code As String
				Dim regname As String
				Dim folder As String
				Dim gcfname As String
				Dim multiplayer As Boolean
				Dim sourcebuild As Integer

				For Each node As XmlNode In xmldoc.DocumentElement.SelectNodes("game")
					For Each gcfFile As String In gcfFiles
						' The GCF name is matched as a substring of the full file path, and a node
						' is added once for each file that matches.
						If gcfFile.Contains(node.SelectSingleNode("GCFname").InnerText) Then

							id = Integer.Parse(node.SelectSingleNode("AppID").InnerText)
							name = node.SelectSingleNode("Name").InnerText
							code = node.SelectSingleNode("Code").InnerText
							regname = node.SelectSingleNode("RegName").InnerText
							folder = node.SelectSingleNode("Folder").InnerText
							gcfname = node.SelectSingleNode("GCFname").InnerText
							multiplayer = Boolean.Parse(node.SelectSingleNode("Multiplayer").InnerText)
							sourcebuild = Integer.Parse(node.SelectSingleNode("SourceBuild").InnerText)

							gameList.Add(New Game(id, name, code, regname, folder, gcfname, multiplayer, sourcebuild, False))
						End If
					Next
				Next
			Catch ex As Exception
				MessageBox.Show("games.xml is corrupt. Please download a new version." & vbNewLine & "VB Returns: " & ex.Message, "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
				' Application.Exit returns to its caller, so GetGames still runs the folder scans
				' and the build step.
				Application.Exit()
			End Try
		Else
			MessageBox.Show("Could not find games.xml. Please download a new version.", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
			Application.Exit()
		End If
	End Sub

	Private Sub GetGamesFromFolder()
		Try

			Dim steamAppsPath As String = installPath & "\steamapps"
			Dim steamAppsFolders() = Directory.GetDirectories(steamAppsPath)

			For Each folder As String In steamAppsFolders
				' Names are matched as case-sensitive substrings of the folder's own name.
				Dim folderName As String = Path.GetFileName(folder)
				If Not (folderName.Contains("common") Or folderName.Contains("media") Or folderName.Contains("SourceMods") Or folderName.Contains("sdk")) Then

					' Is folder a game or does it contain multiple games
					Dim gameModFolders() As String = Directory.GetDirectories(folder)
					For Each gameFolder As String In gameModFolders
						Dim folders As String() = gameFolder.Split("\"c, "/"c)
						Dim gfolder As String = ""
						Dim name As String = ""
						Dim regname As String = ""
						Dim gameDirectory As String = ""
						Dim mp As Boolean = False
						Dim sb As Integer = 220
						Dim check As Boolean = False

						' Is game in database?
						For Each listedGame As Game In gameList
							' A folder is skipped when its last segment equals a listed game's
							' folder, or when it contains "sourcesdk".
							If listedGame.ChangeFolder = folders(folders.Length - 1) Or folders(folders.Length - 1).Contains("sourcesdk") Then
								check = True
							End If
						Next

						If Not check Then
							' Is gameInfo.txt in gameFolder?
							If Not File.Exists(gameFolder & "\gameinfo.txt") Then
								' When gameinfo.txt sits one level deeper, the parent folder gives
								' the directory and name and the subfolder gives regname, e.g.
								' ...\counter strike source\cstrike gives "Counter Strike Source"
								' and "cstrike"; if several subfolders qualify, the last one wins,
								' and a direct match leaves regname empty.
								Dim directories() = Directory.GetDirectories(gameFolder)
								For Each subFolder As String In directories
									' Is gameInfo.txt in subFolder of gameFolder?
									If File.Exists(subFolder & "\gameinfo.txt") Then
										Dim newFolderNames() As String = subFolder.Split("\"c, "/"c)
										gfolder = subFolder
										gameDirectory = newFolderNames(newFolderNames.Length - 2)
										name = StrConv(newFolderNames(newFolderNames.Length - 2), VbStrConv.ProperCase)
										regname = newFolderNames(newFolderNames.Length - 1)
									End If
								Next
							Else
								gfolder = gameFolder
								gameDirectory = folders(folders.Length - 1)
								name = StrConv(folders(folders.Length - 1), VbStrConv.ProperCase)
							End If
						End If

						' Actually add game
						If Not gfolder = "" Then
							' A steamappid line without digits keeps the default source build.
							Dim reader As New StreamReader(gfolder & "\gameinfo.txt")

							While reader.Peek <> -1
								Dim line As String = reader.ReadLine()
								If line.ToLower.Trim.StartsWith("type") Then
									If line.ToLower.Trim.Contains("multiplayer") Then
										mp = True
									End If
								ElseIf line.ToLower.Contains("steamappid") Then
									Dim regexMatch As Match
									regexMatch = Regex.Match(line.Trim, "\d+")
									' The first run of digits on the line becomes the source
									' build, e.g. "SteamAppId 240" gives 240; otherwise it stays
									' 220.
									If regexMatch.Success Then sb = Integer.Parse(regexMatch.Value)
								End If
							End While
							reader.Close()

							gameList.Add(New Game(0, name, regname, regname, gameDirectory, "", mp, sb, False))
						End If
					Next
				End If
			Next
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Every SourceMods subfolder with a gameinfo.txt becomes a game; its folder name serves as
	''' directory, lowercased registry name and default display name.
	''' </summary>
	Private Sub GetModsFromFolder()
		Try
			Dim steamAppsPath As String = installPath & "\steamapps\SourceMods"
			Dim steamAppsFolders() = Directory.GetDirectories(steamAppsPath)

			For Each folder As String In steamAppsFolders
				If File.Exists(folder & "\gameinfo.txt") Then
					Dim folderNames() As String = folder.Split("\"c, "/"c)

					Dim name As String = folderNames(folderNames.Length - 1)
					Dim gameDirectory As String = folderNames(folderNames.Length - 1)
					Dim regname As String = folderNames(folderNames.Length - 1)
					Dim sb As Integer = 220
					Dim mp As Boolean = False

					regname = regname.ToLower

					Dim regexMatch As Match

					Dim reader As New StreamReader(folder & "\gameinfo.txt")
					While reader.Peek <> -1
						Dim line As String = reader.ReadLine()
						If line.ToLower.Contains("steamappid") Then
							regexMatch = Regex.Match(line.Trim, "\d+")
							If regexMatch.Success Then sb = Integer.Parse(regexMatch.Value)
						ElseIf line.ToLower.Trim.StartsWith("game") And line.ToLower.Trim.Contains("""") Then
							' The greedy match takes the text from the first quote to the last
							' one, e.g. game "My Mod" gives My Mod after the quotes are trimmed.
							regexMatch = Regex.Match(line.Trim, """.*""")
							name = regexMatch.Value
							name = name.Trim(""""c)
						ElseIf line.ToLower.Trim.StartsWith("type") AndAlso line.ToLower.Trim.Contains("multiplayer") Then
							mp = True
						End If
					End While
					reader.Close()

					gameList.Add(New Game(0, name, "", regname, gameDirectory, "", mp, sb, True))
				End If
			Next
		Catch ex As Exception
		End Try
	End Sub

	Private Sub CleanUpSourceBuilds(ByVal builds As ArrayList)
		Dim foundBuild As Build
		For Each currentGame As Game In gameList
			foundBuild = FindBuild(currentGame, builds)
			currentGame.ChangeSourceBuildName = foundBuild.ChangeCode
		Next
	End Sub

	''' <summary>
	''' Falls back to builds(0), so builds must not be empty. The last build whose app ID equals the
	''' game's source build wins. If none matches, a listed game whose app ID equals that source
	''' build is resolved recursively, e.g. a mod on source build 300 takes the build of the game
	''' with app ID 300.
	''' </summary>
	Private Function FindBuild(ByVal currentGame As Game, ByVal builds As ArrayList) As Build
		Dim foundBuild As Build = CType(builds(0), Build)
		Dim foundParentBuild As Boolean = False
		' First search for the appId
		For Each thisbuild As Build In builds
			If currentGame.ChangeSourceBuild = thisbuild.ChangeAppId Then
				' Found the parent build
				foundBuild = thisbuild
				foundParentBuild = True
			End If
		Next
		' If we haven't found a build, search again
		If Not foundParentBuild Then
			' Check for children builds
			For Each thisgame As Game In gameList
				If currentGame.ChangeSourceBuild = thisgame.ChangeAppId Then
					' It is a child build
					' Search for the parent
					foundBuild = FindBuild(thisgame, builds)
				End If
			Next
		End If
		Return foundBuild
	End Function

#End Region

End Class
