Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports SourceSettings

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A test's world: the Steam stand-in of stubs/steam copied to a temporary folder, the registry
''' (in the temporary HOME that the test command sets) seeded the way stubs/steam-registry.sh seeds
''' it, and a temporary working directory holding the shipped builds.xml and games.xml.
''' </summary>
Public Class Steam
    Implements IDisposable

    Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "ss" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Install As String = Path.Combine(Root, "steam")
    Public ReadOnly App As String = Path.Combine(Root, "app")

    Public Sub New(Optional ByVal secondCard As Boolean = False)
        Dim stubs As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until Directory.Exists(Path.Combine(stubs, "stubs"))
            stubs = Path.GetDirectoryName(stubs.TrimEnd("/"c))
        Loop
        My.Computer.FileSystem.CopyDirectory(Path.Combine(stubs, "stubs", "steam"), Install)
        Directory.CreateDirectory(App)
        For Each name As String In {"builds.xml", "games.xml"}
            File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name), Path.Combine(App, name))
        Next
        Directory.SetCurrentDirectory(App)

        Registry.CurrentUser.DeleteSubKeyTree("Software\Valve", False)
        Dim steamKey As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Valve\Steam")
        steamKey.SetValue("SteamPath", Install)
        steamKey.SetValue("SourceModInstallPath", Path.Combine(Install, "steamapps", "SourceMods").Replace("/", "\"))
        For Each id As Integer In {220, 240, 300, 380, 440}
            steamKey.CreateSubKey("Apps\" & id).SetValue("LaunchOptions", "")
        Next
        Card("cstrike", 1554, 4318)
        If secondCard Then Card("hl2", 38008, 4098)
    End Sub

    Public Shared Sub Card(ByVal regName As String, ByVal deviceID As Integer, ByVal vendorID As Integer)
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey("Software\Valve\Source\" & regName & "\Settings")
        key.SetValue("DeviceID", deviceID)
        key.SetValue("VendorID", vendorID)
    End Sub

    ''' <summary>A file or folder below the Steam install, by its parts.</summary>
    Public Function Below(ByVal ParamArray parts() As String) As String
        Return Path.Combine(Install, Path.Combine(parts))
    End Function

    ''' <summary>The main window as the program starts it: the default instance, shown so that its Load runs.</summary>
    Public Function Main() As MainScreen
        Dim form As MainScreen = SourceSettings.My.Forms.MainScreen
        Modal(AddressOf form.Show)
        Return form
    End Function

    ''' <summary>A value that the program keeps in config.xml.</summary>
    Public Shared Function Setting(ByVal name As String) As String
        Return XDocument.Load("config.xml").Descendants(name).Single().Value
    End Function

    ''' <summary>Changes a value in config.xml, as a stored setting for the next start.</summary>
    Public Shared Sub Store(ByVal name As String, ByVal value As String)
        Dim config As XDocument = XDocument.Load("config.xml")
        config.Descendants(name).Single().Value = value
        config.Save("config.xml")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        SourceSettings.My.Forms.MainScreen = Nothing
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Root, True)
    End Sub

    ''' <summary>
    ''' Runs job; each modal form that it opens, message box or dialog, is recorded as
    ''' "caption: message" and handed to respond, which closes it (by default: the OK button).
    ''' </summary>
    Public Shared Function Modal(ByVal job As Action, Optional ByVal respond As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim handled As New HashSet(Of Form)
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick,
                Sub()
                    For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso handled.Add(x)).ToList()
                        Dim message As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        seen.Add(f.Text & ": " & If(message Is Nothing, "", message.GetValue(f)))
                        If respond Is Nothing Then Click(f, "OK") Else respond(f)
                    Next
                End Sub
            timer.Start()
            job()
        End Using
        Return seen
    End Function

    ''' <summary>
    ''' Clicks an apply button; in the update dialog that it opens, picks the profile (when one is
    ''' named), runs the update and closes the dialog. Returns the profiles that the dialog listed.
    ''' </summary>
    Public Shared Function Apply(ByVal button As Button, Optional ByVal profile As String = Nothing) As String()
        Dim profiles As String() = Nothing
        Modal(AddressOf button.PerformClick,
              Sub(f)
                  Dim update = CType(f, UpdateScreen)
                  profiles = update.CB_ProfileSelect.Items.Cast(Of String).ToArray()
                  If profile IsNot Nothing Then update.CB_ProfileSelect.SelectedItem = profile
                  update.BTN_Ok.PerformClick()
                  update.Close()
              End Sub)
        Return profiles
    End Function

    ''' <summary>Right-clicks a control: hands it the context menu message that a right-click sends.</summary>
    Public Shared Sub RightClick(ByVal target As Control)
        Dim at As Drawing.Point = target.PointToScreen(New Drawing.Point(5, 5))
        Dim args() As Object = {Message.Create(target.Handle, &H7B, target.Handle, New IntPtr(at.Y << 16 Or at.X))}
        GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, args)
    End Sub

    ''' <summary>Clicks the button with this text (no access key marks) on a form.</summary>
    Public Shared Sub Click(ByVal f As Form, ByVal text As String)
        All(f).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    ''' <summary>A form and every control on it.</summary>
    Public Shared Function All(ByVal f As Form) As List(Of Control)
        Dim controls As New List(Of Control) From {f}
        Dim i As Integer = 0
        Do While i < controls.Count
            controls.AddRange(controls(i).Controls.Cast(Of Control))
            i += 1
        Loop
        Return controls
    End Function
End Class
