' Stand-in for the guest web service (contract service_guest.guestSoap, http://tempuri.org/) that
' main.exe asks for notices, product keys, expiry dates, the latest version, problem targets and
' member counts, and sends bug reports, inquiries and payments to. It answers the operations the
' program calls from the files in its data folder and stores what it is sent there. No product key
' is valid and no account has an expiry date, so the licence check stays in force; a payment sent is
' stored and stays unpaid. Start: guestservice.exe [port] (port and data folder from its .config).
Imports System.Configuration
Imports System.IO
Imports System.Xml.Linq
Imports main.service_guest

Public Class guestServer
    Inherits soapServer

    Public latestversion As String
    Public betaversion As String

    Public Sub New(port As Integer, datadir As String)
        MyBase.New(port, datadir)
    End Sub

    Public Shared Sub Main(args() As String)
        Dim port As Integer = CInt(If(args.Length > 0, args(0), ConfigurationManager.AppSettings("port")))
        Dim server As New guestServer(port, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, ConfigurationManager.AppSettings("data")))
        server.latestversion = ConfigurationManager.AppSettings("latestversion")
        server.betaversion = ConfigurationManager.AppSettings("betaversion")
        server.Start()
        Console.WriteLine("guest service stand-in on http://127.0.0.1:" & port & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Protected Overrides Function Answer(op As String, request As XElement) As XElement
        Select Case op
            Case "ValidateProductKey"
                Return Write("ValidateProductKeyResponse", New ValidateProductKeyResponseBody(False))
            Case "ProductKeyInfo"
                Return Write("ProductKeyInfoResponse", New ProductKeyInfoResponseBody())
            Case "GetExpiredDateV3"
                Return Write("GetExpiredDateV3Response", New GetExpiredDateV3ResponseBody())
            Case "Notice"
                Return Write("NoticeResponse", New NoticeResponseBody(ReadFile(Of notice_item)("notice.xml")))
            Case "GetLatestVersion"
                Dim version As String = latestversion
                If Read(Of GetLatestVersionRequestBody)(request).includebeta AndAlso Not String.IsNullOrEmpty(betaversion) AndAlso (version Is Nothing OrElse New Version(betaversion) > New Version(version)) Then version = betaversion
                Return Write("GetLatestVersionResponse", New GetLatestVersionResponseBody(version))
            Case "GetProblemTarget"
                Dim list As New ArrayOfString()
                list.AddRange(ReadLines("problemtarget.txt").Where(Function(l) l <> ""))
                Return Write("GetProblemTargetResponse", New GetProblemTargetResponseBody(list))
            Case "GetMemberCount"
                Dim counts = MemberCounts()
                Dim keys As IEnumerable(Of String) = If(Read(Of GetMemberCountRequestBody)(request).targetkey, New ArrayOfString())
                Return Write("GetMemberCountResponse", New GetMemberCountResponseBody((From k In keys Where counts.ContainsKey(k)
                                                                                      Select New TargetMemberCountData With {.key = k, .member = counts(k)}).ToArray()))
            Case "SetMemberCount"
                Dim body = Read(Of SetMemberCountRequestBody)(request)
                Dim counts = MemberCounts()
                counts(body.target) = body.member
                File.WriteAllLines(Path.Combine(datadir, "membercount.txt"), counts.Select(Function(c) c.Key & ControlChars.Tab & c.Value))
                Return Write("SetMemberCountResponse", New SetMemberCountResponseBody(True))
            Case "SendBug"
                Return Write("SendBugResponse", New SendBugResponseBody(Store("bug", request)))
            Case "SendSuggest"
                Return Write("SendSuggestResponse", New SendSuggestResponseBody(Store("suggest", request)))
            Case "GetPaymentMethodV2"
                Return Write("GetPaymentMethodV2Response", New GetPaymentMethodV2ResponseBody(ReadFile(Of PaymentMethodItem)("paymentmethod.xml")))
            Case "CurrencyExchange"
                Dim body = Read(Of CurrencyExchangeRequestBody)(request)
                Return Write("CurrencyExchangeResponse", New CurrencyExchangeResponseBody(body.Amount / Rate(body.CurrencyFrom) * Rate(body.CurrencyTo)))
            Case "SendPayment"
                Dim body = Read(Of SendPaymentRequestBody)(request)
                Dim pm = ReadFile(Of PaymentMethodItem)("paymentmethod.xml")
                Dim type = pm.paymenttype(body.paymentmethod)
                ' The price in the request's currency, converted as CurrencyExchange does and written as the pay page writes it.
                Dim currency As String = If(String.IsNullOrEmpty(body.currency), pm.currency, body.currency)
                Dim price As Double = type.unitprice(body.paymentunit).price
                If currency <> pm.currency Then price = price / Rate(pm.currency) * Rate(currency)
                Dim invoice As New InvoiceInfo With {.key = Store("payment", request), .email = body.email, .contactemail = body.contactemail,
                                                     .price = currency & " " & Format(price, "#,##0.00"),
                                                     .bank = type.bank, .accno = type.accno, .waiting = type.waiting,
                                                     .agentname = pm.name, .agentcontactno = pm.contactno, .agentemail = pm.contactemail, .agentfbid = pm.fbid}
                Return Write("SendPaymentResponse", New SendPaymentResponseBody(invoice))
            Case Else
                Throw New NotSupportedException(op & " is not served by the guest service stand-in.")
        End Select
    End Function

    Private Function ReadFile(Of T)(name As String) As T
        Dim f As String = Path.Combine(datadir, name)
        If Not File.Exists(f) Then Return Nothing
        Return Read(Of T)(XElement.Load(f))
    End Function

    Private Function ReadLines(name As String) As String()
        Dim f As String = Path.Combine(datadir, name)
        If Not File.Exists(f) Then Return New String() {}
        Return File.ReadAllLines(f)
    End Function

    ''' <summary>
    ''' Target key to member count, from membercount.txt (one "key TAB count" a line).
    ''' </summary>
    Private Function MemberCounts() As Dictionary(Of String, Integer)
        Return ReadLines("membercount.txt").Select(Function(l) l.Split(ControlChars.Tab)).ToDictionary(Function(p) p(0), Function(p) CInt(p(1)))
    End Function

    ''' <summary>
    ''' Units of a currency to one US dollar, from currency.txt (one "code rate" a line).
    ''' </summary>
    Private Function Rate(currency As String) As Double
        For Each p In ReadLines("currency.txt").Select(Function(l) l.Split(" "c))
            If p(0) = currency Then Return Double.Parse(p(1), Globalization.CultureInfo.InvariantCulture)
        Next
        Throw New ArgumentException("No rate for currency " & currency & ".")
    End Function

    ''' <summary>
    ''' Keeps a request as sent, as folder\key.xml, and gives back its key.
    ''' </summary>
    Private Function Store(folder As String, request As XElement) As String
        Dim key As String = Now.ToString("yyyyMMddHHmmss") & "-" & Guid.NewGuid().ToString("N").Substring(0, 8)
        Directory.CreateDirectory(Path.Combine(datadir, folder))
        request.Save(Path.Combine(datadir, folder, key & ".xml"))
        Return key
    End Function
End Class
