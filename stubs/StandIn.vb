' A stand-in for the maker's licence-checked postal code web service, which can't be had here.
' It listens on 127.0.0.1, at the port of the URL that src/App.config names, and answers the two
' SOAP 1.1 calls that the program's proxy sends. As a stand-in for a licence server it accepts no
' key and issues none.
Imports <xmlns:soap="http://schemas.xmlsoap.org/soap/envelope/">
Imports <xmlns:service="http://tempuri.org/">

Module StandIn

    Sub Main()
        Dim url As New Uri(System.Configuration.ConfigurationManager.AppSettings("PostalCodeWorldMexicoDesktop.PostalCodeWorldMexico_WebService.PostalCodeWorldMexico_WebService"))
        Dim listener As New System.Net.HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & url.Port & "/")
        listener.Start()
        Console.WriteLine("Listening at " & url.ToString)
        Do
            Answer(listener.GetContext())
        Loop
    End Sub

    Private Sub Answer(ByVal context As System.Net.HttpListenerContext)
        Dim operation As XElement = XDocument.Load(context.Request.InputStream).Root.<soap:Body>.Elements.FirstOrDefault
        Dim result As XElement

        If operation IsNot Nothing AndAlso operation.Name = GetXmlNamespace(service) + "PostalCodeWorld_Mexico" Then
            result = <service:PostalCodeWorld_MexicoResponse>
                         <service:PostalCodeWorld_MexicoResult>
                             <service:CREDITSAVAILABLE>0</service:CREDITSAVAILABLE>
                             <service:MESSAGE>License key <%= operation.<service:LicenseKey>.Value %> is not valid.</service:MESSAGE>
                         </service:PostalCodeWorld_MexicoResult>
                     </service:PostalCodeWorld_MexicoResponse>
        Else
            context.Response.StatusCode = 500
            Dim isFreeLicense As Boolean = operation IsNot Nothing AndAlso operation.Name = GetXmlNamespace(service) + "FreeLicense_Mexico"
            result = <soap:Fault>
                         <faultcode><%= If(isFreeLicense, "soap:Server", "soap:Client") %></faultcode>
                         <faultstring><%= If(isFreeLicense, "No license is issued.", "Unknown operation.") %></faultstring>
                     </soap:Fault>
        End If

        context.Response.ContentType = "text/xml; charset=utf-8"
        Using output As System.IO.Stream = context.Response.OutputStream
            Call <soap:Envelope><soap:Body><%= result %></soap:Body></soap:Envelope>.Save(output)
        End Using
    End Sub

End Module
