''' <summary>
''' Holds one game's identity and settings in fields that the Change properties read and replace,
''' and formats itself for display as its source build name in brackets followed by its name.
''' sourceBuildName is not a constructor argument and starts empty, so it must be set separately
''' before the display text shows a build.
''' </summary>
Public Class Game
    Private appid As Integer
    Private name, code, regName, folder, gcfName As String
    Private multiplayer, modification As Boolean
    Private sourceBuild As Integer
    ''' <summary>
    ''' Left empty by the constructor; until it is set, ToString shows "[] " before the name.
    ''' </summary>
    Private sourceBuildName As String = ""

    ''' <summary>
    ''' Stores every argument as given, with no checks; sourceBuild is only the number, and its name
    ''' is set through ChangeSourceBuildName.
    ''' </summary>
    Public Sub New(ByVal appid As Integer, ByVal name As String, ByVal code As String, ByVal regName As String, ByVal folder As String, ByVal gcfName As String, ByVal multiplayer As Boolean, ByVal sourceBuild As Integer, ByVal modification As Boolean)
        Me.appid = appid
        Me.name = name
        Me.code = code
        Me.regName = regName
        Me.folder = folder
        Me.gcfName = gcfName
        Me.multiplayer = multiplayer
        Me.sourceBuild = sourceBuild
        Me.modification = modification
    End Sub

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
            Return code
        End Get
        Set(ByVal value As String)
            code = value
        End Set
    End Property

    Public Property ChangeRegName() As String
        Get
            Return regName
        End Get
        Set(ByVal value As String)
            regName = value
        End Set
    End Property

    Public Property ChangeGcfName() As String
        Get
            Return gcfName
        End Get
        Set(ByVal value As String)
            gcfName = value
        End Set
    End Property

    Public Property ChangeFolder() As String
        Get
            Return folder
        End Get
        Set(ByVal value As String)
            folder = value
        End Set
    End Property

    Public Property ChangeSourceBuild() As Integer
        Get
            Return sourceBuild
        End Get
        Set(ByVal value As Integer)
            sourceBuild = value
        End Set
    End Property

    Public Property ChangeSourceBuildName() As String
        Get
            Return sourceBuildName
        End Get
        Set(ByVal value As String)
            sourceBuildName = value
        End Set
    End Property

    Public Property ChangeMultiplayer() As Boolean
        Get
            Return multiplayer
        End Get
        Set(ByVal value As Boolean)
            multiplayer = value
        End Set
    End Property

    Public Property ChangeModification() As Boolean
        Get
            Return modification
        End Get
        Set(ByVal value As Boolean)
            modification = value
        End Set
    End Property

	''' <summary>
	''' For example, sourceBuildName "X" and name "Y" give "[X] Y".
	''' </summary>
	Public Overrides Function ToString() As String
        Return "[" + sourceBuildName + "] " + name
	End Function

End Class
