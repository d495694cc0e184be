Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' The plug-ins as the program joins them: the Plugins page (frmPlugin) makes a button for each
''' plugin\*.dll beside the program, and a click invokes the plug-in over the main window. A timer
''' works the plug-in's dialog once it is on screen.
''' </summary>
Public Class pluginTests
    Implements IDisposable

    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), "plugintest" & Guid.NewGuid.ToString("N"))
    Private ReadOnly oldconfig As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
    ' An error on the window thread is kept here, not shown in Mono's error dialog that waits for a click.
    Private ReadOnly errors As New List(Of Exception)

    ' The program's folder is the test host's here (Application.StartupPath): the plug-ins the build
    ' put beside the tests go into its plugin folder, and stay there for the next run.
    Private Shared ReadOnly plugindir As String = gen.general.generalFunc.ApplicationDir() & "\plugin\"

    Shared Sub New()
        Directory.CreateDirectory(plugindir)
        For Each f In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "plugin"), "*.dll")
            Dim target As String = plugindir & Path.GetFileName(f)
            If Not File.Exists(target) OrElse Not File.ReadAllBytes(target).SequenceEqual(File.ReadAllBytes(f)) Then File.Copy(f, target, True)
        Next
    End Sub
    Public Sub New()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(dir, "config"))
        AddHandler Application.ThreadException, AddressOf OnError
    End Sub
    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf OnError
        main.general.CURRENT_USER = Nothing
        main.general.MAINFORM = Nothing
        dlg.dialog.MAINFORM = Nothing
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", oldconfig)
        If Directory.Exists(dir) Then Directory.Delete(dir, True)
    End Sub
    Private Sub OnError(sender As Object, e As Threading.ThreadExceptionEventArgs)
        errors.Add(e.Exception)
    End Sub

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

    ''' <summary>
    ''' The Plugins page, opened from the Setting page, once its plug-in buttons are there.
    ''' </summary>
    Private Shared Function PluginPage(f As main.frmMain) As main.frmPlugin
        f.btnSetting.PerformClick()
        mainTests.WaitFor(Function() f.frmSetting IsNot Nothing AndAlso f.frmSetting.Visible)
        f.frmSetting.btnPlugin.PerformClick()
        mainTests.WaitFor(Function() f.frmPlugin IsNot Nothing AndAlso f.frmPlugin.obj.Count = 2)
        Return f.frmPlugin
    End Function

    ''' <summary>
    ''' Clicks the plug-in's button; when its dialog closes, the program closes its pages.
    ''' </summary>
    Private Shared Sub Invoke(f As main.frmMain, name As String)
        PluginPage(f).obj.Single(Function(b) b.Name = "btnPlugin_" & name).PerformClick()
        mainTests.WaitFor(Function() f.frmPlugin Is Nothing)
    End Sub

    ''' <summary>
    ''' The plug-in service stand-in on the address main.exe.config gives, with its data here.
    ''' </summary>
    Private Function Service() As pluginservice.pluginServer
        Dim endpoint = CType(Configuration.ConfigurationManager.GetSection("system.serviceModel/client"), ServiceModel.Configuration.ClientSection).
                           Endpoints.Cast(Of ServiceModel.Configuration.ChannelEndpointElement).Single(Function(e) e.Name = "pluginSoap")
        Service = New pluginservice.pluginServer(endpoint.Address.Port, Path.Combine(dir, "service"))
        Service.Start()
    End Function

    <Fact>
    Public Sub BothPluginsAreFoundAndListed()
        Using f = mainTests.OpenMain("list@test")
            Dim buttons = PluginPage(f).list.Controls.OfType(Of ctrl.btn).OrderBy(Function(b) b.Name).ToList()
            Assert.Equal({"btnPlugin_dbmanager", "btnPlugin_pluginmanager"}, buttons.Select(Function(b) b.Name))
            Assert.Equal({"Database Manager", "Manage Plugin"}, buttons.Select(Function(b) b.Text))
            Assert.All(buttons, Sub(b) Assert.NotNull(b.Image))
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseManagerExportCopiesTheUsersData()
        Dim user As String = "export@test"
        Dim olduser = gen.registry.registryFunc.Read(Of String)("account", "user", Nothing, True)
        gen.registry.registryFunc.Write(Of String)("account", "user", user)
        Dim data As String = gen.general.generalFunc.UserAppDataDir() & "\data\" & user & "\target\"
        Directory.CreateDirectory(data)
        File.WriteAllText(data & "1.xml", "<item/>")
        ' No schedule queue's folder yet: the program makes it on the first queued post.
        Dim queue As String = gen.general.generalFunc.UserAppDataDir() & "\data\schedule\"
        If Directory.Exists(queue) Then Directory.Delete(queue, True)
        Dim dest As String = Path.Combine(dir, "backup")
        Directory.CreateDirectory(dest)
        Dim copied = Function() Directory.GetFiles(dest, "1.xml", SearchOption.AllDirectories).Length > 0
        Dim deadline = Now.AddSeconds(20)
        Try
            Using main = mainTests.OpenMain(user)
                [When](Function() Shown("dbmanager.frmMain") IsNot Nothing,
                       Sub()
                           Dim f = Shown("dbmanager.frmMain")
                           CType(Member(f, "fbd"), FolderBrowserDialog).SelectedPath = dest
                           [When](Function() Application.OpenForms.Cast(Of Form).Any(Function(d) d.Visible AndAlso TypeOf d.AcceptButton Is Button),
                                  Sub() CType(Application.OpenForms.Cast(Of Form).First(Function(d) TypeOf d.AcceptButton Is Button).AcceptButton, Button).PerformClick())
                           CType(Member(f, "btnExport"), ctrl.btn).PerformClick()
                           [When](Function() copied() OrElse Now > deadline, Sub() CType(Member(f, "btnClose"), ctrl.btn).PerformClick())
                       End Sub)
                Invoke(main, "dbmanager")
            End Using
        Finally
            gen.registry.registryFunc.Write(Of String)("account", "user", olduser)
        End Try
        Dim stamped = Directory.GetDirectories(dest).Single()
        Assert.Matches("_DB_\d{14}$", stamped)
        Assert.Equal("<item/>", File.ReadAllText(Path.Combine(stamped, "data", user, "target", "1.xml")))
    End Sub

    <Fact>
    Public Sub ManagePluginListsInstallsUpdatesAndUninstalls()
        ' The stand-in serves the two plug-ins the program has and one it has not.
        Dim served As String = Path.Combine(dir, "service", "plugin")
        Directory.CreateDirectory(served)
        For Each f In {"dbmanager", "pluginmanager"}
            File.Copy(plugindir & f & ".dll", Path.Combine(served, f & ".dll"))
        Next
        File.Copy(plugindir & "dbmanager.dll", Path.Combine(served, "extra.dll"))
        Dim server = Service()
        ' Its download server takes the address the plug-in names through a proxy here, in place of
        ' the hosts entry of the README.
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Call New pluginservice.downloadServer(port, served).Start()
        Dim proxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:" & port & "/", True)
        Dim extra As String = plugindir & "extra.dll"
        Dim newer As Byte() = File.ReadAllBytes(plugindir & "pluginmanager.dll")
        Dim installed As String() = Nothing, online As String() = Nothing
        Dim failure As Exception = Nothing
        Try
            Using main = mainTests.OpenMain("manage@test")
                [When](Function() Shown("pluginmanager.frmMain") IsNot Nothing,
                       Sub()
                           Dim f = Shown("pluginmanager.frmMain")
                           Dim tab = CType(Member(f, "tab"), TabControl)
                           Dim lvInstall = CType(Member(f, "lvInstall"), ListView), lvOnline = CType(Member(f, "lvOnline"), ListView)
                           Dim show = Sub(index As Integer)
                                          tab.SelectedIndex = index
                                          toolsTests.Click(tab)
                                      End Sub
                           Dim act = Sub(lv As ListView, button As String)
                                         lv.Items("extra").Checked = True
                                         CType(Member(f, button), ctrl.btn).PerformClick()
                                     End Sub
                           Try
                               mainTests.WaitFor(Function() lvInstall.Items.Count = 2)
                               installed = lvInstall.Items.Cast(Of ListViewItem).Select(Function(i) i.Name).ToArray()
                               show(1)
                               mainTests.WaitFor(Function() lvOnline.Items.Count = 1)
                               online = lvOnline.Items.Cast(Of ListViewItem).Select(Function(i) i.Name).ToArray()
                               ' Install: the plug-in leaves Online for Installed.
                               act(lvOnline, "btnDownload")
                               mainTests.WaitFor(Function() File.Exists(extra) AndAlso lvOnline.Items.Count = 0)
                               show(0)
                               mainTests.WaitFor(Function() lvInstall.Items.ContainsKey("extra"))
                               ' Install on the Installed tab: a newer file takes the installed one's place.
                               File.WriteAllBytes(Path.Combine(served, "extra.dll"), newer)
                               act(lvInstall, "btnDownload")
                               mainTests.WaitFor(Function() File.Exists(extra) AndAlso File.ReadAllBytes(extra).SequenceEqual(newer) AndAlso lvInstall.Items.ContainsKey("extra"))
                               ' Uninstall: the plug-in leaves Installed for Online.
                               [When](Function() Shown("dlg.frmMsgBox") IsNot Nothing, Sub() CType(Member(Shown("dlg.frmMsgBox"), "PrimaryButton"), ctrl.btn).PerformClick())
                               act(lvInstall, "btnUninstall")
                               mainTests.WaitFor(Function() Not File.Exists(extra) AndAlso lvInstall.Items.Count = 2 AndAlso Not lvInstall.Items.ContainsKey("extra"))
                               show(1)
                               mainTests.WaitFor(Function() lvOnline.Items.ContainsKey("extra"))
                           Catch ex As Exception
                               failure = ex
                           Finally
                               CType(Member(f, "btnCancel"), ctrl.btn).PerformClick()
                           End Try
                       End Sub)
                Invoke(main, "pluginmanager")
            End Using
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
            server.Stop()
            If File.Exists(extra) Then File.Delete(extra)
        End Try
        If failure IsNot Nothing Then Throw failure
        Assert.Equal({"dbmanager", "pluginmanager"}, installed.OrderBy(Function(k) k))
        Assert.Equal({"extra"}, online)
    End Sub

    <Fact>
    Public Sub ClearAllLeavesTheDataOfAUserTheServiceDoesNotKnowAsAgent()
        Dim data As String = gen.general.generalFunc.UserAppDataDir() & "\data\"
        Dim server = Service()
        Dim message As String = Nothing
        Dim deadline = Now.AddSeconds(20)
        Try
            Using main = mainTests.OpenMain("agent@test")
                [When](Function() Shown("dbmanager.frmMain") IsNot Nothing,
                       Sub()
                           Dim f = Shown("dbmanager.frmMain")
                           Dim noti = CType(Member(f, "noti"), ctrl.noti)
                           Dim designed As String = noti.Message
                           [When](Function() Shown("dlg.frmMsgBox") IsNot Nothing, Sub() CType(Member(Shown("dlg.frmMsgBox"), "PrimaryButton"), ctrl.btn).PerformClick())
                           CType(Member(f, "btnClearAll"), ctrl.btn).PerformClick()
                           [When](Function() noti.Message <> designed OrElse Now > deadline,
                                  Sub()
                                      message = noti.Message
                                      CType(Member(f, "btnClose"), ctrl.btn).PerformClick()
                                  End Sub)
                       End Sub)
                Invoke(main, "dbmanager")
            End Using
        Finally
            server.Stop()
        End Try
        Assert.Equal("You must admin or agent to use this function.", message)
        Assert.True(Directory.Exists(data & "agent@test"))
    End Sub

End Class
