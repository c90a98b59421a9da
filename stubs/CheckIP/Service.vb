' Stand-in for the IP check service, which can't be reached here: an HTTP server on 127.0.0.1
' at the port given that answers every GET with the caller's own address, as
' "Current IP Address: a.b.c.d", worked out for each request.
Public Module Service

    Sub Main(ByVal args As String())
        Start(CInt(args(0)))
        Console.WriteLine("CheckIP stand-in on http://127.0.0.1:" & args(0) & "/")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Public Function Start(ByVal port As Integer) As Net.HttpListener
        Dim listener As New Net.HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        listener.BeginGetContext(AddressOf Answer, listener)
        Return listener
    End Function

    Private Sub Answer(ByVal result As IAsyncResult)
        Dim listener = DirectCast(result.AsyncState, Net.HttpListener)
        Dim context = listener.EndGetContext(result)
        listener.BeginGetContext(AddressOf Answer, listener)
        Dim page = "<html><head><title>Current IP Check</title></head><body>Current IP Address: " &
            context.Request.RemoteEndPoint.Address.ToString() & "</body></html>"
        Dim body = Text.Encoding.ASCII.GetBytes(page)
        context.Response.ContentType = "text/html"
        context.Response.OutputStream.Write(body, 0, body.Length)
        context.Response.Close()
    End Sub

End Module
