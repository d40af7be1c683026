' Loads the program's settings from config.xml, fills in the Steam install path and graphics card
' IDs when they are missing, and writes each of those back to the file. The constructor's order
' matters. GetConfigFromFile runs first, so the file exists with default elements before
' GetInstallPath and GetGraphicsCardID call WriteValueToFile, which only edits elements already
' present. The Change properties only touch the in-memory fields; WriteValueToFile is what
' persists a value.
Imports System.IO
Imports System.Windows.Forms.Application
Imports System.Xml
Public Class Config
    ''' <summary>
    ''' Written as GameDBVersion when a fresh file is created; dbVersion reads it back on later
    ''' loads.
    ''' </summary>
    Private Const version As Integer = 2
    Private dbVersion As Integer = 2
    Private deviceid As Integer = 0
    Private vendorid As Integer = 0
    Private grabUpdates, searchInFolders As Boolean
    Private installPath As String = ""
    Private lastPreset As Integer = -1
    Private Const WEBSITE As String = "http://downloads.example/site/sourcesauce"
    Private Const UPDATESITE As String = "http://downloads.example/sourcesauce"
    Private Const FILENAME As String = "config.xml"

    Public Sub New()
        GetConfigFromFile()
        GetInstallPath()
        GetGraphicsCardID()
    End Sub

    Public Property ChangeDBVersion() As Integer
        Get
            Return dbVersion
        End Get
        Set(ByVal value As Integer)
            dbVersion = value
        End Set
    End Property

    Public Property ChangeDeviceID() As Integer
        Get
            Return deviceid
        End Get
        Set(ByVal value As Integer)
            deviceid = value
        End Set
    End Property

    Public Property ChangeVendorID() As Integer
        Get
            Return vendorid
        End Get
        Set(ByVal value As Integer)
            vendorid = value
        End Set
    End Property

    Public Property ChangeGrabUpdates() As Boolean
        Get
            Return grabUpdates
        End Get
        Set(ByVal value As Boolean)
            grabUpdates = value
        End Set
    End Property

    Public Property ChangeSearchInFolders() As Boolean
        Get
            Return searchInFolders
        End Get
        Set(ByVal value As Boolean)
            searchInFolders = value
        End Set
    End Property

    Public Property ChangeInstallPath() As String
        Get
            Return installPath
        End Get
        Set(ByVal value As String)
            installPath = value
        End Set
    End Property

    Public Property ChangeLastPreset() As Integer
        Get
            Return lastPreset
        End Get
        Set(ByVal value As Integer)
            lastPreset = value
        End Set
    End Property

    Public Function GetWebsite() As String
        Return WEBSITE
    End Function

    Public Function GetUpdateSite() As String
        Return UPDATESITE
    End Function

    Public Function GetVersion() As Integer
        Return version
    End Function

    ''' <summary>
    ''' CheckGraphicsCard is used as three parallel lists: device IDs at index 0, vendor IDs at 1
    ''' and game entries at 2, with one position across them describing one card.
    ''' </summary>
    Public Sub GetGraphicsCardID()


        Dim gcr As New GameConfigReg
        Dim gc As ArrayList = gcr.CheckGraphicsCard

        ' If there is only 1 card found, use that, otherwise ask for the right one
        If CType(gc(0), ArrayList).Count = 1 Then
            ' With a single entry, the IDs are taken without asking and persisted at once.
            deviceid = CInt(CType(gc(0), ArrayList)(0))
            vendorid = CInt(CType(gc(1), ArrayList)(0))
            WriteValueToFile("DeviceID", CStr(deviceid))
            WriteValueToFile("VendorID", CStr(vendorid))

        ElseIf CType(gc(0), ArrayList).Count > 1 Then
            ' With several entries, the dialog lists the game entries so the user can pick one in
            ' CB_Games.
            Dim gcs As New GraphicsCardScreen(CType(gc(2), ArrayList))
            Dim result As Integer = gcs.ShowDialog()
            If result = DialogResult.OK Then
                For Each game As String In CType(gc(2), ArrayList)
                    ' The second-to-last backslash segment is the name compared with the
                    ' selection; for example, "a\b\c" gives "b". An entry without a backslash
                    ' gives index -1 and throws.
                    Dim gameArray() As String = game.Split("\"c)
                    Dim gameStr As String = gameArray(gameArray.Length - 2)
                    If gameStr.ToLower = CStr(gcs.CB_Games.SelectedItem).ToLower Then
                        ' IndexOf returns the first position holding an equal string, so duplicate
                        ' entries map to the first card. If several entries match, the last one
                        ' visited wins.
                        deviceid = CInt(CType(gc(0), ArrayList)(CType(gc(2), ArrayList).IndexOf(game)))
                        vendorid = CInt(CType(gc(1), ArrayList)(CType(gc(2), ArrayList).IndexOf(game)))
                        WriteValueToFile("DeviceID", CStr(deviceid))
                        WriteValueToFile("VendorID", CStr(vendorid))
                    End If
                Next

            Else
                ' only stop if there is no current id yet, otherwise we can just continue
                If deviceid = 0 Or vendorid = 0 Then
                    MessageBox.Show("Can't continue without a valid Graphicscard.", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Application.Exit()
                End If
            End If
            ' Reached on both the OK and cancel paths, so the dialog is always disposed once
            ' shown.
            gcs.Dispose()
        Else
            ' Reached when the device list is empty, that is, no card entries were found.
            MessageBox.Show("Run atleast one Source game.", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Application.Exit()
        End If


    End Sub

    ''' <summary>
    ''' Runs only when the stored path is empty or lacks steam.exe. It asks GameConfigReg first,
    ''' then falls back to a file dialog.
    ''' </summary>
    Private Sub GetInstallPath()
		' Or evaluates both sides, so File.Exists is called even when the path is empty.
		If Not File.Exists(installPath + "\steam.exe") Or installPath.Length = 0 Then

			Dim gcr As New GameConfigReg
			Dim value As String = gcr.GetInstallPath
			If value <> "" Then
				installPath = value
				WriteValueToFile("InstallPath", installPath)
			Else
				Dim browse As New OpenFileDialog
				browse.Title = "Could not find Steam Install Path, please select Steam.exe manually."
				browse.RestoreDirectory = True
				browse.Filter = "Steam.exe|Steam.exe"
				Dim result As DialogResult = browse.ShowDialog()
				If result = DialogResult.OK Then
					' Only the search copy has "/" turned into "\"; that swap keeps the length, so
					' the position still fits the original name. CompareMethod.Text ignores case,
					' so "Steam.exe" matches.
					Dim index As Integer = InStr(browse.FileName.Replace("/", "\"), "\steam.exe", CompareMethod.Text)
					' Keeps everything before the backslash. For example,
					' "C:\Games\Steam\Steam.exe" matches at 15, and the first 14 characters give
					' "C:\Games\Steam".
					installPath = Left(browse.FileName, index - 1)
					WriteValueToFile("InstallPath", installPath)
				Else
					MessageBox.Show("Can't continue without Steam Install Path.", "Fatal Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
					Application.Exit()
				End If
			End If
		End If

	End Sub

    ''' <summary>
    ''' Any failure, including a missing element, rebuilds the file with defaults; fields assigned
    ''' before the failure keep their new values.
    ''' </summary>
    Private Sub GetConfigFromFile()
        If File.Exists(FILENAME) Then
            Try
                Dim myXmlDocument As New XmlDocument()
                myXmlDocument.Load(FILENAME)

                Dim nodes As XmlNodeList

                ' Every child of the root overwrites the same fields, so with several children the
                ' last one wins; a fresh file has exactly one, "options".
                nodes = myXmlDocument.DocumentElement.SelectNodes("*")

                For Each node As XmlNode In nodes
                    dbVersion = Integer.Parse(node.SelectSingleNode("GameDBVersion").InnerText)
                    deviceid = Integer.Parse(node.SelectSingleNode("DeviceID").InnerText)
                    vendorid = Integer.Parse(node.SelectSingleNode("VendorID").InnerText)
                    grabUpdates = Boolean.Parse(node.SelectSingleNode("CheckForUpdates").InnerText)
                    searchInFolders = Boolean.Parse(node.SelectSingleNode("SearchInFolders").InnerText)
                    installPath = node.SelectSingleNode("InstallPath").InnerText
                    lastPreset = Integer.Parse(node.SelectSingleNode("LastPreset").InnerText)
                Next
            Catch ex As Exception
                WriteNewConfigFile()
            End Try
        Else
            WriteNewConfigFile()
        End If
    End Sub

    ''' <summary>
    ''' The XPath "//" + key matches the first element with that name anywhere in the document. If
    ''' there is none, nothing is saved and no message appears. Load and save errors only warn,
    ''' leaving the in-memory value in place.
    ''' </summary>
    Public Sub WriteValueToFile(ByVal key As String, ByVal value As String)
        Try
            Dim xmlDoc As New System.Xml.XmlDocument
            xmlDoc.Load(FILENAME)

            Dim node As Xml.XmlNode = xmlDoc.SelectSingleNode("//" + key)
            If node IsNot Nothing Then
                node.InnerText = value
                xmlDoc.Save(FILENAME)
            End If

        Catch ex As Exception
            MessageBox.Show("Could not update config.xml. Make sure it is not write protected or removed." + ControlChars.NewLine + "VB Returns: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    ''' <summary>
    ''' Not wrapped in Try, so an I/O error here reaches the caller. The defaults match the field
    ''' initializers, so a fresh file and a fresh object agree.
    ''' </summary>
    Private Sub WriteNewConfigFile()
        Dim writerSettings As New XmlWriterSettings()
        writerSettings.Indent = True

        Dim writer As XmlWriter = Xml.XmlWriter.Create(FILENAME, writerSettings)

        writer.WriteStartDocument()
        writer.WriteStartElement("sauce")
        writer.WriteStartElement("options")
        writer.WriteStartElement("GameDBVersion")
        writer.WriteString(CStr(version))
        writer.WriteEndElement()
        writer.WriteStartElement("DeviceID")
        writer.WriteString("0")
        writer.WriteEndElement()
        writer.WriteStartElement("VendorID")
        writer.WriteString("0")
        writer.WriteEndElement()
        writer.WriteStartElement("CheckForUpdates")
        writer.WriteString("False")
        writer.WriteEndElement()
        writer.WriteStartElement("SearchInFolders")
        writer.WriteString("False")
        writer.WriteEndElement()
        writer.WriteStartElement("InstallPath")
        writer.WriteString("")
        writer.WriteEndElement()
        writer.WriteStartElement("LastPreset")
        writer.WriteString(CStr(-1))
        writer.WriteEndElement()
        ' WriteEndDocument closes the still-open options and sauce elements; Close flushes the
        ' file so later Load calls see it.
        writer.WriteEndDocument()
        writer.Close()
    End Sub

End Class
