''' <summary>
''' One record per "build" element of builds.xml, filled by Builds.GetBuildsFromFile. Apart from
''' the identifiers and the two maximum values, each field is a flag telling whether the build
''' supports that setting.
''' </summary>
Public Class Build
	''' <summary>
	''' appid is the only identifier stored as an Integer, so it is the one value whose constructor
	''' position the compiler can check against name and code.
	''' </summary>
	Private appid As Integer
	''' <summary>
	''' name and code share one declaration and one type, so swapping their constructor arguments
	''' still compiles and stores each in the other's field; code is the one that ToString shows.
	''' </summary>
	Private name, code As String
	''' <summary>
	''' All of these are Boolean, so the compiler cannot catch two flags swapped between this
	''' list, the constructor arguments and the call in Builds.
	''' </summary>
	Private resolution, windowed, fieldOfView, modelDetail, textureDetail, shaderDetail, waterDetail, shadowDetail, shadowToTexture, antiAliasing, filteringMode, hdr, motionBlur, background, colorCorrection, vSync, brightness, directX, noVid, gameVolume, musicVolume, speakers, soundQuality, captioning, sensitivity, fPSMax, jpegQuality, customConfig, console, consoleKey, showFPS, mouseFilter, weaponSwitch, quickInfo, cheats, difficulty, nickName, password, voiceEnable, boostMic, transmitVolume, recieveVolume, downloadFilter, spray, updateRate, cMDRate, rate, netGraph, netGraphPosition As Boolean
	''' <summary>
	''' Parsed from AntiAliasingMaxValue with no range check, so any Integer the file holds ends
	''' up here, zero or negative included.
	''' </summary>
	Private maxAntialising As Integer
	''' <summary>
	''' Kept as the raw text of TextureDetailMaxValue and never parsed, so any string from the
	''' file is accepted, an empty one included.
	''' </summary>
	Private maxTextureDetail As String

	''' <summary>
	''' Arguments are positional and must follow the order used in Builds.GetBuildsFromFile.
	''' maxTextureDetail (String) comes right after textureDetail, and maxAntiAliasing (Integer)
	''' comes right after antiAliasing. Every other setting is a Boolean, so a shifted argument
	''' still compiles and silently stores the wrong flag.
	''' </summary>
	Public Sub New(ByVal appid As Integer, ByVal name As String, ByVal code As String, ByVal resolution As Boolean, ByVal windowed As Boolean, ByVal fieldOfView As Boolean, ByVal modelDetail As Boolean, ByVal textureDetail As Boolean, ByVal maxTextureDetail As String, ByVal shaderDetail As Boolean, ByVal waterDetail As Boolean, ByVal shadowDetail As Boolean, ByVal shadowToTexture As Boolean, ByVal antiAliasing As Boolean, ByVal maxAntiAliasing As Integer, ByVal filteringMode As Boolean, ByVal hdr As Boolean, ByVal motionBlur As Boolean, ByVal background As Boolean, ByVal colorCorrection As Boolean, ByVal vSync As Boolean, ByVal brightness As Boolean, ByVal directx As Boolean, ByVal noVid As Boolean, ByVal gameVolume As Boolean, ByVal musicVolume As Boolean, ByVal speakers As Boolean, ByVal soundQuality As Boolean, ByVal captioning As Boolean, ByVal sensitivity As Boolean, ByVal fPSMax As Boolean, ByVal jpegQuality As Boolean, ByVal customConfig As Boolean, ByVal console As Boolean, ByVal consoleKey As Boolean, ByVal showFPS As Boolean, ByVal mouseFilter As Boolean, ByVal weaponSwitch As Boolean, ByVal quickInfo As Boolean, ByVal cheats As Boolean, ByVal difficulty As Boolean, ByVal nickName As Boolean, ByVal password As Boolean, ByVal voiceEnable As Boolean, ByVal boostMic As Boolean, ByVal transmitVolume As Boolean, ByVal recieveVolume As Boolean, ByVal downloadFilter As Boolean, ByVal spray As Boolean, ByVal updateRate As Boolean, ByVal cMDRate As Boolean, ByVal rate As Boolean, ByVal netGraph As Boolean, ByVal netGraphPosition As Boolean)
		' Every parameter except maxAntiAliasing has the same name as a field, and Visual Basic
		' identifiers ignore case, so a bare name here means the parameter. Me. is what selects
		' the field: a line such as resolution = resolution would assign the parameter to itself
		' and leave the field at its default.
		Me.appid = appid
		Me.name = name
		' Stored exactly as passed, Nothing included, and this is the value ToString later
		' returns.
		Me.code = code
		Me.resolution = resolution
		Me.windowed = windowed
		Me.fieldOfView = fieldOfView
		Me.modelDetail = modelDetail
		' textureDetail and maxTextureDetail are not checked against each other, so a Build can
		' hold a maximum text while the flag is False, or an empty maximum while it is True.
		Me.textureDetail = textureDetail
		Me.maxTextureDetail = maxTextureDetail
		Me.shaderDetail = shaderDetail
		Me.waterDetail = waterDetail
		Me.shadowDetail = shadowDetail
		Me.shadowToTexture = shadowToTexture
		' As with texture detail, nothing ties antiAliasing to the maximum below, so a False flag
		' can sit beside any Integer maximum.
		Me.antiAliasing = antiAliasing
		' The field and parameter names differ in spelling, so the parameter does not hide the
		' field here and this is the one assignment that would work without Me.
		Me.maxAntialising = maxAntiAliasing
		Me.filteringMode = filteringMode
		Me.hdr = hdr
		Me.motionBlur = motionBlur
		Me.background = background
		Me.colorCorrection = colorCorrection
		Me.vSync = vSync
		Me.brightness = brightness
		' directx and directX are the same identifier to Visual Basic because only their case
		' differs, so Me. is again what makes the left side the field.
		Me.directX = directx
		Me.noVid = noVid
		Me.gameVolume = gameVolume
		Me.musicVolume = musicVolume
		Me.speakers = speakers
		Me.soundQuality = soundQuality
		Me.captioning = captioning
		Me.sensitivity = sensitivity
		Me.fPSMax = fPSMax
		Me.jpegQuality = jpegQuality
		Me.customConfig = customConfig
		Me.console = console
		Me.consoleKey = consoleKey
		Me.showFPS = showFPS
		Me.mouseFilter = mouseFilter
		Me.weaponSwitch = weaponSwitch
		Me.quickInfo = quickInfo
		Me.cheats = cheats
		Me.difficulty = difficulty
		Me.nickName = nickName
		Me.password = password
		Me.voiceEnable = voiceEnable
		Me.boostMic = boostMic
		Me.transmitVolume = transmitVolume
		Me.recieveVolume = recieveVolume
		Me.downloadFilter = downloadFilter
		Me.spray = spray
		Me.updateRate = updateRate
		Me.cMDRate = cMDRate
		Me.rate = rate
		Me.netGraph = netGraph
		' This is the last of the assignments. A field added to the declaration but not assigned
		' here would stay False in every Build, with nothing at compile time to point it out.
		Me.netGraphPosition = netGraphPosition
	End Sub

	''' <summary>
	''' Holds the BuildID value from builds.xml. Like every property below, the setter stores
	''' the value without any check and the getter returns the field unchanged.
	''' </summary>
	Public Property ChangeAppId() As Integer
		Get
			Return appid
		End Get
		Set(ByVal value As Integer)
			appid = value
		End Set
	End Property

	Public Property ChangeName() As String
		Get
			Return name
		End Get
		Set(ByVal value As String)
			name = value
		End Set
	End Property

	Public Property ChangeCode() As String
		Get
			' ToString returns this same field, so setting ChangeCode also changes how the Build
			' is displayed when ToString is next called.
			Return code
		End Get
		Set(ByVal value As String)
			code = value
		End Set
	End Property

	Public Property ChangeResolution() As Boolean
		Get
			' Only whether the setting is supported is kept; no resolution value is stored in a
			' Build.
			Return resolution
		End Get
		Set(ByVal value As Boolean)
			resolution = value
		End Set
	End Property

	Public Property ChangeWindowed() As Boolean
		Get
			Return windowed
		End Get
		Set(ByVal value As Boolean)
			windowed = value
		End Set
	End Property

	Public Property ChangeFieldOfView() As Boolean
		Get
			Return fieldOfView
		End Get
		Set(ByVal value As Boolean)
			fieldOfView = value
		End Set
	End Property

	Public Property ChangeModelDetail() As Boolean
		Get
			Return modelDetail
		End Get
		Set(ByVal value As Boolean)
			modelDetail = value
		End Set
	End Property

	Public Property ChangeTextureDetail() As Boolean
		Get
			' Reading this flag says nothing about ChangeMaxTextureDetail, which must be read on
			' its own.
			Return textureDetail
		End Get
		Set(ByVal value As Boolean)
			textureDetail = value
		End Set
	End Property

	Public Property ChangeMaxTextureDetail() As String
		Get
			' Returns the raw text, so a caller that needs a number has to parse it and must
			' handle an empty or non-numeric value itself.
			Return maxTextureDetail
		End Get
		Set(ByVal value As String)
			maxTextureDetail = value
		End Set
	End Property

	Public Property ChangeShaderDetail() As Boolean
		Get
			Return shaderDetail
		End Get
		Set(ByVal value As Boolean)
			shaderDetail = value
		End Set
	End Property

	Public Property ChangeWaterDetail() As Boolean
		Get
			Return waterDetail
		End Get
		Set(ByVal value As Boolean)
			waterDetail = value
		End Set
	End Property

	Public Property ChangeShadowDetail() As Boolean
		Get
			Return shadowDetail
		End Get
		Set(ByVal value As Boolean)
			shadowDetail = value
		End Set
	End Property

	Public Property ChangeShadowToTexture() As Boolean
		Get
			Return shadowToTexture
		End Get
		Set(ByVal value As Boolean)
			shadowToTexture = value
		End Set
	End Property

	Public Property ChangeAntiAliasing() As Boolean
		Get
			' Setting this to False leaves ChangeMaxAntiAliasing unchanged, because the two values
			' sit in separate fields.
			Return antiAliasing
		End Get
		Set(ByVal value As Boolean)
			antiAliasing = value
		End Set
	End Property

	''' <summary>
	''' Backed by the maxAntialising field, which the constructor fills from its maxAntiAliasing
	''' argument.
	''' </summary>
	Public Property ChangeMaxAntiAliasing() As Integer
		Get
			Return maxAntialising
		End Get
		Set(ByVal value As Integer)
			maxAntialising = value
		End Set
	End Property

	Public Property ChangeFilteringMode() As Boolean
		Get
			Return filteringMode
		End Get
		Set(ByVal value As Boolean)
			filteringMode = value
		End Set
	End Property

	Public Property ChangeHDR() As Boolean
		Get
			' The property name and the field name differ only in case, which Visual Basic treats
			' as the same spelling.
			Return hdr
		End Get
		Set(ByVal value As Boolean)
			hdr = value
		End Set
	End Property

	Public Property ChangeMotionBlur() As Boolean
		Get
			Return motionBlur
		End Get
		Set(ByVal value As Boolean)
			motionBlur = value
		End Set
	End Property

	Public Property ChangeBackground() As Boolean
		Get
			Return background
		End Get
		Set(ByVal value As Boolean)
			background = value
		End Set
	End Property

	Public Property ChangeColorCorrection() As Boolean
		Get
			Return colorCorrection
		End Get
		Set(ByVal value As Boolean)
			colorCorrection = value
		End Set
	End Property

	Public Property ChangeVSync() As Boolean
		Get
			Return vSync
		End Get
		Set(ByVal value As Boolean)
			vSync = value
		End Set
	End Property

	Public Property ChangeBrightness() As Boolean
		Get
			Return brightness
		End Get
		Set(ByVal value As Boolean)
			brightness = value
		End Set
	End Property

	''' <summary>
	''' Backed by the directX field; despite the name, the getter returns a Boolean flag, not a
	''' level number.
	''' </summary>
	Public Property ChangeDirectXlevel() As Boolean
		Get
			Return directX
		End Get
		Set(ByVal value As Boolean)
			directX = value
		End Set
	End Property

	Public Property ChangeNoVid() As Boolean
		Get
			Return noVid
		End Get
		Set(ByVal value As Boolean)
			noVid = value
		End Set
	End Property

	Public Property ChangeGameVolume() As Boolean
		Get
			' This is a support flag like its neighbours; no volume level is stored, and the same
			' holds for ChangeMusicVolume below.
			Return gameVolume
		End Get
		Set(ByVal value As Boolean)
			gameVolume = value
		End Set
	End Property

	Public Property ChangeMusicVolume() As Boolean
		Get
			Return musicVolume
		End Get
		Set(ByVal value As Boolean)
			musicVolume = value
		End Set
	End Property

	Public Property ChangeSpeakers() As Boolean
		Get
			Return speakers
		End Get
		Set(ByVal value As Boolean)
			speakers = value
		End Set
	End Property

	Public Property ChangeSoundQuality() As Boolean
		Get
			Return soundQuality
		End Get
		Set(ByVal value As Boolean)
			soundQuality = value
		End Set
	End Property

	Public Property ChangeCaptioning() As Boolean
		Get
			Return captioning
		End Get
		Set(ByVal value As Boolean)
			captioning = value
		End Set
	End Property

	Public Property ChangeSensitivity() As Boolean
		Get
			Return sensitivity
		End Get
		Set(ByVal value As Boolean)
			sensitivity = value
		End Set
	End Property

	Public Property ChangeFPSMax() As Boolean
		Get
			' This is a Boolean telling whether the setting is supported, not a frame rate limit;
			' Build keeps no numeric maximum for it.
			Return fPSMax
		End Get
		Set(ByVal value As Boolean)
			fPSMax = value
		End Set
	End Property

	Public Property ChangeJpegQuality() As Boolean
		Get
			' As with FPSMax, only the flag is kept, with no quality number.
			Return jpegQuality
		End Get
		Set(ByVal value As Boolean)
			jpegQuality = value
		End Set
	End Property

	Public Property ChangeCustomConfig() As Boolean
		Get
			Return customConfig
		End Get
		Set(ByVal value As Boolean)
			customConfig = value
		End Set
	End Property

	Public Property ChangeConsole() As Boolean
		Get
			' console and consoleKey below are separate flags, so one can be True while the other
			' is False.
			Return console
		End Get
		Set(ByVal value As Boolean)
			console = value
		End Set
	End Property

	Public Property ChangeConsoleKey() As Boolean
		Get
			Return consoleKey
		End Get
		Set(ByVal value As Boolean)
			consoleKey = value
		End Set
	End Property

	Public Property ChangeShowFPS() As Boolean
		Get
			Return showFPS
		End Get
		Set(ByVal value As Boolean)
			showFPS = value
		End Set
	End Property

	Public Property ChangeMouseFilter() As Boolean
		Get
			Return mouseFilter
		End Get
		Set(ByVal value As Boolean)
			mouseFilter = value
		End Set
	End Property

	Public Property ChangeWeaponSwitch() As Boolean
		Get
			Return weaponSwitch
		End Get
		Set(ByVal value As Boolean)
			weaponSwitch = value
		End Set
	End Property

	Public Property ChangeQuickInfo() As Boolean
		Get
			Return quickInfo
		End Get
		Set(ByVal value As Boolean)
			quickInfo = value
		End Set
	End Property

	Public Property ChangeCheats() As Boolean
		Get
			Return cheats
		End Get
		Set(ByVal value As Boolean)
			cheats = value
		End Set
	End Property

	Public Property ChangeDifficulty() As Boolean
		Get
			Return difficulty
		End Get
		Set(ByVal value As Boolean)
			difficulty = value
		End Set
	End Property

	Public Property ChangeNickname() As Boolean
		Get
			' This is a Boolean support flag; no nickname text is held in a Build.
			Return nickName
		End Get
		Set(ByVal value As Boolean)
			nickName = value
		End Set
	End Property

	Public Property ChangePassword() As Boolean
		Get
			' Again only a flag, so no password text is ever stored in this class.
			Return password
		End Get
		Set(ByVal value As Boolean)
			password = value
		End Set
	End Property

	Public Property ChangeVoiceEnable() As Boolean
		Get
			' voiceEnable, boostMic, transmitVolume and recieveVolume are stored independently, so
			' none of them implies another.
			Return voiceEnable
		End Get
		Set(ByVal value As Boolean)
			voiceEnable = value
		End Set
	End Property

	Public Property ChangeBoostMic() As Boolean
		Get
			Return boostMic
		End Get
		Set(ByVal value As Boolean)
			boostMic = value
		End Set
	End Property

	Public Property ChangeTransmitVolume() As Boolean
		Get
			Return transmitVolume
		End Get
		Set(ByVal value As Boolean)
			transmitVolume = value
		End Set
	End Property

	Public Property ChangeRecieveVolume() As Boolean
		Get
			' recieveVolume is the field name exactly as declared and as used by the constructor
			' parameter.
			Return recieveVolume
		End Get
		Set(ByVal value As Boolean)
			recieveVolume = value
		End Set
	End Property

	Public Property ChangeDownloadFilter() As Boolean
		Get
			Return downloadFilter
		End Get
		Set(ByVal value As Boolean)
			downloadFilter = value
		End Set
	End Property

	Public Property ChangeSpray() As Boolean
		Get
			Return spray
		End Get
		Set(ByVal value As Boolean)
			spray = value
		End Set
	End Property

	Public Property ChangeUpdateRate() As Boolean
		Get
			' updateRate, cMDRate and rate are three unrelated Booleans, each set only through its
			' own constructor argument or setter.
			Return updateRate
		End Get
		Set(ByVal value As Boolean)
			updateRate = value
		End Set
	End Property

	Public Property ChangeCmdRate() As Boolean
		Get
			' Because Visual Basic ignores case, cMDRate, cmdRate and CMDRATE all name this same
			' field.
			Return cMDRate
		End Get
		Set(ByVal value As Boolean)
			cMDRate = value
		End Set
	End Property

	Public Property ChangeRate() As Boolean
		Get
			Return rate
		End Get
		Set(ByVal value As Boolean)
			rate = value
		End Set
	End Property

	Public Property ChangeNetGraph() As Boolean
		Get
			' netGraph and netGraphPosition are independent, so a position flag can be True while
			' netGraph is False.
			Return netGraph
		End Get
		Set(ByVal value As Boolean)
			netGraph = value
		End Set
	End Property

	Public Property ChangeNetGraphPosition() As Boolean
		Get
			' This is the last flag in the constructor's argument order, which mirrors the field
			' list from resolution through netGraphPosition.
			Return netGraphPosition
		End Get
		Set(ByVal value As Boolean)
			netGraphPosition = value
		End Set
	End Property

	''' <summary>
	''' List and combo box controls call ToString to display items, so a Build added to one
	''' shows its code rather than the type name.
	''' </summary>
	Public Overrides Function ToString() As String
		' Returns the field itself, so it gives Nothing when code was never set to text. In Visual
		' Basic the = operator treats a Nothing string as equal to "", so such a result compares
		' equal to an empty code.
		Return code
	End Function

End Class
