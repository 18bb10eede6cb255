' Stand-in for the web services the program talks to, which can't be had here. One HTTP program
' on 127.0.0.1 answers:
'   /quotes/history?s=SYMBOL&from=yyyy-MM-dd&to=yyyy-MM-dd  a symbol's daily prices (CSV, newest first)
'   /quotes/quote?s=SYMBOL                                  its latest quote (one CSV line)
'     both computed from PRICES-FOLDER/SYMBOL.csv (Date,Open,High,Low,Close,Volume; dates yyyy-MM-dd);
'     an unknown symbol gets 404 "not found".
'   /EmailService.asmx   the maker's email service: keeps each message as a file in MAIL-FOLDER.
'   /SFB/...             the maker's licence / usage service: always refuses (a SOAP fault).
'
' Usage: WebServices.exe PORT PRICES-FOLDER MAIL-FOLDER
Imports System.Globalization
Imports System.Net
Imports System.Xml.Linq

''' <summary>
''' Serves quotes and SOAP replies from files, one request at a time: Main loops on GetContext,
''' Answer routes by the lower-cased path, Prices reads the symbol's CSV, and Reply writes and
''' closes every response.
''' </summary>
Module WebServices

    Private PricesFolder As String, MailFolder As String
    Private ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture

    Sub Main(ByVal args As String())
        PricesFolder = args(1)
        MailFolder = args(2)
        Directory.CreateDirectory(MailFolder)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("WebServices stand-in listening on 127.0.0.1:" & args(0))
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Console.Error.WriteLine(ex)
                Reply(context, 500, "text/plain", ex.Message)
            End Try
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim path As String = context.Request.Url.AbsolutePath.ToLowerInvariant()
        If path.StartsWith("/quotes/") Then
            Dim symbol As String = context.Request.QueryString("s")
            Dim days As List(Of String()) = Prices(symbol)
            If days Is Nothing Then Reply(context, 404, "text/plain", "not found") : Return
            If path.EndsWith("/history") Then
                Dim fromDate As String = context.Request.QueryString("from"), toDate As String = context.Request.QueryString("to")
                Dim csv As New StringBuilder("Date,Open,High,Low,Close,Volume,Adj Close" & vbLf)
                For Each aDay As String() In days.Where(Function(d) String.CompareOrdinal(d(0), fromDate) >= 0 AndAlso String.CompareOrdinal(d(0), toDate) <= 0).Reverse()
                    ' The added Adj Close column only repeats Close, so this history never carries
                    ' the split or dividend adjustment that a real quote history does.
                    csv.Append(String.Join(",", aDay) & "," & aDay(4) & vbLf)
                Next
                Reply(context, 200, "text/csv", csv.ToString())
            Else
                Dim last As String() = days(days.Count - 1)
                Dim change As Double = If(days.Count > 1, Double.Parse(last(4), Invariant) - Double.Parse(days(days.Count - 2)(4), Invariant), 0)
                Dim tradeDate As String = Date.ParseExact(last(0), "yyyy-MM-dd", Invariant).ToString("M/d/yyyy", Invariant)
                ' The trade time is always a fixed "4:00pm", whatever the day.
                Reply(context, 200, "text/csv", String.Format(Invariant, """{0}"",{1},""{2}"",""4:00pm"",{3},{4},{5},{6},{7}", symbol.ToUpperInvariant(), last(4), tradeDate, Math.Round(change, 4), last(1), last(2), last(3), last(5)))
            End If
        ElseIf path.EndsWith("/emailservice.asmx") Then
            Dim request As XDocument = XDocument.Load(context.Request.InputStream)
            Dim email As XElement = request.Descendants().First(Function(e) e.Name.LocalName = "anEmail")
            Dim field = Function(name As String) String.Concat(email.Elements().Where(Function(e) e.Name.LocalName = name).Select(Function(e) e.Value))
            Dim message As String = "Subject: " & field("Subject") & vbLf & "From: " & field("Sender") & vbLf & "Reply-To: " & field("ReplyTo") & vbLf & "To: " & field("Recipient") & vbLf & vbLf & field("Body")
            File.WriteAllText(System.IO.Path.Combine(MailFolder, Date.Now.ToString("yyyyMMdd-HHmmss-fffffff", Invariant) & ".txt"), message)
            Reply(context, 200, "text/xml; charset=utf-8", Envelope("<SendEmailResponse xmlns=""http://tempuri.org/""><SendEmailResult>true</SendEmailResult></SendEmailResponse>"))
        ElseIf path.StartsWith("/sfb/") Then
            Reply(context, 500, "text/xml; charset=utf-8", Envelope("<soap:Fault><faultcode>soap:Server</faultcode><faultstring>No usage days are left for this PID</faultstring></soap:Fault>"))
        Else
            Reply(context, 404, "text/plain", "not found")
        End If
    End Sub

    ''' <summary>The symbol's days in date order (Date, Open, High, Low, Close, Volume), or Nothing.</summary>
    Private Function Prices(ByVal symbol As String) As List(Of String())
        If String.IsNullOrEmpty(symbol) OrElse symbol.IndexOfAny(System.IO.Path.GetInvalidFileNameChars()) >= 0 Then Return Nothing
        Dim fileName As String = System.IO.Path.Combine(PricesFolder, symbol.ToUpperInvariant() & ".csv")
        If Not File.Exists(fileName) Then Return Nothing
        Return File.ReadAllLines(fileName).Skip(1).Where(Function(l) l.Trim() <> "").Select(Function(l) l.Trim().Split(","c)).OrderBy(Function(d) d(0)).ToList()
    End Function

    Private Function Envelope(ByVal body As String) As String
        Return "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" & body & "</soap:Body></soap:Envelope>"
    End Function

    Private Sub Reply(ByVal context As HttpListenerContext, ByVal status As Integer, ByVal contentType As String, ByVal text As String)
        Dim data As Byte() = Encoding.UTF8.GetBytes(text)
        context.Response.StatusCode = status
        context.Response.ContentType = contentType
        context.Response.ContentLength64 = data.Length
        context.Response.OutputStream.Write(data, 0, data.Length)
        context.Response.Close()
    End Sub

End Module
