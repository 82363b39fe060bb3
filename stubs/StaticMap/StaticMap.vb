' Stand-in for the static-map service that the program asks for its maps; a renderer is not rebuilt
' here. stubs/start points the program's http_proxy at it. For each /maps/api/staticmap request it
' writes the address to its output and answers a PNG of the requested size that shows the request's
' center, zoom, markers and visible values as text. Any other path gets 404.
Module StaticMap
    Sub Main(args As String())
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://maps.google.com:" & args(0) & "/")
        listener.Start()
        Do
            Dim context = listener.GetContext()
            Dim request = context.Request
            Console.WriteLine(request.RawUrl)
            If request.Url.AbsolutePath = "/maps/api/staticmap" Then
                Dim size = request.QueryString("size").Split("x"c)
                Dim lines = From name In {"center", "zoom", "markers", "visible"}
                            Where request.QueryString.GetValues(name) IsNot Nothing
                            From value In request.QueryString.GetValues(name) Select name & "=" & value
                Using map As New Bitmap(CInt(size(0)), CInt(size(1))), g = Graphics.FromImage(map), png As New MemoryStream()
                    g.Clear(Color.Beige)
                    g.DrawString(String.Join(vbLf, lines), SystemFonts.DefaultFont, Brushes.Black, New RectangleF(4, 4, map.Width - 8, map.Height - 8))
                    map.Save(png, ImageFormat.Png)
                    context.Response.ContentType = "image/png"
                    context.Response.OutputStream.Write(png.ToArray(), 0, png.Length)
                End Using
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub
End Module
