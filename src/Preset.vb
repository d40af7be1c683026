''' <summary>
''' One named preset of game settings. It is held in memory until WritePresetToFile or
''' DeletePresetFromFile reads and rewrites presets.xml. Each setting has a value field plus an
''' enable_ flag of the same name, and the flag says whether the preset applies that setting. No
''' value is range-checked; each is stored and written as given.
''' </summary>
Public Class Preset

    ''' <summary>
    ''' The name is the key in the file. It is used both to find the entry to overwrite and to pick
    ''' the entries to delete.
    ''' </summary>
    Private name As String
    ''' <summary>
    ''' Kept as a String and written unchanged as the Resolution element's text. No format is
    ''' enforced, so text of any shape, including an empty string, is stored exactly as the caller
    ''' passed it.
    ''' </summary>
    Private resolution As String
    Private windowed As Boolean
    ''' <summary>
    ''' fieldOfView through hdr are Integers with no bounds. A value of 0, a negative number or
    ''' Integer.MaxValue (2147483647) is stored and later saved with the same digits, and a negative
    ''' number keeps its minus sign in the file.
    ''' </summary>
    Private fieldOfView As Integer
    Private modelDetail As Integer
    Private textureDetail As Integer
    Private shaderDetail As Integer
    Private waterDetail As Integer
    Private shadowDetail As Integer
    Private antiAliasing As Integer
    Private filteringMode As Integer
    ''' <summary>
    ''' Held as an Integer rather than a Boolean, so the Hdr element receives a number and not True
    ''' or False. Any code that reads the file back has to parse digits for this setting.
    ''' </summary>
    Private hdr As Integer
    ''' <summary>
    ''' motionBlur through vSync are Booleans. Each is saved under its own element, and vSync's
    ''' element is spelled Vsync, so the field and the element differ in case.
    ''' </summary>
    Private motionBlur As Boolean
    Private background As Boolean
    Private colorCorrection As Boolean
    Private vSync As Boolean
    Private brightness As Integer
    ''' <summary>
    ''' Reached through ChangeDirectXLevel and saved under the element DirectX. The field, the
    ''' property and the element each spell the setting differently, and only the element spelling
    ''' matters for matching what is already in the file.
    ''' </summary>
    Private directx As Integer
    Private noVid As Boolean
    ''' <summary>
    ''' gameVolume through captioning are Integers. None of them is clamped to a volume or quality
    ''' range, so each is kept exactly as given.
    ''' </summary>
    Private gameVolume As Integer
    Private musicVolume As Integer
    Private speakers As Integer
    Private soundQuality As Integer
    Private captioning As Integer
    ''' <summary>
    ''' The only Decimal setting. A Decimal holds a value such as 1.5 exactly in memory, and it
    ''' becomes text only when one of the two branches of WritePresetToFile writes it.
    ''' </summary>
    Private sensitivity As Decimal
    Private fPSMax As Integer
    Private jpegQuality As Integer
    ''' <summary>
    ''' One of six free-text settings, together with resolution, consoleKey, nickname, password and
    ''' spray. Each is written whole as one element's text, with no trimming or splitting.
    ''' </summary>
    Private customConfig As String
    Private console As Boolean
    ''' <summary>
    ''' Kept as a String rather than a single Char, so an empty value or a value of several
    ''' characters is stored as given.
    ''' </summary>
    Private consoleKey As String
    Private showFPS As Boolean
    Private mouseFilter As Boolean
    Private weaponSwitch As Boolean
    Private quickInfo As Boolean
    Private cheats As Boolean
    Private difficulty As Integer
    Private nickname As String
    Private password As String
    Private voiceEnable As Boolean
    Private boostMic As Boolean
    Private transmitVolume As Integer
    ''' <summary>
    ''' The spelling recieve is used in the same way in the field, in ChangeRecieveVolume and in the
    ''' RecieveVolume and Enable_RecieveVolume elements. The stored element names must keep that
    ''' spelling, or presets already in the file can no longer be updated.
    ''' </summary>
    Private recieveVolume As Integer
    Private downloadFilter As Integer
    Private spray As String
    Private updateRate As Integer
    ''' <summary>
    ''' Exposed as ChangeCmdRate and saved as CMDRate. The file depends only on the element
    ''' spelling, not on this field's casing.
    ''' </summary>
    Private cMDRate As Integer
    Private rate As Integer
    Private netGraph As Integer
    ''' <summary>
    ''' The last value field. In the constructor, the parameter that follows it, enable_resolution,
    ''' opens the run of flags, so this is where values and flags meet in the argument list.
    ''' </summary>
    Private netGraphPosition As Integer
    ''' <summary>
    ''' One flag per value field above, in the same order, each telling whether the preset applies
    ''' that setting.
    ''' </summary>
    Private enable_resolution As Boolean
    ''' <summary>
    ''' The constructor sets all 48 flags from its arguments, so none of them keeps the False
    ''' default it would have as an unassigned Boolean field.
    ''' </summary>
    Private enable_windowed As Boolean
    Private enable_fieldOfView As Boolean
    Private enable_modelDetail As Boolean
    Private enable_textureDetail As Boolean
    Private enable_shaderDetail As Boolean
    Private enable_waterDetail As Boolean
    Private enable_shadowDetail As Boolean
    Private enable_antiAliasing As Boolean
    Private enable_filteringMode As Boolean
    Private enable_hdr As Boolean
    Private enable_motionBlur As Boolean
    Private enable_background As Boolean
    Private enable_colorCorrection As Boolean
    Private enable_vSync As Boolean
    Private enable_brightness As Boolean
    Private enable_directx As Boolean
    Private enable_noVid As Boolean
    Private enable_gameVolume As Boolean
    Private enable_musicVolume As Boolean
    Private enable_speakers As Boolean
    Private enable_soundQuality As Boolean
    Private enable_captioning As Boolean
    Private enable_sensitivity As Boolean
    Private enable_fPSMax As Boolean
    Private enable_jpegQuality As Boolean
    Private enable_customConfig As Boolean
    Private enable_console As Boolean
    Private enable_consoleKey As Boolean
    Private enable_showFPS As Boolean
    Private enable_mouseFilter As Boolean
    Private enable_weaponSwitch As Boolean
    Private enable_quickInfo As Boolean
    Private enable_cheats As Boolean
    Private enable_difficulty As Boolean
    Private enable_nickname As Boolean
    Private enable_password As Boolean
    Private enable_voiceEnable As Boolean
    Private enable_boostMic As Boolean
    Private enable_transmitVolume As Boolean
    Private enable_recieveVolume As Boolean
    Private enable_downloadFilter As Boolean
    Private enable_spray As Boolean
    Private enable_updateRate As Boolean
    Private enable_cMDRate As Boolean
    Private enable_rate As Boolean
    Private enable_netGraph As Boolean
    ''' <summary>
    ''' The last flag. It is also the last constructor parameter and the last element that both
    ''' branches of WritePresetToFile write.
    ''' </summary>
    Private enable_netGraphPosition As Boolean

    ''' <summary>
    ''' Both methods load and save this path in place. Neither creates the file or its presets root
    ''' element, so both must already exist before a preset can be written or deleted.
    ''' </summary>
    Private Const FILENAME As String = "presets.xml"

    ''' <summary>
    ''' The constructor takes every setting value and then every enable flag, in the same order as
    ''' the fields. The arguments are positional and many share a type. Two swapped Integer or
    ''' Boolean arguments still compile and store values under the wrong setting without any error.
    ''' </summary>
    Public Sub New(ByVal name As String, ByVal resolution As String, ByVal windowed As Boolean, ByVal fieldOfView As Integer, ByVal modeldetail As Integer, ByVal textureDetail As Integer, ByVal shaderDetail As Integer, ByVal waterDetail As Integer, ByVal shadowDetail As Integer, ByVal antiAliasing As Integer, ByVal Filteringmode As Integer, ByVal hdr As Integer, ByVal Motionblur As Boolean, ByVal background As Boolean, ByVal colorCorrection As Boolean, ByVal vsync As Boolean, ByVal Brightness As Integer, ByVal directx As Integer, ByVal novid As Boolean, ByVal gameVolume As Integer, ByVal musicVolume As Integer, ByVal speakers As Integer, ByVal soundQuality As Integer, ByVal captioning As Integer, ByVal sensitivity As Decimal, ByVal fPSMax As Integer, ByVal jpegQuality As Integer, ByVal customConfig As String, ByVal console As Boolean, ByVal consoleKey As String, ByVal showFPS As Boolean, ByVal mouseFilter As Boolean, ByVal weaponSwitch As Boolean, ByVal quickInfo As Boolean, ByVal cheats As Boolean, ByVal difficulty As Integer, ByVal nickname As String, ByVal password As String, ByVal voiceEnable As Boolean, ByVal boostMic As Boolean, ByVal transmitVolume As Integer, ByVal recieveVolume As Integer, ByVal downloadFilter As Integer, ByVal spray As String, ByVal updateRate As Integer, ByVal cMDRate As Integer, ByVal rate As Integer, ByVal netGraph As Integer, ByVal netGraphPosition As Integer, ByVal enable_resolution As Boolean, ByVal enable_windowed As Boolean, ByVal enable_fieldOfView As Boolean, ByVal enable_modeldetail As Boolean, ByVal enable_textureDetail As Boolean, ByVal enable_shaderDetail As Boolean, ByVal enable_waterDetail As Boolean, ByVal enable_shadowDetail As Boolean, ByVal enable_antiAliasing As Boolean, ByVal enable_Filteringmode As Boolean, ByVal enable_hdr As Boolean, ByVal enable_Motionblur As Boolean, ByVal enable_background As Boolean, ByVal enable_colorCorrection As Boolean, ByVal enable_vsync As Boolean, ByVal enable_Brightness As Boolean, ByVal enable_directx As Boolean, ByVal enable_novid As Boolean, ByVal enable_gameVolume As Boolean, ByVal enable_musicVolume As Boolean, ByVal enable_speakers As Boolean, ByVal enable_soundQuality As Boolean, ByVal enable_captioning As Boolean, ByVal enable_sensitivity As Boolean, ByVal enable_fPSMax As Boolean, ByVal enable_jpegQuality As Boolean, ByVal enable_customConfig As Boolean, ByVal enable_console As Boolean, ByVal enable_consoleKey As Boolean, ByVal enable_showFPS As Boolean, ByVal enable_mouseFilter As Boolean, ByVal enable_weaponSwitch As Boolean, ByVal enable_quickInfo As Boolean, ByVal enable_cheats As Boolean, ByVal enable_difficulty As Boolean, ByVal enable_nickname As Boolean, ByVal enable_password As Boolean, ByVal enable_voiceEnable As Boolean, ByVal enable_boostMic As Boolean, ByVal enable_transmitVolume As Boolean, ByVal enable_recieveVolume As Boolean, ByVal enable_downloadFilter As Boolean, ByVal enable_spray As Boolean, ByVal enable_updateRate As Boolean, ByVal enable_cMDRate As Boolean, ByVal enable_rate As Boolean, ByVal enable_netGraph As Boolean, ByVal enable_netGraphPosition As Boolean)
        ' Me. is needed on every line here. VB names are case-insensitive, so parameters such as
        ' modeldetail and Filteringmode hide the fields modelDetail and filteringMode. Without Me.
        ' each parameter would just be assigned to itself and the field would keep its default.
        Me.name = name
        ' Each value is copied straight from its parameter in list order. No defaulting takes
        ' place, so a Nothing string stays Nothing in the field.
        Me.resolution = resolution
        Me.windowed = windowed
        Me.fieldOfView = fieldOfView
        Me.modelDetail = modeldetail
        Me.textureDetail = textureDetail
        Me.shaderDetail = shaderDetail
        Me.waterDetail = waterDetail
        Me.shadowDetail = shadowDetail
        Me.antiAliasing = antiAliasing
        Me.filteringMode = Filteringmode
        Me.hdr = hdr
        Me.motionBlur = Motionblur
        Me.background = background
        Me.colorCorrection = colorCorrection
        Me.vSync = vsync
        Me.brightness = Brightness
        Me.directx = directx
        Me.noVid = novid
        Me.gameVolume = gameVolume
        Me.musicVolume = musicVolume
        Me.speakers = speakers
        Me.soundQuality = soundQuality
        Me.captioning = captioning
        ' A Decimal keeps its scale. An argument of 1.50 is stored as 1.50, and when the file is
        ' written its text is 1.50 rather than 1.5.
        Me.sensitivity = sensitivity
        Me.fPSMax = fPSMax
        Me.jpegQuality = jpegQuality
        ' .NET strings are immutable, so later changes to the caller's variable do not alter what
        ' this preset holds.
        Me.customConfig = customConfig
        Me.console = console
        Me.consoleKey = consoleKey
        Me.showFPS = showFPS
        Me.mouseFilter = mouseFilter
        Me.weaponSwitch = weaponSwitch
        Me.quickInfo = quickInfo
        Me.cheats = cheats
        Me.difficulty = difficulty
        Me.nickname = nickname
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
        ' The last value assignment. The constructor reads no file, so a missing or locked
        ' presets.xml cannot make construction fail.
        Me.netGraphPosition = netGraphPosition
        ' Flags are stored exactly as passed. Nothing here checks that a flag and its value belong
        ' together.
        Me.enable_resolution = enable_resolution
        ' The flags are assigned in the same order as the flag parameters, beginning with
        ' resolution and ending with netGraphPosition.
        Me.enable_windowed = enable_windowed
        Me.enable_fieldOfView = enable_fieldOfView
        Me.enable_modelDetail = enable_modeldetail
        Me.enable_textureDetail = enable_textureDetail
        Me.enable_shaderDetail = enable_shaderDetail
        Me.enable_waterDetail = enable_waterDetail
        Me.enable_shadowDetail = enable_shadowDetail
        Me.enable_antiAliasing = enable_antiAliasing
        Me.enable_filteringMode = enable_Filteringmode
        Me.enable_hdr = enable_hdr
        Me.enable_motionBlur = enable_Motionblur
        Me.enable_background = enable_background
        Me.enable_colorCorrection = enable_colorCorrection
        Me.enable_vSync = enable_vsync
        Me.enable_brightness = enable_Brightness
        Me.enable_directx = enable_directx
        Me.enable_noVid = enable_novid
        Me.enable_gameVolume = enable_gameVolume
        Me.enable_musicVolume = enable_musicVolume
        Me.enable_speakers = enable_speakers
        Me.enable_soundQuality = enable_soundQuality
        Me.enable_captioning = enable_captioning
        ' enable_sensitivity is a plain Boolean like every other flag, even though the value it
        ' pairs with is the only Decimal.
        Me.enable_sensitivity = enable_sensitivity
        Me.enable_fPSMax = enable_fPSMax
        Me.enable_jpegQuality = enable_jpegQuality
        Me.enable_customConfig = enable_customConfig
        Me.enable_console = enable_console
        Me.enable_consoleKey = enable_consoleKey
        Me.enable_showFPS = enable_showFPS
        Me.enable_mouseFilter = enable_mouseFilter
        Me.enable_weaponSwitch = enable_weaponSwitch
        Me.enable_quickInfo = enable_quickInfo
        Me.enable_cheats = enable_cheats
        Me.enable_difficulty = enable_difficulty
        Me.enable_nickname = enable_nickname
        Me.enable_password = enable_password
        Me.enable_voiceEnable = enable_voiceEnable
        Me.enable_boostMic = enable_boostMic
        Me.enable_transmitVolume = enable_transmitVolume
        Me.enable_recieveVolume = enable_recieveVolume
        Me.enable_downloadFilter = enable_downloadFilter
        Me.enable_spray = enable_spray
        Me.enable_updateRate = enable_updateRate
        Me.enable_cMDRate = enable_cMDRate
        Me.enable_rate = enable_rate
        Me.enable_netGraph = enable_netGraph
        ' When the constructor returns, the preset exists only in memory. It reaches presets.xml
        ' only when WritePresetToFile is called.
        Me.enable_netGraphPosition = enable_netGraphPosition
    End Sub

    ''' <summary>
    ''' Setting this changes which stored entry WritePresetToFile and DeletePresetFromFile act on.
    ''' An entry saved under the old name stays in the file until it is deleted under that name.
    ''' </summary>
    Public Property ChangeName() As String
        Get
            ' Returns the same field that ToString shows and that both file methods compare with
            ' each stored Name element.
            Return name
        End Get
        Set(ByVal value As String)
            ' An empty string or Nothing is accepted here without complaint. Neither value is
            ' rejected until WritePresetToFile would have to add a new entry.
            name = value
        End Set
    End Property

    ''' <summary>
    ''' This property and every Change property after it only read or replace a field. None of them
    ''' touches presets.xml, so an edit is lost unless WritePresetToFile runs afterwards.
    ''' </summary>
    Public Property ChangeResolution() As String
        Get
            Return resolution
        End Get
        Set(ByVal value As String)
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

    ''' <summary>
    ''' Integer in and Integer out, with no bounds, like every Integer setting.
    ''' </summary>
    Public Property ChangeFieldOfView() As Integer
        Get
            Return fieldOfView
        End Get
        Set(ByVal value As Integer)
            fieldOfView = value
        End Set
    End Property

    Public Property ChangeModelDetail() As Integer
        Get
            Return modelDetail
        End Get
        Set(ByVal value As Integer)
            modelDetail = value
        End Set
    End Property

    Public Property ChangeTextureDetail() As Integer
        Get
            Return textureDetail
        End Get
        Set(ByVal value As Integer)
            textureDetail = value
        End Set
    End Property

    Public Property ChangeShaderDetail() As Integer
        Get
            Return shaderDetail
        End Get
        Set(ByVal value As Integer)
            shaderDetail = value
        End Set
    End Property

    Public Property ChangeWaterDetail() As Integer
        Get
            Return waterDetail
        End Get
        Set(ByVal value As Integer)
            waterDetail = value
        End Set
    End Property

    Public Property ChangeShadowDetail() As Integer
        Get
            Return shadowDetail
        End Get
        Set(ByVal value As Integer)
            shadowDetail = value
        End Set
    End Property

    Public Property ChangeAntiAliasing() As Integer
        Get
            Return antiAliasing
        End Get
        Set(ByVal value As Integer)
            antiAliasing = value
        End Set
    End Property

    Public Property ChangeFilteringMode() As Integer
        Get
            Return filteringMode
        End Get
        Set(ByVal value As Integer)
            filteringMode = value
        End Set
    End Property

    ''' <summary>
    ''' Typed Integer like its field. The property spells HDR in capitals, while the stored element
    ''' is spelled Hdr.
    ''' </summary>
    Public Property ChangeHDR() As Integer
        Get
            Return hdr
        End Get
        Set(ByVal value As Integer)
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

    ''' <summary>
    ''' The property spells VSync, the field vSync and the element Vsync. Only the element spelling
    ''' has to match what is stored in the file.
    ''' </summary>
    Public Property ChangeVSync() As Boolean
        Get
            Return vSync
        End Get
        Set(ByVal value As Boolean)
            vSync = value
        End Set
    End Property

    Public Property ChangeBrightness() As Integer
        Get
            Return brightness
        End Get
        Set(ByVal value As Integer)
            brightness = value
        End Set
    End Property

    ''' <summary>
    ''' The property name ends in Level, but it reads and writes the directx field, which is saved
    ''' as DirectX.
    ''' </summary>
    Public Property ChangeDirectXLevel() As Integer
        Get
            Return directx
        End Get
        Set(ByVal value As Integer)
            directx = value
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

    Public Property ChangeGameVolume() As Integer
        Get
            Return gameVolume
        End Get
        Set(ByVal value As Integer)
            gameVolume = value
        End Set
    End Property

    Public Property ChangeMusicVolume() As Integer
        Get
            Return musicVolume
        End Get
        Set(ByVal value As Integer)
            musicVolume = value
        End Set
    End Property

    Public Property ChangeSpeakers() As Integer
        Get
            Return speakers
        End Get
        Set(ByVal value As Integer)
            speakers = value
        End Set
    End Property

    Public Property ChangeSoundQuality() As Integer
        Get
            Return soundQuality
        End Get
        Set(ByVal value As Integer)
            soundQuality = value
        End Set
    End Property

    Public Property ChangeCaptioning() As Integer
        Get
            Return captioning
        End Get
        Set(ByVal value As Integer)
            captioning = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal in and Decimal out. The value here does not depend on culture; only the text
    ''' produced by WritePresetToFile does.
    ''' </summary>
    Public Property ChangeSensitivity() As Decimal
        Get
            Return sensitivity
        End Get
        Set(ByVal value As Decimal)
            sensitivity = value
        End Set
    End Property

    Public Property ChangeFPSMax() As Integer
        Get
            Return fPSMax
        End Get
        Set(ByVal value As Integer)
            fPSMax = value
        End Set
    End Property

    Public Property ChangeJpegQuality() As Integer
        Get
            Return jpegQuality
        End Get
        Set(ByVal value As Integer)
            jpegQuality = value
        End Set
    End Property

    ''' <summary>
    ''' The string is handed over as one piece of text, and the preset does not interpret it.
    ''' </summary>
    Public Property ChangeCustomConfig() As String
        Get
            Return customConfig
        End Get
        Set(ByVal value As String)
            customConfig = value
        End Set
    End Property


    Public Property ChangeConsole() As Boolean
        Get
            Return console
        End Get
        Set(ByVal value As Boolean)
            console = value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any string, including an empty one or one that is several characters long, because
    ''' the field is not a Char.
    ''' </summary>
    Public Property ChangeConsoleKey() As String
        Get
            Return consoleKey
        End Get
        Set(ByVal value As String)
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

    Public Property ChangeDifficulty() As Integer
        Get
            Return difficulty
        End Get
        Set(ByVal value As Integer)
            difficulty = value
        End Set
    End Property

    ''' <summary>
    ''' Free text with no length limit. The stored value is exactly what was last set.
    ''' </summary>
    Public Property ChangeNickname() As String
        Get
            Return nickname
        End Get
        Set(ByVal value As String)
            nickname = value
        End Set
    End Property

    Public Property ChangePassword() As String
        Get
            Return password
        End Get
        Set(ByVal value As String)
            password = value
        End Set
    End Property

    Public Property ChangeVoiceEnable() As Boolean
        Get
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

    Public Property ChangeTransmitVolume() As Integer
        Get
            Return transmitVolume
        End Get
        Set(ByVal value As Integer)
            transmitVolume = value
        End Set
    End Property

    ''' <summary>
    ''' The property keeps the same recieve spelling as its field and its elements.
    ''' </summary>
    Public Property ChangeRecieveVolume() As Integer
        Get
            Return recieveVolume
        End Get
        Set(ByVal value As Integer)
            recieveVolume = value
        End Set
    End Property

    Public Property ChangeDownloadFilter() As Integer
        Get
            Return downloadFilter
        End Get
        Set(ByVal value As Integer)
            downloadFilter = value
        End Set
    End Property

    Public Property ChangeSpray() As String
        Get
            Return spray
        End Get
        Set(ByVal value As String)
            spray = value
        End Set
    End Property

    Public Property ChangeUpdateRate() As Integer
        Get
            Return updateRate
        End Get
        Set(ByVal value As Integer)
            updateRate = value
        End Set
    End Property

    ''' <summary>
    ''' The property spells Cmd, the field cMDRate and the elements CMDRate and Enable_CMDRate. Only
    ''' the element spellings must stay as they are for the file.
    ''' </summary>
    Public Property ChangeCmdRate() As Integer
        Get
            Return cMDRate
        End Get
        Set(ByVal value As Integer)
            cMDRate = value
        End Set
    End Property

    Public Property ChangeRate() As Integer
        Get
            Return rate
        End Get
        Set(ByVal value As Integer)
            rate = value
        End Set
    End Property

    Public Property ChangeNetGraph() As Integer
        Get
            Return netGraph
        End Get
        Set(ByVal value As Integer)
            netGraph = value
        End Set
    End Property

    ''' <summary>
    ''' The last value property. Its flag counterpart, ChangeEnableNetGraphPosition, closes the list
    ''' of properties.
    ''' </summary>
    Public Property ChangeNetGraphPosition() As Integer
        Get
            Return netGraphPosition
        End Get
        Set(ByVal value As Integer)
            netGraphPosition = value
        End Set
    End Property

    ''' <summary>
    ''' The enable properties only hold the flags. WritePresetToFile writes each flag next to its
    ''' value and never uses a flag to skip a value.
    ''' </summary>
    Public Property ChangeEnableResolution() As Boolean
        Get
            ' Returns the stored flag. Nothing in this class reads it to decide what is written.
            Return enable_resolution
        End Get
        Set(ByVal value As Boolean)
            enable_resolution = value
        End Set
    End Property

    ''' <summary>
    ''' Each ChangeEnable property pairs with the value property of the same suffix. Setting one
    ''' never changes the other, so a preset can hold a value whose flag is off, or a flag that is
    ''' on while its value keeps whatever was passed to the constructor.
    ''' </summary>
    Public Property ChangeEnableWindowed() As Boolean
        Get
            Return enable_windowed
        End Get
        Set(ByVal value As Boolean)
            enable_windowed = value
        End Set
    End Property

    Public Property ChangeEnableFieldOfView() As Boolean
        Get
            Return enable_fieldOfView
        End Get
        Set(ByVal value As Boolean)
            enable_fieldOfView = value
        End Set
    End Property

    Public Property ChangeEnableModelDetail() As Boolean
        Get
            Return enable_modelDetail
        End Get
        Set(ByVal value As Boolean)
            enable_modelDetail = value
        End Set
    End Property

    Public Property ChangeEnableTextureDetail() As Boolean
        Get
            Return enable_textureDetail
        End Get
        Set(ByVal value As Boolean)
            enable_textureDetail = value
        End Set
    End Property

    Public Property ChangeEnableShaderDetail() As Boolean
        Get
            Return enable_shaderDetail
        End Get
        Set(ByVal value As Boolean)
            enable_shaderDetail = value
        End Set
    End Property

    Public Property ChangeEnableWaterDetail() As Boolean
        Get
            Return enable_waterDetail
        End Get
        Set(ByVal value As Boolean)
            enable_waterDetail = value
        End Set
    End Property

    Public Property ChangeEnableShadowDetail() As Boolean
        Get
            Return enable_shadowDetail
        End Get
        Set(ByVal value As Boolean)
            enable_shadowDetail = value
        End Set
    End Property

    Public Property ChangeEnableAntiAliasing() As Boolean
        Get
            Return enable_antiAliasing
        End Get
        Set(ByVal value As Boolean)
            enable_antiAliasing = value
        End Set
    End Property

    Public Property ChangeEnableFilteringMode() As Boolean
        Get
            Return enable_filteringMode
        End Get
        Set(ByVal value As Boolean)
            enable_filteringMode = value
        End Set
    End Property

    Public Property ChangeEnableHDR() As Boolean
        Get
            Return enable_hdr
        End Get
        Set(ByVal value As Boolean)
            enable_hdr = value
        End Set
    End Property

    Public Property ChangeEnableMotionBlur() As Boolean
        Get
            Return enable_motionBlur
        End Get
        Set(ByVal value As Boolean)
            enable_motionBlur = value
        End Set
    End Property

    Public Property ChangeEnableBackground() As Boolean
        Get
            Return enable_background
        End Get
        Set(ByVal value As Boolean)
            enable_background = value
        End Set
    End Property

    Public Property ChangeEnableColorCorrection() As Boolean
        Get
            Return enable_colorCorrection
        End Get
        Set(ByVal value As Boolean)
            enable_colorCorrection = value
        End Set
    End Property

    Public Property ChangeEnableVSync() As Boolean
        Get
            Return enable_vSync
        End Get
        Set(ByVal value As Boolean)
            enable_vSync = value
        End Set
    End Property

    Public Property ChangeEnableBrightness() As Boolean
        Get
            Return enable_brightness
        End Get
        Set(ByVal value As Boolean)
            enable_brightness = value
        End Set
    End Property

    ''' <summary>
    ''' The suffix follows the value property ChangeDirectXLevel, and the flag is saved as
    ''' Enable_DirectX.
    ''' </summary>
    Public Property ChangeEnableDirectXLevel() As Boolean
        Get
            Return enable_directx
        End Get
        Set(ByVal value As Boolean)
            enable_directx = value
        End Set
    End Property

    Public Property ChangeEnableNoVid() As Boolean
        Get
            Return enable_noVid
        End Get
        Set(ByVal value As Boolean)
            enable_noVid = value
        End Set
    End Property

    Public Property ChangeEnableGameVolume() As Boolean
        Get
            Return enable_gameVolume
        End Get
        Set(ByVal value As Boolean)
            enable_gameVolume = value
        End Set
    End Property

    Public Property ChangeEnableMusicVolume() As Boolean
        Get
            Return enable_musicVolume
        End Get
        Set(ByVal value As Boolean)
            enable_musicVolume = value
        End Set
    End Property

    Public Property ChangeEnableSpeakers() As Boolean
        Get
            Return enable_speakers
        End Get
        Set(ByVal value As Boolean)
            enable_speakers = value
        End Set
    End Property

    Public Property ChangeEnableSoundQuality() As Boolean
        Get
            Return enable_soundQuality
        End Get
        Set(ByVal value As Boolean)
            enable_soundQuality = value
        End Set
    End Property

    Public Property ChangeEnableCaptioning() As Boolean
        Get
            Return enable_captioning
        End Get
        Set(ByVal value As Boolean)
            enable_captioning = value
        End Set
    End Property

    ''' <summary>
    ''' A Boolean flag that pairs with the only Decimal value. It is saved as Enable_Sensitivity.
    ''' </summary>
    Public Property ChangeEnableSensitivity() As Boolean
        Get
            Return enable_sensitivity
        End Get
        Set(ByVal value As Boolean)
            enable_sensitivity = value
        End Set
    End Property

    Public Property ChangeEnableFPSMax() As Boolean
        Get
            Return enable_fPSMax
        End Get
        Set(ByVal value As Boolean)
            enable_fPSMax = value
        End Set
    End Property

    Public Property ChangeEnableJpegQuality() As Boolean
        Get
            Return enable_jpegQuality
        End Get
        Set(ByVal value As Boolean)
            enable_jpegQuality = value
        End Set
    End Property

    Public Property ChangeEnableCustomConfig() As Boolean
        Get
            Return enable_customConfig
        End Get
        Set(ByVal value As Boolean)
            enable_customConfig = value
        End Set
    End Property

    Public Property ChangeEnableConsole() As Boolean
        Get
            Return enable_console
        End Get
        Set(ByVal value As Boolean)
            enable_console = value
        End Set
    End Property

    Public Property ChangeEnableConsoleKey() As Boolean
        Get
            Return enable_consoleKey
        End Get
        Set(ByVal value As Boolean)
            enable_consoleKey = value
        End Set
    End Property

    Public Property ChangeEnableShowFPS() As Boolean
        Get
            Return enable_showFPS
        End Get
        Set(ByVal value As Boolean)
            enable_showFPS = value
        End Set
    End Property

    Public Property ChangeEnableMouseFilter() As Boolean
        Get
            Return enable_mouseFilter
        End Get
        Set(ByVal value As Boolean)
            enable_mouseFilter = value
        End Set
    End Property

    Public Property ChangeEnableWeaponSwitch() As Boolean
        Get
            Return enable_weaponSwitch
        End Get
        Set(ByVal value As Boolean)
            enable_weaponSwitch = value
        End Set
    End Property

    Public Property ChangeEnableQuickInfo() As Boolean
        Get
            Return enable_quickInfo
        End Get
        Set(ByVal value As Boolean)
            enable_quickInfo = value
        End Set
    End Property

    Public Property ChangeEnableCheats() As Boolean
        Get
            Return enable_cheats
        End Get
        Set(ByVal value As Boolean)
            enable_cheats = value
        End Set
    End Property

    Public Property ChangeEnableDifficulty() As Boolean
        Get
            Return enable_difficulty
        End Get
        Set(ByVal value As Boolean)
            enable_difficulty = value
        End Set
    End Property

    Public Property ChangeEnableNickname() As Boolean
        Get
            Return enable_nickname
        End Get
        Set(ByVal value As Boolean)
            enable_nickname = value
        End Set
    End Property

    Public Property ChangeEnablePassword() As Boolean
        Get
            Return enable_password
        End Get
        Set(ByVal value As Boolean)
            enable_password = value
        End Set
    End Property

    Public Property ChangeEnableVoiceEnable() As Boolean
        Get
            Return enable_voiceEnable
        End Get
        Set(ByVal value As Boolean)
            enable_voiceEnable = value
        End Set
    End Property

    Public Property ChangeEnableBoostMic() As Boolean
        Get
            Return enable_boostMic
        End Get
        Set(ByVal value As Boolean)
            enable_boostMic = value
        End Set
    End Property

    Public Property ChangeEnableTransmitVolume() As Boolean
        Get
            Return enable_transmitVolume
        End Get
        Set(ByVal value As Boolean)
            enable_transmitVolume = value
        End Set
    End Property

    ''' <summary>
    ''' Keeps the recieve spelling, which matches its element Enable_RecieveVolume.
    ''' </summary>
    Public Property ChangeEnableRecieveVolume() As Boolean
        Get
            Return enable_recieveVolume
        End Get
        Set(ByVal value As Boolean)
            enable_recieveVolume = value
        End Set
    End Property

    Public Property ChangeEnableDownloadFilter() As Boolean
        Get
            Return enable_downloadFilter
        End Get
        Set(ByVal value As Boolean)
            enable_downloadFilter = value
        End Set
    End Property

    Public Property ChangeEnableSpray() As Boolean
        Get
            Return enable_spray
        End Get
        Set(ByVal value As Boolean)
            enable_spray = value
        End Set
    End Property

    Public Property ChangeEnableUpdateRate() As Boolean
        Get
            Return enable_updateRate
        End Get
        Set(ByVal value As Boolean)
            enable_updateRate = value
        End Set
    End Property

    ''' <summary>
    ''' The property spells Cmd, while its field is enable_cMDRate and its element is
    ''' Enable_CMDRate.
    ''' </summary>
    Public Property ChangeEnableCmdRate() As Boolean
        Get
            Return enable_cMDRate
        End Get
        Set(ByVal value As Boolean)
            enable_cMDRate = value
        End Set
    End Property

    Public Property ChangeEnableRate() As Boolean
        Get
            Return enable_rate
        End Get
        Set(ByVal value As Boolean)
            enable_rate = value
        End Set
    End Property

    Public Property ChangeEnableNetGraph() As Boolean
        Get
            Return enable_netGraph
        End Get
        Set(ByVal value As Boolean)
            enable_netGraph = value
        End Set
    End Property

    ''' <summary>
    ''' The last flag property. Like the rest, it changes memory only until the next
    ''' WritePresetToFile.
    ''' </summary>
    Public Property ChangeEnableNetGraphPosition() As Boolean
        Get
            Return enable_netGraphPosition
        End Get
        Set(ByVal value As Boolean)
            enable_netGraphPosition = value
        End Set
    End Property

    ''' <summary>
    ''' Writes this preset to presets.xml. Every stored preset with the same name is overwritten in
    ''' place. If none matches, a new preset element is appended, provided the name is not empty.
    ''' Returns whether the file was changed. Errors are shown in a message box and never raised to
    ''' the caller.
    ''' </summary>
    Public Function WritePresetToFile() As Boolean
        ' Starts False and is set True only after a successful save, so the return value follows
        ' what reached the file.
        Dim ChangeMade As Boolean = False

        ' Any failure while loading, finding a child element, appending or saving ends in the
        ' single warning dialog below. The caller only sees the Boolean.
        Try
            'loads the xml file
            Dim xmlDoc As New Xml.XmlDocument
            ' FILENAME is a relative path, so it resolves against the process's current directory,
            ' which is not necessarily the executable's folder. A missing or malformed file throws
            ' here. The catch shows a message and False is returned; no file is created.
            xmlDoc.Load(FILENAME)

            'searches each item and if a matching preset where there is one it is updated
            For Each xmlPreset As Xml.XmlNode In xmlDoc.DocumentElement.SelectNodes("preset")
                ' A preset is found by comparing the whole text of its Name element with the
                ' current name field, so leading or trailing spaces count. After a rename through
                ' ChangeName the old entry no longer matches, and the preset is appended as a new
                ' one while the old entry stays in the file. Every stored preset with this name is
                ' overwritten, not only the first.
                If xmlPreset.SelectSingleNode("Name").InnerText = Me.name Then
                    ' Each SelectSingleNode must find its child element. If a stored preset lacks
                    ' any of these elements, the call returns Nothing and the assignment throws.
                    ' Nothing for this preset is saved, and the catch reports the failure.
                    xmlPreset.SelectSingleNode("Name").InnerText = name
                    ' The Name line just above writes back the same text that matched, so the
                    ' stored key does not change during an update.
                    xmlPreset.SelectSingleNode("Resolution").InnerText = resolution
                    ' These assignments rely on implicit conversion to String, which needs Option
                    ' Strict Off. Booleans go through CStr and are written as "True" or "False",
                    ' and integers are written as plain digits, so 90 becomes "90".
                    xmlPreset.SelectSingleNode("Windowed").InnerText = windowed
                    ' Setting InnerText replaces everything inside the element with a single text
                    ' node. Any earlier content of FieldOfView, including nested markup, is
                    ' discarded.
                    xmlPreset.SelectSingleNode("FieldOfView").InnerText = fieldOfView
                    xmlPreset.SelectSingleNode("ModelDetail").InnerText = modelDetail
                    xmlPreset.SelectSingleNode("TextureDetail").InnerText = textureDetail
                    xmlPreset.SelectSingleNode("ShaderDetail").InnerText = shaderDetail
                    xmlPreset.SelectSingleNode("WaterDetail").InnerText = waterDetail
                    xmlPreset.SelectSingleNode("ShadowDetail").InnerText = shadowDetail
                    xmlPreset.SelectSingleNode("AntiAliasing").InnerText = antiAliasing
                    xmlPreset.SelectSingleNode("FilteringMode").InnerText = filteringMode
                    ' hdr is an Integer, so Hdr receives digits such as 2 and never True or False.
                    xmlPreset.SelectSingleNode("Hdr").InnerText = hdr
                    xmlPreset.SelectSingleNode("MotionBlur").InnerText = motionBlur
                    xmlPreset.SelectSingleNode("Background").InnerText = background
                    xmlPreset.SelectSingleNode("ColorCorrection").InnerText = colorCorrection
                    ' The element is Vsync with a lower-case s. An element spelled VSync in the
                    ' file would not be found, and this assignment would throw before anything is
                    ' saved.
                    xmlPreset.SelectSingleNode("Vsync").InnerText = vSync
                    xmlPreset.SelectSingleNode("Brightness").InnerText = brightness
                    ' The directx field is saved under DirectX. That name must match the one the
                    ' add branch creates, or presets added there fail here.
                    xmlPreset.SelectSingleNode("DirectX").InnerText = directx
                    xmlPreset.SelectSingleNode("NoVid").InnerText = noVid
                    xmlPreset.SelectSingleNode("GameVolume").InnerText = gameVolume
                    xmlPreset.SelectSingleNode("MusicVolume").InnerText = musicVolume
                    xmlPreset.SelectSingleNode("Speakers").InnerText = speakers
                    xmlPreset.SelectSingleNode("SoundQuality").InnerText = soundQuality
                    ' Captioning is the last of the Integer sound settings. It is written before
                    ' the Decimal sensitivity.
                    xmlPreset.SelectSingleNode("Captioning").InnerText = captioning
                    ' Sensitivity is a Decimal converted to text with the current culture. For
                    ' example 1.5 is written as "1,5" where the decimal separator is a comma.
                    ' Whatever reads the file back has to parse it with the same culture to get
                    ' 1.5.
                    xmlPreset.SelectSingleNode("Sensitivity").InnerText = sensitivity
                    ' fPSMax is saved as FPSMax. The lookup is exact, so FpsMax in the file would
                    ' not match.
                    xmlPreset.SelectSingleNode("FPSMax").InnerText = fPSMax
                    xmlPreset.SelectSingleNode("JpegQuality").InnerText = jpegQuality
                    ' Strings are set as text content, so characters such as < or & are escaped
                    ' when the document is saved. They come back unchanged when InnerText is read.
                    xmlPreset.SelectSingleNode("CustomConfig").InnerText = customConfig
                    ' Console and ConsoleKey are separate elements. Console receives a Boolean
                    ' here, and ConsoleKey receives a String on the next line.
                    xmlPreset.SelectSingleNode("Console").InnerText = console
                    xmlPreset.SelectSingleNode("ConsoleKey").InnerText = consoleKey
                    xmlPreset.SelectSingleNode("ShowFPS").InnerText = showFPS
                    xmlPreset.SelectSingleNode("MouseFilter").InnerText = mouseFilter
                    xmlPreset.SelectSingleNode("WeaponSwitch").InnerText = weaponSwitch
                    xmlPreset.SelectSingleNode("QuickInfo").InnerText = quickInfo
                    xmlPreset.SelectSingleNode("Cheats").InnerText = cheats
                    ' Difficulty is an Integer and is written as its digits.
                    xmlPreset.SelectSingleNode("Difficulty").InnerText = difficulty
                    xmlPreset.SelectSingleNode("Nickname").InnerText = nickname
                    xmlPreset.SelectSingleNode("Password").InnerText = password
                    xmlPreset.SelectSingleNode("VoiceEnable").InnerText = voiceEnable
                    xmlPreset.SelectSingleNode("BoostMic").InnerText = boostMic
                    xmlPreset.SelectSingleNode("TransmitVolume").InnerText = transmitVolume
                    ' RecieveVolume keeps that spelling. A file whose element is spelled
                    ' differently makes this lookup return Nothing and the assignment throw.
                    xmlPreset.SelectSingleNode("RecieveVolume").InnerText = recieveVolume
                    xmlPreset.SelectSingleNode("DownloadFilter").InnerText = downloadFilter
                    xmlPreset.SelectSingleNode("Spray").InnerText = spray
                    xmlPreset.SelectSingleNode("UpdateRate").InnerText = updateRate
                    ' The element is CMDRate in capitals, filled from the cMDRate field.
                    xmlPreset.SelectSingleNode("CMDRate").InnerText = cMDRate
                    xmlPreset.SelectSingleNode("Rate").InnerText = rate
                    xmlPreset.SelectSingleNode("NetGraph").InnerText = netGraph
                    ' NetGraphPosition is the last value element the update branch writes, and the
                    ' Enable_ flags follow.
                    xmlPreset.SelectSingleNode("NetGraphPosition").InnerText = netGraphPosition
                    ' Each on/off flag is stored as its own Enable_ element, written as "True" or
                    ' "False". The value above is written whether its flag is on or off.
                    xmlPreset.SelectSingleNode("Enable_Resolution").InnerText = enable_resolution
                    ' Each flag element is found by its exact name, just as the value elements
                    ' are. A missing flag element throws as well.
                    xmlPreset.SelectSingleNode("Enable_Windowed").InnerText = enable_windowed
                    xmlPreset.SelectSingleNode("Enable_FieldOfView").InnerText = enable_fieldOfView
                    xmlPreset.SelectSingleNode("Enable_ModelDetail").InnerText = enable_modelDetail
                    xmlPreset.SelectSingleNode("Enable_TextureDetail").InnerText = enable_textureDetail
                    xmlPreset.SelectSingleNode("Enable_ShaderDetail").InnerText = enable_shaderDetail
                    xmlPreset.SelectSingleNode("Enable_WaterDetail").InnerText = enable_waterDetail
                    xmlPreset.SelectSingleNode("Enable_ShadowDetail").InnerText = enable_shadowDetail
                    xmlPreset.SelectSingleNode("Enable_AntiAliasing").InnerText = enable_antiAliasing
                    xmlPreset.SelectSingleNode("Enable_FilteringMode").InnerText = enable_filteringMode
                    xmlPreset.SelectSingleNode("Enable_Hdr").InnerText = enable_hdr
                    xmlPreset.SelectSingleNode("Enable_MotionBlur").InnerText = enable_motionBlur
                    xmlPreset.SelectSingleNode("Enable_Background").InnerText = enable_background
                    xmlPreset.SelectSingleNode("Enable_ColorCorrection").InnerText = enable_colorCorrection
                    ' Enable_Vsync repeats the lower-case s of Vsync, so the two elements stay
                    ' consistent.
                    xmlPreset.SelectSingleNode("Enable_Vsync").InnerText = enable_vSync
                    xmlPreset.SelectSingleNode("Enable_Brightness").InnerText = enable_brightness
                    ' Enable_DirectX matches the DirectX value element, not the field name
                    ' directx.
                    xmlPreset.SelectSingleNode("Enable_DirectX").InnerText = enable_directx
                    xmlPreset.SelectSingleNode("Enable_NoVid").InnerText = enable_noVid
                    xmlPreset.SelectSingleNode("Enable_GameVolume").InnerText = enable_gameVolume
                    xmlPreset.SelectSingleNode("Enable_MusicVolume").InnerText = enable_musicVolume
                    xmlPreset.SelectSingleNode("Enable_Speakers").InnerText = enable_speakers
                    xmlPreset.SelectSingleNode("Enable_SoundQuality").InnerText = enable_soundQuality
                    xmlPreset.SelectSingleNode("Enable_Captioning").InnerText = enable_captioning
                    xmlPreset.SelectSingleNode("Enable_Sensitivity").InnerText = enable_sensitivity
                    xmlPreset.SelectSingleNode("Enable_FPSMax").InnerText = enable_fPSMax
                    xmlPreset.SelectSingleNode("Enable_JpegQuality").InnerText = enable_jpegQuality
                    xmlPreset.SelectSingleNode("Enable_CustomConfig").InnerText = enable_customConfig
                    xmlPreset.SelectSingleNode("Enable_Console").InnerText = enable_console
                    xmlPreset.SelectSingleNode("Enable_ConsoleKey").InnerText = enable_consoleKey
                    xmlPreset.SelectSingleNode("Enable_ShowFPS").InnerText = enable_showFPS
                    xmlPreset.SelectSingleNode("Enable_MouseFilter").InnerText = enable_mouseFilter
                    xmlPreset.SelectSingleNode("Enable_WeaponSwitch").InnerText = enable_weaponSwitch
                    xmlPreset.SelectSingleNode("Enable_QuickInfo").InnerText = enable_quickInfo
                    xmlPreset.SelectSingleNode("Enable_Cheats").InnerText = enable_cheats
                    xmlPreset.SelectSingleNode("Enable_Difficulty").InnerText = enable_difficulty
                    xmlPreset.SelectSingleNode("Enable_Nickname").InnerText = enable_nickname
                    xmlPreset.SelectSingleNode("Enable_Password").InnerText = enable_password
                    xmlPreset.SelectSingleNode("Enable_VoiceEnable").InnerText = enable_voiceEnable
                    xmlPreset.SelectSingleNode("Enable_BoostMic").InnerText = enable_boostMic
                    xmlPreset.SelectSingleNode("Enable_TransmitVolume").InnerText = enable_transmitVolume
                    ' Enable_RecieveVolume keeps the same spelling as its value element.
                    xmlPreset.SelectSingleNode("Enable_RecieveVolume").InnerText = enable_recieveVolume
                    xmlPreset.SelectSingleNode("Enable_DownloadFilter").InnerText = enable_downloadFilter
                    xmlPreset.SelectSingleNode("Enable_Spray").InnerText = enable_spray
                    xmlPreset.SelectSingleNode("Enable_UpdateRate").InnerText = enable_updateRate
                    ' Enable_CMDRate uses the same capitals as CMDRate.
                    xmlPreset.SelectSingleNode("Enable_CMDRate").InnerText = enable_cMDRate
                    xmlPreset.SelectSingleNode("Enable_Rate").InnerText = enable_rate
                    xmlPreset.SelectSingleNode("Enable_NetGraph").InnerText = enable_netGraph
                    ' This is the last element the update branch sets. The save that follows
                    ' writes the whole document, not just this preset.
                    xmlPreset.SelectSingleNode("Enable_NetGraphPosition").InnerText = enable_netGraphPosition
                    'saves presets
                    xmlDoc.Save(FILENAME)
                    ' The file is saved once for each matching preset, before the flag is set. If
                    ' a later match throws, the earlier saves stay on disk and the function still
                    ' returns True after the catch shows its message.
                    ChangeMade = True

                End If
            Next
            ' Reached with ChangeMade False when no stored preset has this name, including when
            ' the file holds no preset elements at all.
            If ChangeMade = False Then
                ' An empty name is refused only when adding: the warning is shown, the file is not
                ' touched, and False is returned. A stored preset whose Name element is empty
                ' still matches above and is updated like any other.
                If name <> "" Then
                    'new preset is added to the xml file
                    Dim root As Xml.XmlNode = xmlDoc.SelectSingleNode("presets")

                    ' The new element is owned by xmlDoc but stays outside the tree until
                    ' root.AppendChild. Nothing reaches the disk before the Save at the end of
                    ' this branch.
                    Dim presetitem As Xml.XmlElement = xmlDoc.CreateElement("preset")

                    ' These element names must match the ones the update branch looks up, spelling
                    ' and case included, for example Vsync, Hdr, CMDRate and RecieveVolume. XPath
                    ' names are case-sensitive. If a preset is added under a differing name, later
                    ' updates of it fail at that element.
                    Dim presetitem_name As Xml.XmlElement = xmlDoc.CreateElement("Name")
                    ' Each CreateElement call gets a fixed literal, and every literal here is a
                    ' valid XML name, so these calls do not depend on any preset value.
                    Dim presetitem_resolution As Xml.XmlElement = xmlDoc.CreateElement("Resolution")
                    Dim presetitem_windowed As Xml.XmlElement = xmlDoc.CreateElement("Windowed")
                    Dim presetitem_fieldOfView As Xml.XmlElement = xmlDoc.CreateElement("FieldOfView")
                    Dim presetitem_modelDetail As Xml.XmlElement = xmlDoc.CreateElement("ModelDetail")
                    Dim presetitem_textureDetail As Xml.XmlElement = xmlDoc.CreateElement("TextureDetail")
                    Dim presetitem_shaderDetail As Xml.XmlElement = xmlDoc.CreateElement("ShaderDetail")
                    Dim presetitem_waterDetail As Xml.XmlElement = xmlDoc.CreateElement("WaterDetail")
                    Dim presetitem_shadowDetail As Xml.XmlElement = xmlDoc.CreateElement("ShadowDetail")
                    Dim presetitem_antiAliasing As Xml.XmlElement = xmlDoc.CreateElement("AntiAliasing")
                    Dim presetitem_filteringMode As Xml.XmlElement = xmlDoc.CreateElement("FilteringMode")
                    ' Created as Hdr, the same spelling that the update branch looks up.
                    Dim presetitem_hdr As Xml.XmlElement = xmlDoc.CreateElement("Hdr")
                    Dim presetitem_motionBlur As Xml.XmlElement = xmlDoc.CreateElement("MotionBlur")
                    Dim presetitem_background As Xml.XmlElement = xmlDoc.CreateElement("Background")
                    Dim presetitem_colorCorrection As Xml.XmlElement = xmlDoc.CreateElement("ColorCorrection")
                    ' Created as Vsync, matching the lookup in the update branch.
                    Dim presetitem_vSync As Xml.XmlElement = xmlDoc.CreateElement("Vsync")
                    Dim presetitem_brightness As Xml.XmlElement = xmlDoc.CreateElement("Brightness")
                    ' Created as DirectX, matching the update branch. The field is directx and the
                    ' property is ChangeDirectXLevel.
                    Dim presetitem_directx As Xml.XmlElement = xmlDoc.CreateElement("DirectX")
                    Dim presetitem_noVid As Xml.XmlElement = xmlDoc.CreateElement("NoVid")
                    Dim presetitem_gameVolume As Xml.XmlElement = xmlDoc.CreateElement("GameVolume")
                    Dim presetitem_musicVolume As Xml.XmlElement = xmlDoc.CreateElement("MusicVolume")
                    Dim presetitem_speakers As Xml.XmlElement = xmlDoc.CreateElement("Speakers")
                    Dim presetitem_soundQuality As Xml.XmlElement = xmlDoc.CreateElement("SoundQuality")
                    Dim presetitem_captioning As Xml.XmlElement = xmlDoc.CreateElement("Captioning")
                    ' The element for the only Decimal setting. Its text is set further down from
                    ' the sensitivity field.
                    Dim presetitem_sensitivity As Xml.XmlElement = xmlDoc.CreateElement("Sensitivity")
                    Dim presetitem_fPSMax As Xml.XmlElement = xmlDoc.CreateElement("FPSMax")
                    Dim presetitem_jpegQuality As Xml.XmlElement = xmlDoc.CreateElement("JpegQuality")
                    Dim presetitem_customConfig As Xml.XmlElement = xmlDoc.CreateElement("CustomConfig")
                    Dim presetitem_console As Xml.XmlElement = xmlDoc.CreateElement("Console")
                    Dim presetitem_consoleKey As Xml.XmlElement = xmlDoc.CreateElement("ConsoleKey")
                    Dim presetitem_showFPS As Xml.XmlElement = xmlDoc.CreateElement("ShowFPS")
                    Dim presetitem_mouseFilter As Xml.XmlElement = xmlDoc.CreateElement("MouseFilter")
                    Dim presetitem_weaponSwitch As Xml.XmlElement = xmlDoc.CreateElement("WeaponSwitch")
                    Dim presetitem_quickInfo As Xml.XmlElement = xmlDoc.CreateElement("QuickInfo")
                    Dim presetitem_cheats As Xml.XmlElement = xmlDoc.CreateElement("Cheats")
                    Dim presetitem_difficulty As Xml.XmlElement = xmlDoc.CreateElement("Difficulty")
                    Dim presetitem_nickname As Xml.XmlElement = xmlDoc.CreateElement("Nickname")
                    Dim presetitem_password As Xml.XmlElement = xmlDoc.CreateElement("Password")
                    Dim presetitem_voiceEnable As Xml.XmlElement = xmlDoc.CreateElement("VoiceEnable")
                    Dim presetitem_boostMic As Xml.XmlElement = xmlDoc.CreateElement("BoostMic")
                    Dim presetitem_transmitVolume As Xml.XmlElement = xmlDoc.CreateElement("TransmitVolume")
                    ' Created with the recieve spelling, so a later update of this preset finds
                    ' it.
                    Dim presetitem_recieveVolume As Xml.XmlElement = xmlDoc.CreateElement("RecieveVolume")
                    Dim presetitem_downloadFilter As Xml.XmlElement = xmlDoc.CreateElement("DownloadFilter")
                    Dim presetitem_spray As Xml.XmlElement = xmlDoc.CreateElement("Spray")
                    Dim presetitem_updateRate As Xml.XmlElement = xmlDoc.CreateElement("UpdateRate")
                    ' The local variable is presetitem_cmdrate, but the element it creates is
                    ' CMDRate. Only the element name ends up in the file.
                    Dim presetitem_cmdrate As Xml.XmlElement = xmlDoc.CreateElement("CMDRate")
                    Dim presetitem_rate As Xml.XmlElement = xmlDoc.CreateElement("Rate")
                    Dim presetitem_netGraph As Xml.XmlElement = xmlDoc.CreateElement("NetGraph")
                    ' Value elements come first, then the Enable_ elements, mirroring the field
                    ' order. Adding a setting means adding it in the fields, constructor, both
                    ' branches of this method and a property.
                    Dim presetitem_netGraphPosition As Xml.XmlElement = xmlDoc.CreateElement("NetGraphPosition")
                    ' The Enable_ elements reuse their value elements' suffixes with Enable_ in
                    ' front. For example, Enable_Resolution pairs with Resolution.
                    Dim presetitem_enable_resolution As Xml.XmlElement = xmlDoc.CreateElement("Enable_Resolution")
                    Dim presetitem_enable_windowed As Xml.XmlElement = xmlDoc.CreateElement("Enable_Windowed")
                    Dim presetitem_enable_fieldOfView As Xml.XmlElement = xmlDoc.CreateElement("Enable_FieldOfView")
                    Dim presetitem_enable_modelDetail As Xml.XmlElement = xmlDoc.CreateElement("Enable_ModelDetail")
                    Dim presetitem_enable_textureDetail As Xml.XmlElement = xmlDoc.CreateElement("Enable_TextureDetail")
                    Dim presetitem_enable_shaderDetail As Xml.XmlElement = xmlDoc.CreateElement("Enable_ShaderDetail")
                    Dim presetitem_enable_waterDetail As Xml.XmlElement = xmlDoc.CreateElement("Enable_WaterDetail")
                    Dim presetitem_enable_shadowDetail As Xml.XmlElement = xmlDoc.CreateElement("Enable_ShadowDetail")
                    Dim presetitem_enable_antiAliasing As Xml.XmlElement = xmlDoc.CreateElement("Enable_AntiAliasing")
                    Dim presetitem_enable_filteringMode As Xml.XmlElement = xmlDoc.CreateElement("Enable_FilteringMode")
                    Dim presetitem_enable_hdr As Xml.XmlElement = xmlDoc.CreateElement("Enable_Hdr")
                    Dim presetitem_enable_motionBlur As Xml.XmlElement = xmlDoc.CreateElement("Enable_MotionBlur")
                    Dim presetitem_enable_background As Xml.XmlElement = xmlDoc.CreateElement("Enable_Background")
                    Dim presetitem_enable_colorCorrection As Xml.XmlElement = xmlDoc.CreateElement("Enable_ColorCorrection")
                    ' Enable_Vsync keeps the lower-case s used by the update branch.
                    Dim presetitem_enable_vSync As Xml.XmlElement = xmlDoc.CreateElement("Enable_Vsync")
                    Dim presetitem_enable_brightness As Xml.XmlElement = xmlDoc.CreateElement("Enable_Brightness")
                    Dim presetitem_enable_directx As Xml.XmlElement = xmlDoc.CreateElement("Enable_DirectX")
                    Dim presetitem_enable_noVid As Xml.XmlElement = xmlDoc.CreateElement("Enable_NoVid")
                    Dim presetitem_enable_gameVolume As Xml.XmlElement = xmlDoc.CreateElement("Enable_GameVolume")
                    Dim presetitem_enable_musicVolume As Xml.XmlElement = xmlDoc.CreateElement("Enable_MusicVolume")
                    Dim presetitem_enable_speakers As Xml.XmlElement = xmlDoc.CreateElement("Enable_Speakers")
                    Dim presetitem_enable_soundQuality As Xml.XmlElement = xmlDoc.CreateElement("Enable_SoundQuality")
                    Dim presetitem_enable_captioning As Xml.XmlElement = xmlDoc.CreateElement("Enable_Captioning")
                    Dim presetitem_enable_sensitivity As Xml.XmlElement = xmlDoc.CreateElement("Enable_Sensitivity")
                    Dim presetitem_enable_fPSMax As Xml.XmlElement = xmlDoc.CreateElement("Enable_FPSMax")
                    Dim presetitem_enable_jpegQuality As Xml.XmlElement = xmlDoc.CreateElement("Enable_JpegQuality")
                    Dim presetitem_enable_customConfig As Xml.XmlElement = xmlDoc.CreateElement("Enable_CustomConfig")
                    Dim presetitem_enable_console As Xml.XmlElement = xmlDoc.CreateElement("Enable_Console")
                    Dim presetitem_enable_consoleKey As Xml.XmlElement = xmlDoc.CreateElement("Enable_ConsoleKey")
                    Dim presetitem_enable_showFPS As Xml.XmlElement = xmlDoc.CreateElement("Enable_ShowFPS")
                    Dim presetitem_enable_mouseFilter As Xml.XmlElement = xmlDoc.CreateElement("Enable_MouseFilter")
                    Dim presetitem_enable_weaponSwitch As Xml.XmlElement = xmlDoc.CreateElement("Enable_WeaponSwitch")
                    Dim presetitem_enable_quickInfo As Xml.XmlElement = xmlDoc.CreateElement("Enable_QuickInfo")
                    Dim presetitem_enable_cheats As Xml.XmlElement = xmlDoc.CreateElement("Enable_Cheats")
                    Dim presetitem_enable_difficulty As Xml.XmlElement = xmlDoc.CreateElement("Enable_Difficulty")
                    Dim presetitem_enable_nickname As Xml.XmlElement = xmlDoc.CreateElement("Enable_Nickname")
                    Dim presetitem_enable_password As Xml.XmlElement = xmlDoc.CreateElement("Enable_Password")
                    Dim presetitem_enable_voiceEnable As Xml.XmlElement = xmlDoc.CreateElement("Enable_VoiceEnable")
                    Dim presetitem_enable_boostMic As Xml.XmlElement = xmlDoc.CreateElement("Enable_BoostMic")
                    Dim presetitem_enable_transmitVolume As Xml.XmlElement = xmlDoc.CreateElement("Enable_TransmitVolume")
                    Dim presetitem_enable_recieveVolume As Xml.XmlElement = xmlDoc.CreateElement("Enable_RecieveVolume")
                    Dim presetitem_enable_downloadFilter As Xml.XmlElement = xmlDoc.CreateElement("Enable_DownloadFilter")
                    Dim presetitem_enable_spray As Xml.XmlElement = xmlDoc.CreateElement("Enable_Spray")
                    Dim presetitem_enable_updateRate As Xml.XmlElement = xmlDoc.CreateElement("Enable_UpdateRate")
                    ' Enable_CMDRate matches the lookup in the update branch. The variable name's
                    ' casing has no effect on the file.
                    Dim presetitem_enable_cmdRate As Xml.XmlElement = xmlDoc.CreateElement("Enable_CMDRate")
                    Dim presetitem_enable_rate As Xml.XmlElement = xmlDoc.CreateElement("Enable_Rate")
                    Dim presetitem_enable_netGraph As Xml.XmlElement = xmlDoc.CreateElement("Enable_NetGraph")
                    ' The last element created. Every element the update branch looks up now has a
                    ' counterpart here.
                    Dim presetitem_enable_netGraphPosition As Xml.XmlElement = xmlDoc.CreateElement("Enable_NetGraphPosition")

                    ' Values are set before the elements are attached to the document. The same
                    ' implicit conversions apply as in the update branch: Booleans become "True"
                    ' or "False" and integers plain digits.
                    presetitem_name.InnerText = name
                    ' InnerText can be set before the element is attached, because the element
                    ' already belongs to xmlDoc.
                    presetitem_resolution.InnerText = resolution
                    ' windowed goes in as True or False, like every Boolean in this branch.
                    presetitem_windowed.InnerText = windowed
                    presetitem_fieldOfView.InnerText = fieldOfView
                    presetitem_modelDetail.InnerText = modelDetail
                    presetitem_textureDetail.InnerText = textureDetail
                    presetitem_shaderDetail.InnerText = shaderDetail
                    presetitem_waterDetail.InnerText = waterDetail
                    presetitem_shadowDetail.InnerText = shadowDetail
                    presetitem_antiAliasing.InnerText = antiAliasing
                    presetitem_filteringMode.InnerText = filteringMode
                    ' hdr is an Integer here too, so the added and the updated presets both store
                    ' digits under Hdr.
                    presetitem_hdr.InnerText = hdr
                    presetitem_motionBlur.InnerText = motionBlur
                    presetitem_background.InnerText = background
                    presetitem_colorCorrection.InnerText = colorCorrection
                    presetitem_vSync.InnerText = vSync
                    presetitem_brightness.InnerText = brightness
                    presetitem_directx.InnerText = directx
                    presetitem_noVid.InnerText = noVid
                    presetitem_gameVolume.InnerText = gameVolume
                    presetitem_musicVolume.InnerText = musicVolume
                    presetitem_speakers.InnerText = speakers
                    presetitem_soundQuality.InnerText = soundQuality
                    presetitem_captioning.InnerText = captioning
                    ' Same culture-dependent Decimal conversion as in the update branch, so the
                    ' added and the updated text agree on one machine.
                    presetitem_sensitivity.InnerText = sensitivity
                    presetitem_fPSMax.InnerText = fPSMax
                    presetitem_jpegQuality.InnerText = jpegQuality
                    ' customConfig is set as one piece of text, just as in the update branch.
                    presetitem_customConfig.InnerText = customConfig
                    presetitem_console.InnerText = console
                    presetitem_consoleKey.InnerText = consoleKey
                    presetitem_showFPS.InnerText = showFPS
                    presetitem_mouseFilter.InnerText = mouseFilter
                    presetitem_weaponSwitch.InnerText = weaponSwitch
                    presetitem_quickInfo.InnerText = quickInfo
                    presetitem_cheats.InnerText = cheats
                    presetitem_difficulty.InnerText = difficulty
                    presetitem_nickname.InnerText = nickname
                    presetitem_password.InnerText = password
                    presetitem_voiceEnable.InnerText = voiceEnable
                    presetitem_boostMic.InnerText = boostMic
                    presetitem_transmitVolume.InnerText = transmitVolume
                    presetitem_recieveVolume.InnerText = recieveVolume
                    presetitem_downloadFilter.InnerText = downloadFilter
                    presetitem_spray.InnerText = spray
                    presetitem_updateRate.InnerText = updateRate
                    ' The cMDRate field fills the element held in presetitem_cmdrate, which is
                    ' named CMDRate.
                    presetitem_cmdrate.InnerText = cMDRate
                    presetitem_rate.InnerText = rate
                    presetitem_netGraph.InnerText = netGraph
                    ' The last value assignment. The flag texts follow in the same order as the
                    ' Enable_ elements were created.
                    presetitem_netGraphPosition.InnerText = netGraphPosition
                    ' Flags are written even when they are False, so a newly added preset has
                    ' every Enable_ element present.
                    presetitem_enable_resolution.InnerText = enable_resolution
                    presetitem_enable_windowed.InnerText = enable_windowed
                    presetitem_enable_fieldOfView.InnerText = enable_fieldOfView
                    presetitem_enable_modelDetail.InnerText = enable_modelDetail
                    presetitem_enable_textureDetail.InnerText = enable_textureDetail
                    presetitem_enable_shaderDetail.InnerText = enable_shaderDetail
                    presetitem_enable_waterDetail.InnerText = enable_waterDetail
                    presetitem_enable_shadowDetail.InnerText = enable_shadowDetail
                    presetitem_enable_antiAliasing.InnerText = enable_antiAliasing
                    presetitem_enable_filteringMode.InnerText = enable_filteringMode
                    presetitem_enable_hdr.InnerText = enable_hdr
                    presetitem_enable_motionBlur.InnerText = enable_motionBlur
                    presetitem_enable_background.InnerText = enable_background
                    presetitem_enable_colorCorrection.InnerText = enable_colorCorrection
                    presetitem_enable_vSync.InnerText = enable_vSync
                    presetitem_enable_brightness.InnerText = enable_brightness
                    presetitem_enable_directx.InnerText = enable_directx
                    presetitem_enable_noVid.InnerText = enable_noVid
                    presetitem_enable_gameVolume.InnerText = enable_gameVolume
                    presetitem_enable_musicVolume.InnerText = enable_musicVolume
                    presetitem_enable_speakers.InnerText = enable_speakers
                    presetitem_enable_soundQuality.InnerText = enable_soundQuality
                    presetitem_enable_captioning.InnerText = enable_captioning
                    presetitem_enable_sensitivity.InnerText = enable_sensitivity
                    presetitem_enable_fPSMax.InnerText = enable_fPSMax
                    presetitem_enable_jpegQuality.InnerText = enable_jpegQuality
                    presetitem_enable_customConfig.InnerText = enable_customConfig
                    presetitem_enable_console.InnerText = enable_console
                    presetitem_enable_consoleKey.InnerText = enable_consoleKey
                    presetitem_enable_showFPS.InnerText = enable_showFPS
                    presetitem_enable_mouseFilter.InnerText = enable_mouseFilter
                    presetitem_enable_weaponSwitch.InnerText = enable_weaponSwitch
                    presetitem_enable_quickInfo.InnerText = enable_quickInfo
                    presetitem_enable_cheats.InnerText = enable_cheats
                    presetitem_enable_difficulty.InnerText = enable_difficulty
                    presetitem_enable_nickname.InnerText = enable_nickname
                    presetitem_enable_password.InnerText = enable_password
                    presetitem_enable_voiceEnable.InnerText = enable_voiceEnable
                    presetitem_enable_boostMic.InnerText = enable_boostMic
                    presetitem_enable_transmitVolume.InnerText = enable_transmitVolume
                    presetitem_enable_recieveVolume.InnerText = enable_recieveVolume
                    presetitem_enable_downloadFilter.InnerText = enable_downloadFilter
                    presetitem_enable_spray.InnerText = enable_spray
                    presetitem_enable_updateRate.InnerText = enable_updateRate
                    presetitem_enable_cmdRate.InnerText = enable_cMDRate
                    presetitem_enable_rate.InnerText = enable_rate
                    presetitem_enable_netGraph.InnerText = enable_netGraph
                    ' All elements now have their text, but the new preset is still detached until
                    ' the AppendChild calls below.
                    presetitem_enable_netGraphPosition.InnerText = enable_netGraphPosition

                    ' The new preset goes under the node found by SelectSingleNode("presets"), so
                    ' the document element must be named presets. The search above used
                    ' DocumentElement whatever its name. With any other root name, root is Nothing
                    ' and this call throws a NullReferenceException into the catch, and nothing is
                    ' saved.
                    root.AppendChild(presetitem)
                    ' Children are appended in this order. The update branch finds them by name,
                    ' so the order does not affect later updates.
                    presetitem.AppendChild(presetitem_name)
                    ' Resolution follows Name, so in the saved file the key is the first child of
                    ' each added preset.
                    presetitem.AppendChild(presetitem_resolution)
                    presetitem.AppendChild(presetitem_windowed)
                    presetitem.AppendChild(presetitem_fieldOfView)
                    presetitem.AppendChild(presetitem_modelDetail)
                    presetitem.AppendChild(presetitem_textureDetail)
                    presetitem.AppendChild(presetitem_shaderDetail)
                    presetitem.AppendChild(presetitem_waterDetail)
                    presetitem.AppendChild(presetitem_shadowDetail)
                    presetitem.AppendChild(presetitem_antiAliasing)
                    presetitem.AppendChild(presetitem_filteringMode)
                    presetitem.AppendChild(presetitem_hdr)
                    presetitem.AppendChild(presetitem_motionBlur)
                    presetitem.AppendChild(presetitem_background)
                    presetitem.AppendChild(presetitem_colorCorrection)
                    presetitem.AppendChild(presetitem_vSync)
                    presetitem.AppendChild(presetitem_brightness)
                    presetitem.AppendChild(presetitem_directx)
                    presetitem.AppendChild(presetitem_noVid)
                    presetitem.AppendChild(presetitem_gameVolume)
                    presetitem.AppendChild(presetitem_musicVolume)
                    presetitem.AppendChild(presetitem_speakers)
                    presetitem.AppendChild(presetitem_soundQuality)
                    presetitem.AppendChild(presetitem_captioning)
                    ' Sensitivity goes into the tree with its culture-dependent text already set.
                    presetitem.AppendChild(presetitem_sensitivity)
                    presetitem.AppendChild(presetitem_fPSMax)
                    presetitem.AppendChild(presetitem_jpegQuality)
                    presetitem.AppendChild(presetitem_customConfig)
                    presetitem.AppendChild(presetitem_console)
                    presetitem.AppendChild(presetitem_consoleKey)
                    presetitem.AppendChild(presetitem_showFPS)
                    presetitem.AppendChild(presetitem_mouseFilter)
                    presetitem.AppendChild(presetitem_weaponSwitch)
                    presetitem.AppendChild(presetitem_quickInfo)
                    presetitem.AppendChild(presetitem_cheats)
                    presetitem.AppendChild(presetitem_difficulty)
                    presetitem.AppendChild(presetitem_nickname)
                    presetitem.AppendChild(presetitem_password)
                    presetitem.AppendChild(presetitem_voiceEnable)
                    presetitem.AppendChild(presetitem_boostMic)
                    presetitem.AppendChild(presetitem_transmitVolume)
                    presetitem.AppendChild(presetitem_recieveVolume)
                    presetitem.AppendChild(presetitem_downloadFilter)
                    presetitem.AppendChild(presetitem_spray)
                    presetitem.AppendChild(presetitem_updateRate)
                    presetitem.AppendChild(presetitem_cmdrate)
                    presetitem.AppendChild(presetitem_rate)
                    presetitem.AppendChild(presetitem_netGraph)
                    ' The last value element is appended here. Everything appended after it is an
                    ' Enable_ flag.
                    presetitem.AppendChild(presetitem_netGraphPosition)
                    ' The flags are appended in the same order as the fields were declared,
                    ' beginning with Enable_Resolution.
                    presetitem.AppendChild(presetitem_enable_resolution)
                    presetitem.AppendChild(presetitem_enable_windowed)
                    presetitem.AppendChild(presetitem_enable_fieldOfView)
                    presetitem.AppendChild(presetitem_enable_modelDetail)
                    presetitem.AppendChild(presetitem_enable_textureDetail)
                    presetitem.AppendChild(presetitem_enable_shaderDetail)
                    presetitem.AppendChild(presetitem_enable_waterDetail)
                    presetitem.AppendChild(presetitem_enable_shadowDetail)
                    presetitem.AppendChild(presetitem_enable_antiAliasing)
                    presetitem.AppendChild(presetitem_enable_filteringMode)
                    presetitem.AppendChild(presetitem_enable_hdr)
                    presetitem.AppendChild(presetitem_enable_motionBlur)
                    presetitem.AppendChild(presetitem_enable_background)
                    presetitem.AppendChild(presetitem_enable_colorCorrection)
                    presetitem.AppendChild(presetitem_enable_vSync)
                    presetitem.AppendChild(presetitem_enable_brightness)
                    presetitem.AppendChild(presetitem_enable_directx)
                    presetitem.AppendChild(presetitem_enable_noVid)
                    presetitem.AppendChild(presetitem_enable_gameVolume)
                    presetitem.AppendChild(presetitem_enable_musicVolume)
                    presetitem.AppendChild(presetitem_enable_speakers)
                    presetitem.AppendChild(presetitem_enable_soundQuality)
                    presetitem.AppendChild(presetitem_enable_captioning)
                    presetitem.AppendChild(presetitem_enable_sensitivity)
                    presetitem.AppendChild(presetitem_enable_fPSMax)
                    presetitem.AppendChild(presetitem_enable_jpegQuality)
                    presetitem.AppendChild(presetitem_enable_customConfig)
                    presetitem.AppendChild(presetitem_enable_console)
                    presetitem.AppendChild(presetitem_enable_consoleKey)
                    presetitem.AppendChild(presetitem_enable_showFPS)
                    presetitem.AppendChild(presetitem_enable_mouseFilter)
                    presetitem.AppendChild(presetitem_enable_weaponSwitch)
                    presetitem.AppendChild(presetitem_enable_quickInfo)
                    presetitem.AppendChild(presetitem_enable_cheats)
                    presetitem.AppendChild(presetitem_enable_difficulty)
                    presetitem.AppendChild(presetitem_enable_nickname)
                    presetitem.AppendChild(presetitem_enable_password)
                    presetitem.AppendChild(presetitem_enable_voiceEnable)
                    presetitem.AppendChild(presetitem_enable_boostMic)
                    presetitem.AppendChild(presetitem_enable_transmitVolume)
                    presetitem.AppendChild(presetitem_enable_recieveVolume)
                    presetitem.AppendChild(presetitem_enable_downloadFilter)
                    presetitem.AppendChild(presetitem_enable_spray)
                    presetitem.AppendChild(presetitem_enable_updateRate)
                    presetitem.AppendChild(presetitem_enable_cmdRate)
                    presetitem.AppendChild(presetitem_enable_rate)
                    presetitem.AppendChild(presetitem_enable_netGraph)
                    ' After this append, the new preset is complete in memory. If any earlier
                    ' append had thrown, the Save below would not be reached and the file would
                    ' stay unchanged.
                    presetitem.AppendChild(presetitem_enable_netGraphPosition)

                    'preset is saved
                    xmlDoc.Save(FILENAME)
                    ' True tells the caller that a new preset was appended and saved.
                    ChangeMade = True
                Else
                    ' Shown instead of adding. ChangeMade stays False, so the caller gets False
                    ' and the file is unchanged.
                    MessageBox.Show("Preset name can't be empty.", "Error", MessageBoxButtons.OK, _
                MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, 0, False)
                End If
            End If
        Catch ex As Exception
            ' The same text is shown for every kind of failure, with the exception's own message
            ' appended after a line break.
            MessageBox.Show("Could not update presets.xml. Make sure it is not write protected or removed." & _
                vbNewLine & "VB Returns: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, 0, False)
        End Try
        ' True if any matching preset was saved or a new one was appended. False for an empty name
        ' when adding, or for a failure before the first save.
        Return ChangeMade
    End Function

    ''' <summary>
    ''' Removes every stored preset whose Name equals this preset's current name, saving after each
    ''' removal. If nothing matches, the file is left as it is and no message appears. Errors are
    ''' shown in a message box and not raised, and no result is returned, so the caller cannot tell
    ''' whether anything was deleted.
    ''' </summary>
    Public Sub DeletePresetFromFile()
        ' The whole body runs inside one Try, so no exception from loading, searching or saving
        ' reaches the caller.
        Try
            ' A fresh document is loaded on each call and no XML is kept between calls, so this
            ' method sees whatever the last save left in the file.
            Dim xmlDoc As New Xml.XmlDocument
            ' Same relative path as in WritePresetToFile. A missing or malformed file throws here
            ' and is reported by the catch, and nothing is deleted.
            xmlDoc.Load(FILENAME)

            ' Only preset elements directly under the document element are searched, and the
            ' root's own name is not checked here. The names have no prefix, so only elements in
            ' no namespace are found.
            For Each xmlPreset As Xml.XmlNode In xmlDoc.DocumentElement.SelectNodes("preset")
                ' A preset element without a Name child throws here. That stops the loop and the
                ' catch reports it, and removals already saved stay saved.
                If xmlPreset.SelectSingleNode("Name").InnerText = Me.name Then
                    ' The node is removed through its own parent, which is the document element
                    ' selected above.
                    xmlPreset.ParentNode.RemoveChild(xmlPreset)
                    ' The file is saved after each removal, so if a later step throws, the earlier
                    ' removals are already on disk.
                    xmlDoc.Save(FILENAME)
                End If
            Next
        Catch ex As Exception
            ' Shown for every failure. Unlike WritePresetToFile, this method returns no Boolean,
            ' so this dialog is the only sign that something went wrong.
            MessageBox.Show("Could not delete from presets.xml. Make sure it is not write protected or removed." & _
           vbNewLine & "VB Returns: " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button1, 0, False)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the name, so Windows Forms list controls, which display items through ToString, show
    ''' a Preset by its name.
    ''' </summary>
    Public Overrides Function ToString() As String
        ' Reads the name field directly, so the text shown changes as soon as ChangeName is set,
        ' before anything is saved.
        Return name
    End Function

End Class
