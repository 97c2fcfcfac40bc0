' Stand-in for the web services Game Server Manager calls, which can't be reached here: a Discord
' webhook (a POST of JSON {"content": ...}, whose message it prints) and a plain-HTTP IP-echo service
' (a GET, answered with the caller's address). It listens on port PORT (its first argument, 8080 when
' none is given), whatever host name it is reached by, until it is ended.
Imports System.Net
Imports System.Web.Script.Serialization

Module WebStandIn
    Sub Main(args As String())
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://+:" & If(args.Length > 0, args(0), "8080") & "/")
        listener.Start()
        Console.WriteLine("Web stand-in listening on " & listener.Prefixes.First())
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim answer As String = ""
            If context.Request.HttpMethod = "POST" Then
                Using reader As New IO.StreamReader(context.Request.InputStream, Text.Encoding.UTF8)
                    Dim message = New JavaScriptSerializer().DeserializeObject(reader.ReadToEnd())
                    Console.WriteLine("Webhook " & context.Request.Url.AbsolutePath & ": " & message("content"))
                End Using
                context.Response.StatusCode = 204
            Else
                answer = context.Request.RemoteEndPoint.Address.ToString()
                Console.WriteLine("IP echo: " & answer)
            End If
            Dim bytes As Byte() = Text.Encoding.ASCII.GetBytes(answer)
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub
End Module
