' Stand-in for the plug-in download address Manage Plugin names
' (http://plugins.example/main/plugin/download.ashx?f=<key>): it sends the plug-in file <key>.dll of the
' plug-in service stand-in's data folder, or 404 for a key it does not hold. It listens on every
' address of the machine, so a hosts entry "127.0.0.1 plugins.example" brings the program here.
Imports System.IO
Imports System.Net

Public Class downloadServer
    Private ReadOnly listener As New HttpListener()
    Private ReadOnly dir As String

    Public Sub New(port As Integer, dir As String)
        Me.dir = dir
        listener.Prefixes.Add("http://+:" & port & "/main/plugin/")
    End Sub

    Public Sub Start()
        listener.Start()
        Dim t As New Threading.Thread(AddressOf Listen)
        t.IsBackground = True
        t.Start()
    End Sub

    Private Sub Listen()
        While listener.IsListening
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim key As String = ctx.Request.QueryString("f")
            Dim file As String = If(String.IsNullOrEmpty(key) OrElse key.IndexOfAny(Path.GetInvalidFileNameChars()) >= 0, Nothing, Path.Combine(dir, key & ".dll"))
            If file IsNot Nothing AndAlso ctx.Request.Url.AbsolutePath.EndsWith("/download.ashx") AndAlso IO.File.Exists(file) Then
                Dim bytes() As Byte = IO.File.ReadAllBytes(file)
                ctx.Response.ContentType = "application/octet-stream"
                ctx.Response.ContentLength64 = bytes.Length
                ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            Else
                ctx.Response.StatusCode = 404
            End If
            ctx.Response.OutputStream.Close()
        End While
    End Sub
End Class
