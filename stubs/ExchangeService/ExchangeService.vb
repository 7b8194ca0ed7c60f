'Stand-in for the currency-exchange SOAP 1.1 web service: answers getRate(country1, country2)
'with country2's rate divided by country1's, both from the table in rates.txt, and a SOAP fault
'for a country the table lacks or a request without one. Start it with the address of the program's setting
'CurrencyExchangeService, e.g. mono ExchangeService.exe http://localhost:8080/CurrencyExchangeService/
Public Module ExchangeService

    Sub Main(ByVal args As String())
        Start(args(0))
        Console.WriteLine("Listening on " & args(0))
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    'Starts answering on url in the background; stop it with the listener's Stop.
    Public Function Start(ByVal url As String) As Net.HttpListener
        Dim rates As New Dictionary(Of String, Single)
        For Each line As String In IO.File.ReadAllLines(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "rates.txt"))
            If Not line.StartsWith("#") Then
                Dim fields As String() = line.Split(ControlChars.Tab)
                rates(fields(0)) = Xml.XmlConvert.ToSingle(fields(1))
            End If
        Next
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add(url)
        listener.Start()
        Dim worker As New Threading.Thread(Sub() Serve(listener, rates))
        worker.IsBackground = True
        worker.Start()
        Return listener
    End Function

    Sub Serve(ByVal listener As Net.HttpListener, ByVal rates As Dictionary(Of String, Single))
        Do
            Dim context As Net.HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception
                Exit Do 'stopped
            End Try
            Dim request As New Xml.XmlDocument
            request.Load(context.Request.InputStream)
            Dim country1 As String = If(request.SelectSingleNode("//*[local-name()='country1']")?.InnerText, "")
            Dim country2 As String = If(request.SelectSingleNode("//*[local-name()='country2']")?.InnerText, "")
            Dim body As String
            If rates.ContainsKey(country1) And rates.ContainsKey(country2) Then
                body = "<getRateResponse xmlns=""urn:xmethods-CurrencyExchange""><getRateResult>" & _
                    Xml.XmlConvert.ToString(rates(country2) / rates(country1)) & "</getRateResult></getRateResponse>"
            Else
                context.Response.StatusCode = 500
                body = "<soap:Fault><faultcode>soap:Client</faultcode><faultstring>Unknown country</faultstring></soap:Fault>"
            End If
            Dim answer As Byte() = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?>" & _
                "<soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" & body & "</soap:Body></soap:Envelope>")
            context.Response.ContentType = "text/xml; charset=utf-8"
            context.Response.OutputStream.Write(answer, 0, answer.Length)
            context.Response.Close()
        Loop
    End Sub

End Module
