Imports System.IO
Imports main

''' <summary>
''' What the tests of the main window's pages share: the guest service stand-in on the address
''' main.exe.config gives, with a data folder of its own, and a Facebook store of their own. An error
''' in an event is passed over, as the program's own handler does (under Mono the user32 calls of
''' the main window fail).
''' </summary>
Public MustInherit Class pageTests
    Implements IDisposable

    Protected ReadOnly datadir As String = Path.Combine(Path.GetTempPath(), "guest-" & Guid.NewGuid().ToString("N"))
    Protected ReadOnly server As New guestservice.guestServer(New Uri(New service_guest.guestSoapClient().Endpoint.Address.ToString()).Port, datadir)

    Public Sub New()
        server.Start()
        AddHandler Application.ThreadException, AddressOf OnError
        Dim fbdir = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(fbdir)
        Environment.SetEnvironmentVariable("FB_DATA", fbdir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf OnError
        server.Stop()
        general.CURRENT_USER = Nothing
        general.MAINFORM = Nothing
        dlg.dialog.MAINFORM = Nothing
        gen.setting.settingFunc.ShowMemberCount = False
    End Sub

    Private Sub OnError(sender As Object, e As Threading.ThreadExceptionEventArgs)
    End Sub
End Class
