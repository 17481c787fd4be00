' A plain stand-in for the vendor's registration web service (the SOAP service that the program's
' com.zalvoro.www.Service client calls), listening on this machine only. It always refuses:
' ActivatePRIREVEL answers false, and every other operation (FirstTime, SystemLoaded, ...) answers
' a SOAP fault, so the program's own fallbacks apply. It is not the real service.
Module LicenceServer

    Sub Main(ByVal args() As String)
        Dim sPrefix As String = If(args.Length > 0, args(0), "http://localhost:8731/")
        Dim listener As New System.Net.HttpListener()
        listener.Prefixes.Add(sPrefix)
        listener.Start()
        Console.WriteLine("Licence server stand-in listening on " & sPrefix)
        Do
            Dim ctx As System.Net.HttpListenerContext = listener.GetContext()
            Dim sAction As String = If(ctx.Request.Headers("SOAPAction"), "").Trim(""""c)
            Dim sBody As String
            If sAction.EndsWith("/ActivatePRIREVEL") Then
                sBody = "<ActivatePRIREVELResponse xmlns=""http://tempuri.org/""><ActivatePRIREVELResult>false</ActivatePRIREVELResult></ActivatePRIREVELResponse>"
            Else
                ctx.Response.StatusCode = 500
                sBody = "<soap:Fault><faultcode>soap:Server</faultcode><faultstring>Registration refused.</faultstring></soap:Fault>"
            End If
            Dim bytes() As Byte = System.Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" & sBody & "</soap:Body></soap:Envelope>")
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        Loop
    End Sub

End Module
