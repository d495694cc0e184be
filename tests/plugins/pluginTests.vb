Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' The plug-ins as the Plugins screen joins them (frmPlugin.LoadDLL): each plugin\*.dll beside the
''' program is read into memory, and the first type that implements plugin.IPlugin is created and
''' invoked. A timer works the plug-in's dialog once it is on screen.
''' </summary>
Public Class pluginTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "plugintest" & Guid.NewGuid.ToString("N"))
    Private ReadOnly oldconfig As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")

    ' The program's folder is the test host's here: the plug-ins the build put beside the tests go
    ' into its plugin folder while a test runs.
    Private Shared ReadOnly plugindir As String = gen.general.generalFunc.ApplicationDir() & "\plugin\"
    Private ReadOnly plugins As String() = Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "plugin"), "*.dll")

    Public Sub New()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(dir, "config"))
        Directory.CreateDirectory(plugindir)
        For Each f In plugins
            File.Copy(f, plugindir & Path.GetFileName(f), True)
        Next
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", oldconfig)
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
        For Each f In plugins
            File.Delete(plugindir & Path.GetFileName(f))
        Next
        If Not Directory.EnumerateFileSystemEntries(plugindir).Any() Then Directory.Delete(plugindir)
    End Sub

    Private Shared ReadOnly loaded As New Lazy(Of Dictionary(Of String, plugin.IPlugin))(
        Function() Directory.GetFiles(plugindir, "*.dll").
                       Select(Function(f) Assembly.Load(File.ReadAllBytes(f)).GetTypes().First(Function(t) GetType(plugin.IPlugin).IsAssignableFrom(t))).
                       Select(Function(t) CType(Activator.CreateInstance(t), plugin.IPlugin)).ToDictionary(Function(p) p.Name))

    Friend Shared Sub [When](cond As Func(Of Boolean), act As Action)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               If cond() Then
                                   t.Stop()
                                   t.Dispose()
                                   act()
                               End If
                           End Sub
        t.Start()
    End Sub
    Private Shared Function Shown(name As String) As Form
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType().FullName = name)
    End Function
    Private Shared Function Member(o As Object, name As String) As Object
        Return o.GetType().GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    <Fact>
    Public Sub BothPluginsAreFoundAndListed()
        Assert.Equal({"dbmanager", "pluginmanager"}, loaded.Value.Keys.OrderBy(Function(k) k))
        Assert.Equal("Database Manager", loaded.Value("dbmanager").Title)
        Assert.Equal("Manage Plugin", loaded.Value("pluginmanager").Title)
        Assert.All(loaded.Value.Values, Sub(p) Assert.NotNull(p.Icon))
    End Sub

    <Fact>
    Public Sub DatabaseManagerExportCopiesTheUsersData()
        Dim user As String = "export@test"
        Dim olduser = gen.registry.registryFunc.Read(Of String)("account", "user", Nothing, True)
        gen.registry.registryFunc.Write(Of String)("account", "user", user)
        Dim data As String = gen.general.generalFunc.UserAppDataDir() & "\data\" & user & "\target\"
        Directory.CreateDirectory(data)
        Directory.CreateDirectory(gen.general.generalFunc.UserAppDataDir() & "\data\schedule\")
        File.WriteAllText(data & "1.xml", "<item/>")
        Dim dest As String = Path.Combine(dir, "backup")
        Directory.CreateDirectory(dest)
        Dim copied = Function() Directory.GetFiles(dest, "1.xml", SearchOption.AllDirectories).Length > 0
        Dim deadline = Now.AddSeconds(20)
        Try
            [When](Function() Shown("dbmanager.frmMain") IsNot Nothing,
                   Sub()
                       Dim f = Shown("dbmanager.frmMain")
                       CType(Member(f, "fbd"), FolderBrowserDialog).SelectedPath = dest
                       [When](Function() Application.OpenForms.Cast(Of Form).Any(Function(d) d.Visible AndAlso TypeOf d.AcceptButton Is Button),
                              Sub() CType(Application.OpenForms.Cast(Of Form).First(Function(d) TypeOf d.AcceptButton Is Button).AcceptButton, Button).PerformClick())
                       CType(Member(f, "btnExport"), ctrl.btn).PerformClick()
                       [When](Function() copied() OrElse Now > deadline, Sub() CType(Member(f, "btnClose"), ctrl.btn).PerformClick())
                   End Sub)
            Dim closed As Boolean
            loaded.Value("dbmanager").Invoke(user, Nothing, Nothing, Sub() closed = True)
            Assert.True(closed)
        Finally
            gen.registry.registryFunc.Write(Of String)("account", "user", olduser)
        End Try
        Dim stamped = Directory.GetDirectories(dest).Single()
        Assert.Matches("AutoPost_DB_\d{14}$", stamped)
        Assert.Equal("<item/>", File.ReadAllText(Path.Combine(stamped, "data", user, "target", "1.xml")))
    End Sub

    <Fact>
    Public Sub ManagePluginListsWhatTheServiceServes()
        ' The stand-in serves the two plug-ins the program has and one it has not, on the address
        ' main.exe.config gives.
        Dim served As String = Path.Combine(dir, "service", "plugin")
        Directory.CreateDirectory(served)
        For Each f In {"dbmanager", "pluginmanager"}
            File.Copy(plugindir & f & ".dll", Path.Combine(served, f & ".dll"))
        Next
        File.Copy(plugindir & "dbmanager.dll", Path.Combine(served, "extra.dll"))
        Dim endpoint = CType(Configuration.ConfigurationManager.GetSection("system.serviceModel/client"), ServiceModel.Configuration.ClientSection).
                           Endpoints.Cast(Of ServiceModel.Configuration.ChannelEndpointElement).Single(Function(e) e.Name = "pluginSoap")
        Dim server As New pluginservice.pluginServer(endpoint.Address.Port, Path.Combine(dir, "service"))
        server.Start()
        Dim installed As String() = Nothing, online As String() = Nothing
        Dim deadline = Now.AddSeconds(20)
        Try
            [When](Function() Shown("pluginmanager.frmMain") IsNot Nothing AndAlso (CType(Member(Shown("pluginmanager.frmMain"), "lvInstall"), ListView).Items.Count > 0 OrElse Now > deadline),
                   Sub()
                       Dim f = Shown("pluginmanager.frmMain")
                       installed = CType(Member(f, "lvInstall"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.Name).ToArray()
                       Dim tab = CType(Member(f, "tab"), TabControl)
                       tab.SelectedIndex = 1
                       GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tab, {EventArgs.Empty})
                       [When](Function() CType(Member(f, "lvOnline"), ListView).Items.Count > 0 OrElse Now > deadline,
                              Sub()
                                  online = CType(Member(f, "lvOnline"), ListView).Items.Cast(Of ListViewItem).Select(Function(i) i.Name).ToArray()
                                  CType(Member(f, "btnCancel"), ctrl.btn).PerformClick()
                              End Sub)
                   End Sub)
            loaded.Value("pluginmanager").Invoke("me@test", Nothing, Nothing, Sub()
                                                                              End Sub)
        Finally
            server.Stop()
        End Try
        Assert.Equal({"dbmanager", "pluginmanager"}, installed.OrderBy(Function(k) k))
        Assert.Equal({"extra"}, online)
    End Sub

End Class
