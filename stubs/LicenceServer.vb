' Stand-in for the key-check (licence) server that bVirtualKeyLib.wkcheck.Service1 calls, which
' can't be reached from here. It answers SOAP 1.1 on localhost, stores nothing, accepts no key and
' refuses every key, password, registration, licence-number and expiry request; the three version
' operations answer the stand-in's own version text.
Public Module LicenceServer
    Public Const Version As String = "licence server stand-in 1.0"

    Sub Main(ByVal args() As String)
        Dim prefix As String = If(args.Length > 0, args(0), "http://localhost:8086/")
        Start(prefix)
        Console.WriteLine("stand-in licence server listening on " & prefix)
        System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite)
    End Sub

    ''' <summary>Listens on the prefix in the background until the returned listener is closed.</summary>
    Public Function Start(ByVal prefix As String) As System.Net.HttpListener
        Dim listener As New System.Net.HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        listener.BeginGetContext(AddressOf Reply, listener)
        Return listener
    End Function

    Private Sub Reply(ByVal ar As IAsyncResult)
        Dim listener As System.Net.HttpListener = CType(ar.AsyncState, System.Net.HttpListener)
        If Not listener.IsListening Then Return
        Dim context As System.Net.HttpListenerContext = listener.EndGetContext(ar)
        listener.BeginGetContext(AddressOf Reply, listener)
        ' The SOAPAction header reads "chkclkey/<op>"; the body holds <op xmlns="chkclkey"> with
        ' one child element per parameter, named after it.
        Dim op As String = context.Request.Headers("SOAPAction").Trim(""""c).Substring("chkclkey/".Length)
        Dim request As New System.Xml.XmlDocument()
        request.Load(context.Request.InputStream)
        Dim answer As String = Version
        If Not op.StartsWith("getVer") Then
            answer = "refused " & op
            For Each parameter As System.Xml.XmlNode In request.GetElementsByTagName(op, "chkclkey")(0).ChildNodes
                answer &= " " & parameter.LocalName & "=" & parameter.InnerText
            Next
        End If
        Console.WriteLine(op & ": " & answer)
        Dim body As Byte() = System.Text.Encoding.UTF8.GetBytes(
            "<?xml version=""1.0"" encoding=""utf-8""?><soap:Envelope xmlns:soap=""http://schemas.xmlsoap.org/soap/envelope/""><soap:Body>" &
            "<" & op & "Response xmlns=""chkclkey""><" & op & "Result>" & System.Security.SecurityElement.Escape(answer) &
            "</" & op & "Result></" & op & "Response></soap:Body></soap:Envelope>")
        context.Response.ContentType = "text/xml; charset=utf-8"
        context.Response.ContentLength64 = body.Length
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub
End Module
