' A plain stand-in for the exchange server at URLsis (http://exchange.example/), which can't be
' had: not the real exchange, only enough of it for the program's pages to load. It keeps each
' site's credits in memory; prvisita.php adds one to SiteC, creditos.php lists the credits of
' the Sites asked for, any other path is 404. It listens on the prefix given as its first
' argument, http://*:80/ when none is given.
Module ExchangeServer
    Private ReadOnly credits As New Dictionary(Of String, Integer)

    Sub Main(args As String())
        Dim prefix = If(args.Length > 0, args(0), "http://*:80/")
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("Listening on " & prefix)
        While True
            Dim context = listener.GetContext()
            Dim bytes = Encoding.UTF8.GetBytes(Answer(context.Request, context.Response))
            context.Response.ContentType = "text/html; charset=utf-8"
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        End While
    End Sub

    Private Function Answer(request As HttpListenerRequest, response As HttpListenerResponse) As String
        Dim query = request.QueryString
        Select Case request.Url.AbsolutePath
            Case "/prvisita.php"
                Dim site = If(query("SiteC"), "")
                credits(site) = Credit(site) + 1
                Return Page("Visita", "<p>Site: " & Html(site) & "</p><p>Categoria: " & Html(query("Categoria")) & "</p><p>Créditos: " & credits(site) & "</p>")
            Case "/creditos.php"
                Dim rows = ""
                For Each site In Split(query("Sites"), ";")
                    If site <> "" Then rows = rows & "<tr><td>" & Html(site) & "</td><td>" & Credit(site) & "</td></tr>"
                Next
                Return Page("Créditos", "<table><tr><th>Site</th><th>Créditos</th></tr>" & rows & "</table>")
        End Select
        response.StatusCode = 404
        Return Page("Não encontrado", "<p>" & Html(request.Url.AbsolutePath) & "</p>")
    End Function

    Private Function Credit(site As String) As Integer
        Dim count = 0
        credits.TryGetValue(site, count)
        Return count
    End Function

    Private Function Html(text As String) As String
        Return WebUtility.HtmlEncode(text)
    End Function

    Private Function Page(title As String, body As String) As String
        Return "<html><head><meta charset=""utf-8""><title>" & title & "</title></head><body><h1>" & title & "</h1>" & body & "</body></html>"
    End Function
End Module
