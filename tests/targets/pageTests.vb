Imports System.IO
Imports main

''' <summary>
''' What the tests of the main window's pages share: the guest service stand-in on the address
''' main.exe.config gives, with a data folder of its own, and a Facebook store of their own. An error
''' in an event is passed over, as the program's own handler does (under Mono the user32 calls of
''' the main window fail). Afterwards no account and no disposed main window stay behind as the
''' dialogs' owner.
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

    ''' <summary>
    ''' Has a timer answer the next dialog F with its first button (Yes, OK), after typing text
    ''' or choosing item choice.
    ''' </summary>
    Protected Shared Sub Reply(Of F As Form)(Optional text As String = Nothing, Optional choice As Integer = -1)
        dialogTest.Answer(Of F)(Sub(d)
                                       If text IsNot Nothing Then dialogTest.Find(Of TextBox)(d, "txt").Text = text
                                       If choice > -1 Then dialogTest.Find(Of ComboBox)(d, "cbo").SelectedIndex = choice
                                       dialogTest.Find(Of ctrl.btn)(d, If(TypeOf d Is dlg.frmMsgBox, "PrimaryButton", "SaveButton")).PerformClick()
                                   End Sub)
    End Sub

    ''' <summary>
    ''' The errors passed over, for a test that checks which came from the program's own code.
    ''' </summary>
    Protected ReadOnly errors As New List(Of Exception)

    Private Sub OnError(sender As Object, e As Threading.ThreadExceptionEventArgs)
        errors.Add(e.Exception)
    End Sub
End Class
