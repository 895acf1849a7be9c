' Stand-in for an HTTP SMS gateway (what Setting > Gateway Setting's URL points at): listens on
' 127.0.0.1 at the port given on the command line, logs every request's query values (the
' numbers and the message) and answers "Message Submitted", which the Response setting can match.
Module SmsGateway
    Sub Main(ByVal args() As String)
        Dim listener As New System.Net.HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Console.WriteLine("SMS gateway stand-in on port " & args(0))
        While True
            Dim ctx As System.Net.HttpListenerContext = listener.GetContext()
            Dim line As String = Now & " " & ctx.Request.Url.AbsolutePath
            For Each key As String In ctx.Request.QueryString.AllKeys
                line = line & " " & key & "=" & ctx.Request.QueryString(key)
            Next
            Console.WriteLine(line)
            Dim b() As Byte = System.Text.Encoding.UTF8.GetBytes("Message Submitted")
            ctx.Response.OutputStream.Write(b, 0, b.Length)
            ctx.Response.Close()
        End While
    End Sub
End Module
