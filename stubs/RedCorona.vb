' Stand-in for the RedCorona HTTP server library: a small server on System.Net.HttpListener
' that hands each request to its handlers in turn and sends back the response's Content.

Namespace Global.RedCorona.Net
    ''' <summary>
    ''' Serves HTTP on a background thread, passing each request to the handlers in order until one
    ''' returns True, then sending the response's Content as UTF-8, or an empty body.
    ''' </summary>
    Public Class HttpServer
        Public ReadOnly Handlers As New List(Of SubstitutingFileReader)
        Private listener As New System.Net.HttpListener

        Public Sub New(ByVal port As Integer)
            listener.Prefixes.Add("http://*:" & port & "/")
            listener.Start()
            Dim t As New Thread(AddressOf Listen)
            t.IsBackground = True
            t.Start()
        End Sub

        Private Sub Listen()
            While listener.IsListening
                Try
                    Dim ctx As System.Net.HttpListenerContext = listener.GetContext()
                    Dim request As New HttpRequest
                    request.Url = ctx.Request.RawUrl
                    For Each key As String In ctx.Request.QueryString.AllKeys
                        If key IsNot Nothing Then request.Query(key) = ctx.Request.QueryString(key)
                    Next
                    Dim response As New HttpResponse
                    For Each h As SubstitutingFileReader In Handlers
                        If h.Process(Me, request, response) Then Exit For
                    Next
                    Dim b() As Byte = System.Text.Encoding.UTF8.GetBytes(If(response.Content, ""))
                    ctx.Response.ContentLength64 = b.Length
                    ctx.Response.OutputStream.Write(b, 0, b.Length)
                    ctx.Response.Close()
                Catch ex As Exception
                End Try
            End While
        End Sub

        Public Sub Close()
            listener.Close()
        End Sub
    End Class

    Public Class HttpRequest
        Public Url As String
        Public ReadOnly Query As New Hashtable
    End Class

    Public Class HttpResponse
        Public Content As String
    End Class

    Public MustInherit Class SubstitutingFileReader
        Public MustOverride Function Process(ByVal server As HttpServer, ByVal request As HttpRequest, ByVal response As HttpResponse) As Boolean
    End Class
End Namespace
