' Stand-in for the plug-in web service (contract service_plugin.pluginSoap, http://tempuri.org/) that
' the plug-ins Manage Plugin and Database Manager call. GetListOfPlugin lists the plug-in files
' (*.dll) held in its data folder's plugin folder, a page of 20 at a time, narrowed by the search
' text; IsAgent refuses every account. It also sends those files to Manage Plugin's download address
' (downloadServer). Start: pluginservice.exe [port] (ports and data folder from its .config).
Imports System.Configuration
Imports System.IO
Imports System.Xml.Linq

Public Class pluginServer
    Inherits soapServer

    Private Const pagesize As Integer = 20

    Public Sub New(port As Integer, datadir As String)
        MyBase.New(port, datadir)
    End Sub

    Public Shared Sub Main(args() As String)
        Dim port As Integer = CInt(If(args.Length > 0, args(0), ConfigurationManager.AppSettings("port")))
        Dim server As New pluginServer(port, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ConfigurationManager.AppSettings("data")))
        server.Start()
        Console.WriteLine("plug-in service stand-in on http://127.0.0.1:" & port & "/")
        Dim downloadport As Integer = CInt(ConfigurationManager.AppSettings("downloadport"))
        Call New downloadServer(downloadport, Path.Combine(server.datadir, "plugin")).Start()
        Console.WriteLine("plug-in files on http://plugins.example:" & downloadport & "/main/plugin/download.ashx?f=<key>")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Protected Overrides Function Answer(op As String, request As XElement) As XElement
        Dim t As XNamespace = ns
        Select Case op
            Case "IsAgent"
                Return New XElement(t + "IsAgentResponse", New XElement(t + "IsAgentResult", False))
            Case "GetListOfPlugin"
                Dim search As String = CStr(request.Element(t + "search"))
                Dim page As Integer = If(CStr(request.Element(t + "page")), "1")
                Dim dir As String = Path.Combine(datadir, "plugin")
                Dim files As String() = If(Directory.Exists(dir), Directory.GetFiles(dir, "*.dll"), New String() {})
                Dim items = From f In files.OrderBy(Function(x) x)
                            Let info = FileVersionInfo.GetVersionInfo(f), key = Path.GetFileNameWithoutExtension(f)
                            Let name = If(String.IsNullOrEmpty(info.ProductName), key, info.ProductName)
                            Where String.IsNullOrEmpty(search) OrElse name.IndexOf(search, StringComparison.OrdinalIgnoreCase) >= 0 OrElse key.IndexOf(search, StringComparison.OrdinalIgnoreCase) >= 0
                            Select New XElement(t + "item",
                                                New XElement(t + "key", key),
                                                New XElement(t + "block", False),
                                                New XElement(t + "name", name),
                                                New XElement(t + "desc", info.FileDescription),
                                                New XElement(t + "version", info.FileVersion),
                                                New XElement(t + "date", File.GetLastWriteTime(f).ToString("yyyy-MM-ddTHH:mm:ss")))
                Return New XElement(t + "GetListOfPluginResponse", New XElement(t + "GetListOfPluginResult", items.Skip((page - 1) * pagesize).Take(pagesize)))
            Case Else
                Throw New NotSupportedException(op & " is not served by the plug-in service stand-in.")
        End Select
    End Function
End Class
