' Stand-in for the GST, e-invoice, e-way bill and income-tax portals and the activation (licence)
' server, which cannot be had here. A small web server on this machine; the programs reach it
' through their portal settings (007: GSTPortalUrl in olgst.exe.config; 006: itportal.txt beside
' oletax.exe). It computes nothing: it answers each call with the file placed in its folder under
' the call's path (first "<path>_<query>", then "<path>"), 404 when there is none, and keeps every
' body sent to it in <folder>/received. The activation and licence service always refuses.
'   mono PortalStandIn.exe <folder> [http://localhost:8990/]
Module Server
    ' Paths of the activation / licence service: refused whatever files the folder holds.
    Private ReadOnly LicencePaths As String() = {"/activation", "software.php", "/myainfo.php"}

    Sub Main(ByVal args As String())
        Dim root = Path.GetFullPath(If(args.Length > 0, args(0), "portal"))
        Dim listener As New HttpListener
        listener.Prefixes.Add(If(args.Length > 1, args(1), "http://localhost:8990/"))
        listener.Start()
        Console.WriteLine("portal stand-in serving " & root)
        While True
            Dim context = listener.GetContext()
            Try
                Answer(context, root)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            End Try
            context.Response.Close()
        End While
    End Sub

    Private Sub Answer(ByVal context As HttpListenerContext, ByVal root As String)
        Dim request = context.Request
        Dim urlPath = Uri.UnescapeDataString(request.Url.AbsolutePath)
        Dim query = Uri.UnescapeDataString(request.Url.Query.TrimStart("?"c))
        Console.WriteLine(request.HttpMethod & " " & request.Url.PathAndQuery)
        If request.HasEntityBody Then
            Dim body As String
            Using reader As New StreamReader(request.InputStream)
                body = reader.ReadToEnd()
            End Using
            Directory.CreateDirectory(Path.Combine(root, "received"))
            File.AppendAllText(Path.Combine(root, "received", urlPath.Trim("/"c).Replace("/"c, "_"c)), query & vbTab & body & vbLf)
        End If
        If Array.Exists(LicencePaths, Function(p) urlPath.ToLowerInvariant().Contains(p)) Then
            Send(context, 403, Text.Encoding.UTF8.GetBytes("ERROR1 refused"))
            Return
        End If
        Dim local = Path.Combine(root, urlPath.TrimStart("/"c))
        For Each candidate In {local & "_" & query.Replace("/"c, "_"c), local}
            If File.Exists(candidate) Then
                Send(context, 200, File.ReadAllBytes(candidate))
                Return
            End If
        Next
        Send(context, 404, Text.Encoding.UTF8.GetBytes("no file for " & urlPath))
    End Sub

    Private Sub Send(ByVal context As HttpListenerContext, ByVal status As Integer, ByVal data As Byte())
        context.Response.StatusCode = status
        context.Response.ContentLength64 = data.Length
        context.Response.OutputStream.Write(data, 0, data.Length)
    End Sub
End Module
