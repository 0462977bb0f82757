' Stand-in for the image-search server that frmMain asks (images.google.com), which can't be
' reached here. It searches a folder of image files by name and answers result pages in the form
' that frmMain's parser reads, and it serves the images that it lists.
' Usage: mono SearchServer.exe <port> <image folder>
' The program reaches it as its HTTP proxy (http_proxy=http://localhost:<port>), so the wildcard
' prefix answers requests for any host.
Module SearchServer

    Private Const PageSize As Integer = 20

    Sub Main(ByVal args() As String)
        Dim port As Integer = CInt(args(0))
        Dim folder As String = Path.GetFullPath(args(1))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Console.WriteLine("Image search stand-in on port {0}, images from {1}", port, folder)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Console.WriteLine(context.Request.Url)
            Try
                Answer(context, "http://localhost:" & port, folder)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                context.Response.StatusCode = 500
            End Try
            context.Response.Close()
        Loop
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal self As String, ByVal folder As String)
        Dim request As HttpListenerRequest = context.Request
        Dim body As Byte()
        If request.Url.AbsolutePath = "/images" Then
            body = Text.Encoding.UTF8.GetBytes(ResultPage(request.QueryString, self, folder))
            context.Response.ContentType = "text/html; charset=utf-8"
        ElseIf request.Url.AbsolutePath.StartsWith("/files/") Then
            Dim name As String = Path.GetFileName(Uri.UnescapeDataString(request.Url.AbsolutePath.Substring(7)))
            body = File.ReadAllBytes(Path.Combine(folder, name))
        Else
            context.Response.StatusCode = 404
            Return
        End If
        context.Response.OutputStream.Write(body, 0, body.Length)
    End Sub

    ' as_epq is the exact phrase, matched case-insensitively in the file names; as_filetype keeps
    ' one extension; start is the offset of the page. imgsz, imgc and the rest are not used.
    Private Function ResultPage(ByVal query As Specialized.NameValueCollection, ByVal self As String, ByVal folder As String) As String
        Dim phrase As String = If(query("as_epq"), "")
        Dim filetype As String = query("as_filetype")
        Dim start As Integer = CInt(Val(query("start")))
        Dim matches As String() = Directory.GetFiles(folder).Select(Function(f) Path.GetFileName(f)).
            Where(Function(n) n.IndexOf(phrase, StringComparison.OrdinalIgnoreCase) >= 0 AndAlso
                              (String.IsNullOrEmpty(filetype) OrElse IsFiletype(n, filetype))).
            OrderBy(Function(n) n, StringComparer.Ordinal).ToArray()
        If matches.Length = 0 Then
            Return "<html><body>Your search - " & phrase & " - did not match any documents.</body></html>"
        End If
        Dim page As New Text.StringBuilder("<html><body><span id=""maxLimit"">" & matches.Length & "</span>" & vbLf)
        For Each name As String In matches.Skip(start).Take(PageSize)
            Dim imageurl As String = self & "/files/" & Uri.EscapeDataString(name)
            Dim pageurl As String = self & "/images?as_epq=" & Uri.EscapeDataString(name)
            page.Append("<a href=""/imgres?imgurl\x3d" & imageurl & "\x26imgrefurl\x3d" & pageurl & "\x26usg\x3d__"">" & name & "</a>" & vbLf)
        Next
        Return page.Append("</body></html>").ToString()
    End Function

    Private Function IsFiletype(ByVal name As String, ByVal filetype As String) As Boolean
        Dim extension As String = Path.GetExtension(name).TrimStart("."c).ToLowerInvariant()
        Return extension = filetype.ToLowerInvariant() OrElse (filetype = "jpg" AndAlso extension = "jpeg")
    End Function

End Module
