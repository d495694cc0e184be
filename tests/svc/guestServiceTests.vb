Imports System.IO
Imports System.Net
Imports System.ServiceModel
Imports main
Imports Xunit

''' <summary>
''' The guest web service as the program calls it (service_guest.guestSoapClient, endpoint guestSoap of
''' main.exe.config) against its stand-in, run here on a port of its own with a data folder of its own.
''' </summary>
Public Class guestServiceTests
    Implements IDisposable

    Private ReadOnly datadir As String = Path.Combine(Path.GetTempPath(), "guest-" & Guid.NewGuid().ToString("N"))
    Private ReadOnly server As guestservice.guestServer
    Private ReadOnly client As service_guest.guestSoapClient

    Public Sub New()
        Dim port As Integer = FreePort()
        server = New guestservice.guestServer(port, datadir)
        server.Start()
        client = New service_guest.guestSoapClient("guestSoap", "http://127.0.0.1:" & port & "/guest.asmx")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Stop()
        Directory.Delete(datadir, True)
    End Sub

    Private Shared Function FreePort() As Integer
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    <Fact>
    Sub BugReportSentIsStored()
        Dim key As String = client.SendBug("me@example.com", True, "me@example.com", "Linux", "", False, "1.0.0.0", Now, "Crash", "It stopped.", New Byte() {1, 2, 3})
        Assert.NotNull(key)
        Dim stored = XElement.Load(Path.Combine(datadir, "bug", key & ".xml"))
        Assert.Equal("It stopped.", stored.Elements().Single(Function(e) e.Name.LocalName = "msg").Value)
    End Sub

    <Fact>
    Sub MemberCountSetIsReadBack()
        Assert.True(client.SetMemberCount("1001", 250))
        Dim keys As New main.service_guest.ArrayOfString()
        keys.AddRange({"1001", "1002"})
        Dim counts = client.GetMemberCount(keys)
        Assert.Equal("1001", counts.Single().key)
        Assert.Equal(250, counts.Single().member)
    End Sub

    <Fact>
    Sub UnknownProductKeyIsRefusedAndHasNoExpiry()
        Assert.False(client.ValidateProductKey("AAAA-BBBB-CCCC"))
        Assert.Null(client.ProductKeyInfo("AAAA-BBBB-CCCC"))
        Assert.Null(client.GetExpiredDateV3("me@example.com", "1.0.0.0", "AAAA-BBBB-CCCC"))
    End Sub

    <Fact>
    Sub RefusedConnectionThrows()
        Dim nowhere As New service_guest.guestSoapClient("guestSoap", "http://127.0.0.1:" & FreePort() & "/guest.asmx")
        Assert.ThrowsAny(Of CommunicationException)(Function() nowhere.GetMemberCount(New main.service_guest.ArrayOfString()))
    End Sub
End Class
