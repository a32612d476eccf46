''' <summary>
''' Stand-in for the update server whose fixed URLs the program names (version.txt and the Boot
''' Animation Creator installer), which can't be had here. It serves the files of the folder named
''' on its command line over HTTP on the port given after it. The program reaches it through
''' http_proxy, so its URLs stay as they are: a request's host is passed over and its path is
''' looked up in the folder.
''' </summary>
Module Program
    Sub Main(args As String())
        Dim root As String = Path.GetFullPath(args(0))
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://+:" & args(1) & "/")
        listener.Start()
        Console.WriteLine("Serving " & root & " on port " & args(1))
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Dim file As String = Path.Combine(root, Uri.UnescapeDataString(context.Request.Url.AbsolutePath).TrimStart("/"c))
            If IO.File.Exists(file) Then
                Dim body As Byte() = IO.File.ReadAllBytes(file)
                context.Response.ContentLength64 = body.Length
                context.Response.OutputStream.Write(body, 0, body.Length)
            Else
                context.Response.StatusCode = 404
            End If
            context.Response.Close()
        Loop
    End Sub
End Module
