' Loads a list of Build records from builds.xml and keeps them in an ArrayList that callers read
' or replace through ChangeBuilds. The constructor fills the list once. RefreshBuilds empties it
' and reads the file again, because the reader only appends. Each "build" element under the root
' must carry every expected child element, with text that parses as the declared type, or loading
' stops with a fatal message. A missing file gets the same treatment.
Imports System.IO
Imports System.Xml

Public Class Builds
	''' <summary>
	''' Holds Build objects in file order; the reader only appends, so anything that reloads must
	''' clear it first.
	''' </summary>
	Private buildList As New ArrayList
	''' <summary>
	''' A relative name, so it is resolved against the process's current directory.
	''' </summary>
	Private Const FILENAME As String = "builds.xml"

	Public Sub New()
		GetBuildsFromFile()
	End Sub

	''' <summary>
	''' Clearing before the read keeps a second load from duplicating every build. If the file has
	''' become unreadable, the list ends up holding only the builds read before the failure.
	''' </summary>
	Public Sub RefreshBuilds()
		buildList.Clear()
		GetBuildsFromFile()
	End Sub

	''' <summary>
	''' Hands out the list object itself, so changes a caller makes show up here and in
	''' AmountOfBuilds. A list assigned through the setter becomes the one that RefreshBuilds clears
	''' and refills.
	''' </summary>
	Public Property ChangeBuilds() As ArrayList
		Get
			Return buildList
		End Get
		Set(ByVal value As ArrayList)
			buildList = value
		End Set
	End Property

	Public Function AmountOfBuilds() As Integer
		Return buildList.Count
	End Function

	''' <summary>
	''' Appends one Build per element; builds appended before a failure stay in the list.
	''' </summary>
	Private Sub GetBuildsFromFile()
		If File.Exists(FILENAME) Then
			Try
				Dim myXmlDocument As New XmlDocument()
				myXmlDocument.Load(FILENAME)

				Dim nodes As XmlNodeList

				' Only direct "build" children of the root element are read; other children and
				' deeper nodes are ignored.
				nodes = myXmlDocument.DocumentElement.SelectNodes("build")

				For Each node As XmlNode In nodes
                       ' SelectSingleNode returns Nothing when a child is missing, so reading
                       ' InnerText throws and lands in the Catch below. Integer.Parse also throws
                       ' on empty or non-numeric text.
                       Dim appId As Integer = Integer.Parse(node.SelectSingleNode("BuildID").InnerText)
                       Dim code As String = node.SelectSingleNode("Code").InnerText
                       Dim name As String = node.SelectSingleNode("Name").InnerText
                       ' Boolean.Parse accepts only "True" or "False", ignoring case and
                       ' surrounding white space; any other text, such as "1", aborts the whole
                       ' load.
                       Dim resolution As Boolean = Boolean.Parse(node.SelectSingleNode("Resolution").InnerText)
                       Dim windowed As Boolean = Boolean.Parse(node.SelectSingleNode("Windowed").InnerText)
                       Dim fieldOfView As Boolean = Boolean.Parse(node.SelectSingleNode("FieldOfView").InnerText)
                       Dim modelDetail As Boolean = Boolean.Parse(node.SelectSingleNode("ModelDetail").InnerText)
                       Dim textureDetail As Boolean = Boolean.Parse(node.SelectSingleNode("TextureDetail").InnerText)
                       ' Kept as raw text with no parsing, unlike AntiAliasingMaxValue below,
                       ' which must parse as an integer.
                       Dim maxTextureDetailValue As String = node.SelectSingleNode("TextureDetailMaxValue").InnerText
                       Dim shaderDetail As Boolean = Boolean.Parse(node.SelectSingleNode("ShaderDetail").InnerText)
                       Dim waterDetail As Boolean = Boolean.Parse(node.SelectSingleNode("WaterDetail").InnerText)
                       Dim shadowDetail As Boolean = Boolean.Parse(node.SelectSingleNode("ShadowDetail").InnerText)
                       Dim shadowToTexture As Boolean = Boolean.Parse(node.SelectSingleNode("ShadowToTexture").InnerText)
                       Dim antiAliasing As Boolean = Boolean.Parse(node.SelectSingleNode("AntiAliasing").InnerText)
                       Dim antiAliasingValue As Integer = Integer.Parse(node.SelectSingleNode("AntiAliasingMaxValue").InnerText)
                       Dim filteringMode As Boolean = Boolean.Parse(node.SelectSingleNode("FilteringMode").InnerText)
                       Dim hdr As Boolean = Boolean.Parse(node.SelectSingleNode("Hdr").InnerText)
                       Dim motionBlur As Boolean = Boolean.Parse(node.SelectSingleNode("MotionBlur").InnerText)
                       Dim background As Boolean = Boolean.Parse(node.SelectSingleNode("Background").InnerText)
                       Dim colorCorrection As Boolean = Boolean.Parse(node.SelectSingleNode("ColorCorrection").InnerText)
                       Dim vSync As Boolean = Boolean.Parse(node.SelectSingleNode("Vsync").InnerText)
                       Dim brightness As Boolean = Boolean.Parse(node.SelectSingleNode("Brightness").InnerText)
                       Dim directX As Boolean = Boolean.Parse(node.SelectSingleNode("DirectX").InnerText)
                       Dim noVid As Boolean = Boolean.Parse(node.SelectSingleNode("NoVid").InnerText)
                       Dim gameVolume As Boolean = Boolean.Parse(node.SelectSingleNode("GameVolume").InnerText)
                       Dim musicVolume As Boolean = Boolean.Parse(node.SelectSingleNode("MusicVolume").InnerText)
                       Dim speakers As Boolean = Boolean.Parse(node.SelectSingleNode("Speakers").InnerText)
                       Dim soundQuality As Boolean = Boolean.Parse(node.SelectSingleNode("SoundQuality").InnerText)
                       Dim captioning As Boolean = Boolean.Parse(node.SelectSingleNode("Captioning").InnerText)
                       Dim sensitivity As Boolean = Boolean.Parse(node.SelectSingleNode("Sensitivity").InnerText)
                       Dim fpsMax As Boolean = Boolean.Parse(node.SelectSingleNode("FPSMax").InnerText)
                       Dim jpegQuality As Boolean = Boolean.Parse(node.SelectSingleNode("JpegQuality").InnerText)
                       Dim customConfig As Boolean = Boolean.Parse(node.SelectSingleNode("CustomConfig").InnerText)
                       Dim console As Boolean = Boolean.Parse(node.SelectSingleNode("Console").InnerText)
                       Dim consoleKey As Boolean = Boolean.Parse(node.SelectSingleNode("ConsoleKey").InnerText)
                       Dim showFPS As Boolean = Boolean.Parse(node.SelectSingleNode("ShowFPS").InnerText)
                       Dim mouseFilter As Boolean = Boolean.Parse(node.SelectSingleNode("MouseFilter").InnerText)
                       Dim weaponSwitch As Boolean = Boolean.Parse(node.SelectSingleNode("WeaponSwitch").InnerText)
                       Dim quickInfo As Boolean = Boolean.Parse(node.SelectSingleNode("QuickInfo").InnerText)
                       Dim cheats As Boolean = Boolean.Parse(node.SelectSingleNode("Cheats").InnerText)
                       Dim difficulty As Boolean = Boolean.Parse(node.SelectSingleNode("Difficulty").InnerText)
                       Dim nickname As Boolean = Boolean.Parse(node.SelectSingleNode("Nickname").InnerText)
                       Dim password As Boolean = Boolean.Parse(node.SelectSingleNode("Password").InnerText)
                       Dim voiceEnable As Boolean = Boolean.Parse(node.SelectSingleNode("VoiceEnable").InnerText)
                       Dim boostMic As Boolean = Boolean.Parse(node.SelectSingleNode("BoostMic").InnerText)
                       Dim transmitVolume As Boolean = Boolean.Parse(node.SelectSingleNode("TransmitVolume").InnerText)
                       Dim recieveVolume As Boolean = Boolean.Parse(node.SelectSingleNode("RecieveVolume").InnerText)
                       Dim downloadFilter As Boolean = Boolean.Parse(node.SelectSingleNode("DownloadFilter").InnerText)
                       Dim spray As Boolean = Boolean.Parse(node.SelectSingleNode("Spray").InnerText)
                       Dim updateRate As Boolean = Boolean.Parse(node.SelectSingleNode("UpdateRate").InnerText)
                       Dim cMDRate As Boolean = Boolean.Parse(node.SelectSingleNode("CMDRate").InnerText)
                       Dim rate As Boolean = Boolean.Parse(node.SelectSingleNode("Rate").InnerText)
                       Dim netGraph As Boolean = Boolean.Parse(node.SelectSingleNode("NetGraph").InnerText)
                       Dim netGraphPosition As Boolean = Boolean.Parse(node.SelectSingleNode("NetGraphPosition").InnerText)

                       ' Arguments follow the Build constructor's order, where name comes before
                       ' code even though code was read first.
                       buildList.Add(New Build(appId, name, code, resolution, windowed, fieldOfView, modelDetail, textureDetail, maxTextureDetailValue, shaderDetail, waterDetail, shadowDetail, shadowToTexture, antiAliasing, antiAliasingValue, filteringMode, hdr, motionBlur, background, colorCorrection, vSync, brightness, directX, noVid, gameVolume, musicVolume, speakers, soundQuality, captioning, sensitivity, fpsMax, jpegQuality, customConfig, console, consoleKey, showFPS, mouseFilter, weaponSwitch, quickInfo, cheats, difficulty, nickname, password, voiceEnable, boostMic, transmitVolume, recieveVolume, downloadFilter, spray, updateRate, cMDRate, rate, netGraph, netGraphPosition))
                   Next
               Catch ex As Exception
                   ' Any XML or parse failure ends here. Application.Exit returns to this method,
                   ' so the constructor still completes with whatever was loaded so far.
                   MessageBox.Show("builds.xml is corrupt. Please download a new version." + ControlChars.NewLine + "VB Returns: " + ex.Message, "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                   Application.Exit()
               End Try
           Else
               ' A missing file gets its own message; the list stays empty and AmountOfBuilds
               ' returns 0.
               MessageBox.Show("Could not find builds.xml. Please download a new version.", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
               Application.Exit()
           End If
       End Sub

End Class
