' Loads presets from an XML file when the object is constructed, turning each preset child of the
' root element into a Preset object kept in an ArrayList. The constructor runs the loader, which
' either parses the file or, when the file is absent or will not load as a document, writes a new
' file holding only an empty presets root. Callers read or replace the list through ChangePresets
' and count it with AmountOfPresets. No code here writes presets back to disk. Each preset is read
' field by field with exact element names, and any preset that fails a lookup or parse is left out
' of the list.
Imports System.Xml

Public Class Presets
    ''' <summary>
    ''' Filled only by GetPresets during construction, so it holds Preset objects unless a caller
    ''' assigns another list through ChangePresets. A load that finds no usable presets leaves it
    ''' empty, never Nothing.
    ''' </summary>
    Private presetList As New ArrayList()
    ''' <summary>
    ''' A relative path, so it resolves against the process's current directory when read or
    ''' written, which need not be the folder the program runs from.
    ''' </summary>
    Private Const FILENAME As String = "presets.xml"

    ''' <summary>
    ''' Each new instance re-reads the file and builds its own list, so two instances do not share
    ''' presets.
    ''' </summary>
    Public Sub New()
        GetPresets()
    End Sub
    ''' <summary>
    ''' The getter returns the same ArrayList instance, not a copy, so items a caller adds or
    ''' removes show up in AmountOfPresets. Assigning Nothing leaves the field Nothing, and a later
    ''' AmountOfPresets call then throws.
    ''' </summary>
    Public Property ChangePresets() As ArrayList
        Set(ByVal value As ArrayList)
            presetList = value
        End Set
        Get
            Return presetList
        End Get
    End Property
    ''' <summary>
    ''' Counts only presets that parsed. For example, a file with three preset elements, one of
    ''' which has "yes" in Vsync, gives 2.
    ''' </summary>
    Public Function AmountOfPresets() As Integer
        Return presetList.Count
    End Function
    Private Sub GetPresets()
        ' File.Exists also returns False for a directory path or an unreadable location, and those
        ' cases go to the Else branch and attempt a write.
        If System.IO.File.Exists(FILENAME) Then
            Try
                Dim xdDocument As New XmlDocument
                ' With no resolver, Load does not fetch external DTDs or entities that the file
                ' refers to.
                xdDocument.XmlResolver = Nothing
                xdDocument.Load(FILENAME)
                Dim root As XmlElement = xdDocument.DocumentElement
                ' The XPath "preset" matches only direct children of the root element,
                ' case-sensitively and in document order. The root's own name is not checked, and
                ' preset elements nested deeper are not found. An empty root gives an empty list,
                ' and the loop does not run.
                Dim nodeList As XmlNodeList = root.SelectNodes("preset")

                ' Each preset gets its own Try, so one bad entry does not stop the ones after it.
                ' Presets that parse are added in file order.
                For Each element As XmlNode In nodeList
                    Try
                        ' Every field below is required. A missing element makes SelectSingleNode
                        ' return Nothing, the InnerText access then throws, and that preset goes to
                        ' the Catch block below.
                        Dim Name As String = element.SelectSingleNode("Name").InnerText

                        ' Text fields are taken from InnerText as is, so whitespace or line breaks
                        ' inside the element stay part of the string.
                        Dim Resolution As String = element.SelectSingleNode("Resolution").InnerText
                        ' Boolean.Parse accepts "True" or "False" in any letter case, with
                        ' surrounding whitespace. Text such as "1" or "yes" throws and drops the
                        ' whole preset.
                        Dim Windowed As Boolean = Boolean.Parse(element.SelectSingleNode("Windowed").InnerText)
                        ' Integer.Parse uses the current culture and allows an optional sign and
                        ' surrounding whitespace. "75.5" or an empty element throws
                        ' FormatException, and a value outside the Int32 range throws
                        ' OverflowException. Either one drops the preset.
                        Dim FieldOfView As Integer = Integer.Parse(element.SelectSingleNode("FieldOfView").InnerText)
                        Dim ModelDetail As Integer = Integer.Parse(element.SelectSingleNode("ModelDetail").InnerText)
                        Dim TextureDetail As Integer = Integer.Parse(element.SelectSingleNode("TextureDetail").InnerText)
                        Dim ShaderDetail As Integer = Integer.Parse(element.SelectSingleNode("ShaderDetail").InnerText)
                        Dim WaterDetail As Integer = Integer.Parse(element.SelectSingleNode("WaterDetail").InnerText)
                        Dim ShadowDetail As Integer = Integer.Parse(element.SelectSingleNode("ShadowDetail").InnerText)

                        Dim AntiAliasing As Integer = Integer.Parse(element.SelectSingleNode("AntiAliasing").InnerText)
                        Dim FilteringMode As Integer = Integer.Parse(element.SelectSingleNode("FilteringMode").InnerText)
                        ' The element name here is "Hdr", not "HDR". XPath lookups are
                        ' case-sensitive, so the file must use this exact spelling.
                        Dim HDR As Integer = Integer.Parse(element.SelectSingleNode("Hdr").InnerText)
                        Dim MotionBlur As Boolean = Boolean.Parse(element.SelectSingleNode("MotionBlur").InnerText)
                        Dim Background As Boolean = Boolean.Parse(element.SelectSingleNode("Background").InnerText)
                        Dim ColorCorrection As Boolean = Boolean.Parse(element.SelectSingleNode("ColorCorrection").InnerText)
                        Dim Vsync As Boolean = Boolean.Parse(element.SelectSingleNode("Vsync").InnerText)

                        Dim Brightness As Integer = Integer.Parse(element.SelectSingleNode("Brightness").InnerText)
                        Dim DirectX As Integer = Integer.Parse(element.SelectSingleNode("DirectX").InnerText)
                        Dim NoVid As Boolean = Boolean.Parse(element.SelectSingleNode("NoVid").InnerText)
                        Dim GameVolume As Integer = Integer.Parse(element.SelectSingleNode("GameVolume").InnerText)
                        Dim MusicVolume As Integer = Integer.Parse(element.SelectSingleNode("MusicVolume").InnerText)
                        Dim Speakers As Integer = Integer.Parse(element.SelectSingleNode("Speakers").InnerText)
                        Dim SoundQuality As Integer = Integer.Parse(element.SelectSingleNode("SoundQuality").InnerText)
                        Dim Captioning As Integer = Integer.Parse(element.SelectSingleNode("Captioning").InnerText)

                        ' Decimal.Parse reads the decimal and group separators from the current
                        ' culture. The same file can therefore give a different value, or fail, on
                        ' a machine with other regional settings.
                        Dim Sensitivity As Decimal = Decimal.Parse(element.SelectSingleNode("Sensitivity").InnerText)
                        Dim FPSMax As Integer = Integer.Parse(element.SelectSingleNode("FPSMax").InnerText)
                        Dim JpegQuality As Integer = Integer.Parse(element.SelectSingleNode("JpegQuality").InnerText)
                        ' Read as raw text like the other strings, so a multi-line value keeps its
                        ' line breaks.
                        Dim CustomConfig As String = element.SelectSingleNode("CustomConfig").InnerText

                        ' Within this Try block, the names Console and ConsoleKey refer to these
                        ' locals, not to the System types of the same names.
                        Dim Console As Boolean = Boolean.Parse(element.SelectSingleNode("Console").InnerText)

                        Dim ConsoleKey As String = element.SelectSingleNode("ConsoleKey").InnerText
                        Dim ShowFPS As Boolean = Boolean.Parse(element.SelectSingleNode("ShowFPS").InnerText)
                        Dim MouseFilter As Boolean = Boolean.Parse(element.SelectSingleNode("MouseFilter").InnerText)
                        Dim WeaponSwitch As Boolean = Boolean.Parse(element.SelectSingleNode("WeaponSwitch").InnerText)
                        Dim QuickInfo As Boolean = Boolean.Parse(element.SelectSingleNode("QuickInfo").InnerText)
                        Dim Cheats As Boolean = Boolean.Parse(element.SelectSingleNode("Cheats").InnerText)
                        Dim Difficulty As Integer = Integer.Parse(element.SelectSingleNode("Difficulty").InnerText)

                        Dim Nickname As String = element.SelectSingleNode("Nickname").InnerText
                        ' Taken as the element's plain text with no decoding, the same way as
                        ' Nickname.
                        Dim Password As String = element.SelectSingleNode("Password").InnerText

                        Dim VoiceEnable As Boolean = Boolean.Parse(element.SelectSingleNode("VoiceEnable").InnerText)
                        Dim BoostMic As Boolean = Boolean.Parse(element.SelectSingleNode("BoostMic").InnerText)
                        Dim TransmitVolume As Integer = Integer.Parse(element.SelectSingleNode("TransmitVolume").InnerText)
                        ' The element name must appear in the file exactly as written here.
                        ' Renaming the string in only one place makes every preset fail this
                        ' lookup and be dropped.
                        Dim RecieveVolume As Integer = Integer.Parse(element.SelectSingleNode("RecieveVolume").InnerText)
                        Dim DownloadFilter As Integer = Integer.Parse(element.SelectSingleNode("DownloadFilter").InnerText)
                        Dim Spray As String = element.SelectSingleNode("Spray").InnerText
                        Dim UpdateRate As Integer = Integer.Parse(element.SelectSingleNode("UpdateRate").InnerText)
                        Dim CMDRate As Integer = Integer.Parse(element.SelectSingleNode("CMDRate").InnerText)

                        Dim Rate As Integer = Integer.Parse(element.SelectSingleNode("Rate").InnerText)
                        Dim NetGraph As Integer = Integer.Parse(element.SelectSingleNode("NetGraph").InnerText)
                        Dim NetGraphPosition As Integer = Integer.Parse(element.SelectSingleNode("NetGraphPosition").InnerText)


                        ' From here each value above except Name has a Boolean flag with an
                        ' "Enable_" prefix, read in the same order. The flags are required just
                        ' like the values, and "Enable_Hdr" keeps the same letter case as its
                        ' value's element.
                        Dim Enable_Resolution As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Resolution").InnerText)
                        Dim Enable_Windowed As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Windowed").InnerText)
                        Dim Enable_FieldOfView As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_FieldOfView").InnerText)
                        Dim Enable_ModelDetail As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_ModelDetail").InnerText)
                        Dim Enable_TextureDetail As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_TextureDetail").InnerText)
                        Dim Enable_ShaderDetail As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_ShaderDetail").InnerText)
                        Dim Enable_WaterDetail As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_WaterDetail").InnerText)
                        Dim Enable_ShadowDetail As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_ShadowDetail").InnerText)
                        Dim Enable_AntiAliasing As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_AntiAliasing").InnerText)
                        Dim Enable_FilteringMode As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_FilteringMode").InnerText)
                        Dim Enable_HDR As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Hdr").InnerText)
                        Dim Enable_MotionBlur As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_MotionBlur").InnerText)
                        Dim Enable_Background As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Background").InnerText)
                        Dim Enable_ColorCorrection As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_ColorCorrection").InnerText)
                        Dim Enable_Vsync As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Vsync").InnerText)
                        Dim Enable_Brightness As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Brightness").InnerText)
                        Dim Enable_DirectX As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_DirectX").InnerText)
                        Dim Enable_NoVid As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_NoVid").InnerText)
                        Dim Enable_GameVolume As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_GameVolume").InnerText)
                        Dim Enable_MusicVolume As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_MusicVolume").InnerText)
                        Dim Enable_Speakers As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Speakers").InnerText)
                        Dim Enable_SoundQuality As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_SoundQuality").InnerText)
                        Dim Enable_Captioning As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Captioning").InnerText)
                        Dim Enable_Sensitivity As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Sensitivity").InnerText)
                        Dim Enable_FPSMax As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_FPSMax").InnerText)
                        Dim Enable_JpegQuality As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_JpegQuality").InnerText)
                        Dim Enable_CustomConfig As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_CustomConfig").InnerText)
                        Dim Enable_Console As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Console").InnerText)
                        Dim Enable_ConsoleKey As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_ConsoleKey").InnerText)
                        Dim Enable_ShowFPS As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_ShowFPS").InnerText)
                        Dim Enable_MouseFilter As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_MouseFilter").InnerText)
                        Dim Enable_WeaponSwitch As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_WeaponSwitch").InnerText)
                        Dim Enable_QuickInfo As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_QuickInfo").InnerText)
                        Dim Enable_Cheats As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Cheats").InnerText)
                        Dim Enable_Difficulty As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Difficulty").InnerText)
                        Dim Enable_Nickname As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Nickname").InnerText)
                        Dim Enable_Password As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Password").InnerText)
                        Dim Enable_VoiceEnable As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_VoiceEnable").InnerText)
                        Dim Enable_BoostMic As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_BoostMic").InnerText)
                        Dim Enable_TransmitVolume As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_TransmitVolume").InnerText)
                        Dim Enable_RecieveVolume As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_RecieveVolume").InnerText)
                        Dim Enable_DownloadFilter As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_DownloadFilter").InnerText)
                        Dim Enable_Spray As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Spray").InnerText)
                        Dim Enable_UpdateRate As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_UpdateRate").InnerText)
                        Dim Enable_CMDRate As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_CMDRate").InnerText)
                        Dim Enable_Rate As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_Rate").InnerText)
                        Dim Enable_NetGraph As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_NetGraph").InnerText)
                        Dim Enable_NetGraphPosition As Boolean = Boolean.Parse(element.SelectSingleNode("Enable_NetGraphPosition").InnerText)
                        ' Reached only after every lookup and parse has succeeded, so a partly
                        ' read preset is never added. The arguments are passed by position, all
                        ' values first and then all flags, in the order Preset's constructor
                        ' expects. Swapping two neighbouring arguments of the same type would
                        ' still compile but would store the values in the wrong settings.
                        presetList.Add(New Preset(Name, Resolution, Windowed, FieldOfView, ModelDetail, TextureDetail, ShaderDetail, WaterDetail, ShadowDetail, AntiAliasing, FilteringMode, HDR, MotionBlur, Background, ColorCorrection, Vsync, Brightness, DirectX, NoVid, GameVolume, MusicVolume, Speakers, SoundQuality, Captioning, Sensitivity, FPSMax, JpegQuality, CustomConfig, Console, ConsoleKey, ShowFPS, MouseFilter, WeaponSwitch, QuickInfo, Cheats, Difficulty, Nickname, Password, VoiceEnable, BoostMic, TransmitVolume, RecieveVolume, DownloadFilter, Spray, UpdateRate, CMDRate, Rate, NetGraph, NetGraphPosition, Enable_Resolution, Enable_Windowed, Enable_FieldOfView, Enable_ModelDetail, Enable_TextureDetail, Enable_ShaderDetail, Enable_WaterDetail, Enable_ShadowDetail, Enable_AntiAliasing, Enable_FilteringMode, Enable_HDR, Enable_MotionBlur, Enable_Background, Enable_ColorCorrection, Enable_Vsync, Enable_Brightness, Enable_DirectX, Enable_NoVid, Enable_GameVolume, Enable_MusicVolume, Enable_Speakers, Enable_SoundQuality, Enable_Captioning, Enable_Sensitivity, Enable_FPSMax, Enable_JpegQuality, Enable_CustomConfig, Enable_Console, Enable_ConsoleKey, Enable_ShowFPS, Enable_MouseFilter, Enable_WeaponSwitch, Enable_QuickInfo, Enable_Cheats, Enable_Difficulty, Enable_Nickname, Enable_Password, Enable_VoiceEnable, Enable_BoostMic, Enable_TransmitVolume, Enable_RecieveVolume, Enable_DownloadFilter, Enable_Spray, Enable_UpdateRate, Enable_CMDRate, Enable_Rate, Enable_NetGraph, Enable_NetGraphPosition))
                    Catch ex As Exception
                        ' A preset that does not parse is skipped, and the file keeps it.
                    End Try
                Next
            Catch ex As Exception
                ' A file that does not load as a document lands here and is replaced by an empty
                ' one. An exception thrown while writing is not caught and reaches the caller.
                WriteNewPresetFile()
            End Try
        Else
            ' When the file is missing, an empty one is created, so the next run finds a file to
            ' load. presetList stays empty.
            WriteNewPresetFile()
        End If
    End Sub
    ''' <summary>
    ''' Creates or overwrites FILENAME with an XML declaration and an empty presets root. It does
    ''' not touch presetList, so the in-memory list is left as the loader made it.
    ''' </summary>
    Private Sub WriteNewPresetFile()
        Dim Settings As New XmlWriterSettings
        Settings.Indent = True
        ' XmlWriter.Create truncates any existing file at this path. A folder that cannot be
        ' written to makes it throw, and no code here catches that.
        Dim presetWriter As XmlWriter = XmlWriter.Create(FILENAME, Settings)
        presetWriter.WriteStartDocument()
        presetWriter.WriteStartElement("presets")
        ' WriteEndDocument closes every element still open, which ends the presets root without a
        ' separate WriteEndElement call and leaves it with no children.
        presetWriter.WriteEndDocument()
        ' Close flushes the buffered output to the file and releases the file handle. After this
        ' call, the loader or any other code can open the file again.
        presetWriter.Close()
    End Sub
End Class
