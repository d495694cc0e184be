' Stand-in plumbing shared by the stand-ins of the guest and plug-in web services: a SOAP 1.1 server
' on 127.0.0.1 (HttpListener). It reads the operation's element out of the request envelope, hands it
' to Answer and sends back the answer in an envelope, or a soap:Fault (HTTP 500) when Answer throws.
Imports System.IO
Imports System.Net
Imports System.Runtime.Serialization
Imports System.Threading
Imports System.Xml.Linq

Public MustInherit Class soapServer
    Public Const ns As String = "http://tempuri.org/"
    Private Shared ReadOnly soap As XNamespace = "http://schemas.xmlsoap.org/soap/envelope/"

    Private listener As HttpListener
    Protected datadir As String

    Public Sub New(port As Integer, datadir As String)
        Me.datadir = datadir
        Directory.CreateDirectory(datadir)
        listener = New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
    End Sub

    ''' <summary>
    ''' The operation's response element (OpResponse), for the operation's request element.
    ''' </summary>
    Protected MustOverride Function Answer(op As String, request As XElement) As XElement

    Public Sub Start()
        listener.Start()
        Dim t As New Thread(AddressOf Listen)
        t.IsBackground = True
        t.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
    End Sub

    Private Sub Listen()
        While listener.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = listener.GetContext()
            Catch ex As Exception
                Exit While
            End Try
            Serve(ctx)
        End While
    End Sub

    Private Sub Serve(ctx As HttpListenerContext)
        Dim status As Integer = 200
        Dim reply As XElement
        Try
            Dim request As XElement = XDocument.Load(ctx.Request.InputStream).Root.Element(soap + "Body").Elements().First()
            reply = Answer(request.Name.LocalName, request)
        Catch ex As Exception
            status = 500
            reply = New XElement(soap + "Fault", New XElement("faultcode", "soap:Server"), New XElement("faultstring", ex.Message))
        End Try
        Dim envelope As New XElement(soap + "Envelope", New XAttribute(XNamespace.Xmlns + "soap", soap), New XElement(soap + "Body", reply))
        Dim bytes() As Byte = Text.Encoding.UTF8.GetBytes(envelope.ToString(SaveOptions.DisableFormatting))
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = "text/xml; charset=utf-8"
        ctx.Response.ContentLength64 = bytes.Length
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.OutputStream.Close()
    End Sub

    ''' <summary>
    ''' Reads an element written the way the data contract T is sent.
    ''' </summary>
    Protected Shared Function Read(Of T)(element As XElement) As T
        Return CType(New DataContractSerializer(GetType(T), element.Name.LocalName, element.Name.NamespaceName).ReadObject(element.CreateReader()), T)
    End Function

    ''' <summary>
    ''' Writes value as an element named name, the way its data contract is read.
    ''' </summary>
    Protected Shared Function Write(name As String, value As Object) As XElement
        Dim doc As New XDocument()
        Dim serializer As New DataContractSerializer(value.GetType(), name, ns)
        Using w = doc.CreateWriter()
            serializer.WriteObject(w, value)
        End Using
        Return doc.Root
    End Function
End Class
