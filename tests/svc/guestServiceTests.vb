Imports System.Net
Imports System.ServiceModel
Imports main
Imports Xunit

''' <summary>
''' The guest web service as the program calls it (service_guest.guestSoapClient, endpoint guestSoap of
''' main.exe.config). Its answers are met through the pages' tests; here, the error path they rest on.
''' </summary>
Public Class guestServiceTests

    Private Shared Function FreePort() As Integer
        Dim l As New Sockets.TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    <Fact>
    Sub RefusedConnectionThrows()
        Dim nowhere As New service_guest.guestSoapClient("guestSoap", "http://127.0.0.1:" & FreePort() & "/guest.asmx")
        Assert.ThrowsAny(Of CommunicationException)(Function() nowhere.GetMemberCount(New main.service_guest.ArrayOfString()))
    End Sub
End Class
