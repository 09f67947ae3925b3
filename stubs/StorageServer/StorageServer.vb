' StorageServer: a stand-in for Google Cloud Storage, used on this machine for development and
' tests in place of the real service. It answers only the JSON API calls that the
' Google.Cloud.Storage.V1 client makes for src/SF.vb: the resumable upload, the media download
' and the delete. Each object is kept as the file <folder>/<bucket>/<escaped object name>.
' Start: mono StorageServer.exe <folder> [port]   (port 9023 by default), and point the client at
' it with STORAGE_EMULATOR_HOST=http://127.0.0.1:<port>.
Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Security.Cryptography
Imports System.Text
Imports System.Web.Script.Serialization

Module StorageServer
    Private root As String
    ' Upload id -> bucket and object name, from the POST that starts the upload to its last PUT.
    Private ReadOnly uploads As New Dictionary(Of String, String())

    Sub Main(args As String())
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: mono StorageServer.exe <folder> [port]")
            Environment.Exit(2)
        End If
        root = Path.GetFullPath(args(0))
        Dim port As Integer = If(args.Length > 1, Integer.Parse(args(1)), 9023)
        Directory.CreateDirectory(root)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("StorageServer listening on http://127.0.0.1:" & port & "/, objects in " & root)
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Try
                Handle(ctx)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString())
                Try
                    SendError(ctx, 500, ex.Message)
                Catch
                End Try
            End Try
        Loop
    End Sub

    Private Sub Handle(ctx As HttpListenerContext)
        Dim req As HttpListenerRequest = ctx.Request
        Dim rawPath As String = req.RawUrl.Split("?"c)(0)
        Dim query As New Dictionary(Of String, String)
        If req.RawUrl.Contains("?") Then
            For Each pair In req.RawUrl.Substring(req.RawUrl.IndexOf("?") + 1).Split("&"c)
                Dim kv = pair.Split({"="c}, 2)
                query(kv(0)) = If(kv.Length > 1, Uri.UnescapeDataString(kv(1).Replace("+", " ")), "")
            Next
        End If
        Console.WriteLine(req.HttpMethod & " " & req.RawUrl)
        ' Paths: [/upload|/download][/storage/v1]/b/{bucket}/o[/{object}]. With
        ' STORAGE_EMULATOR_HOST the client leaves "/storage/v1" out of all but the upload. The
        ' object name is all that follows "/o/", so an escaped or a plain "/" in it both work.
        Dim m = RegularExpressions.Regex.Match(rawPath, "^(/upload|/download)?(?:/storage/v1)?/b/([^/]+)/o(?:/(.+))?$")
        If Not m.Success Then
            SendError(ctx, 404, "Not Found")
            Return
        End If
        Dim bucket As String = Uri.UnescapeDataString(m.Groups(2).Value)
        Dim name As String = If(m.Groups(3).Success, Uri.UnescapeDataString(m.Groups(3).Value), Nothing)

        If m.Groups(1).Value = "/upload" AndAlso req.HttpMethod = "POST" AndAlso name Is Nothing Then
            ' Starts a resumable upload. The client sends the object's metadata as JSON, gzipped.
            Dim meta = New JavaScriptSerializer().Deserialize(Of Dictionary(Of String, Object))(ReadBody(req))
            If meta IsNot Nothing AndAlso meta.ContainsKey("name") Then name = CStr(meta("name"))
            If query.ContainsKey("name") Then name = query("name")
            If String.IsNullOrEmpty(name) Then
                SendError(ctx, 400, "Object name is required")
                Return
            End If
            Dim id As String = Guid.NewGuid().ToString("N")
            uploads(id) = {bucket, name}
            File.WriteAllBytes(Path.Combine(root, id & ".part"), New Byte() {})
            ctx.Response.AddHeader("Location", req.Url.GetLeftPart(UriPartial.Authority) & rawPath & "?uploadType=resumable&upload_id=" & id)
            Send(ctx, 200, "application/json", New Byte() {})
        ElseIf m.Groups(1).Value = "/upload" AndAlso req.HttpMethod = "PUT" AndAlso query.ContainsKey("upload_id") AndAlso uploads.ContainsKey(query("upload_id")) Then
            ' The data, whole or in chunks: Content-Range is "bytes first-last/total" or, to ask
            ' how far it got, "bytes */total". The total may be "*" until the last chunk.
            Dim id As String = query("upload_id")
            Dim part As String = Path.Combine(root, id & ".part")
            Dim range As String = If(req.Headers("Content-Range"), "").Replace("bytes ", "")
            Dim total As Long = -1
            Using fs As New FileStream(part, FileMode.OpenOrCreate)
                If range.Contains("/") AndAlso Not range.EndsWith("/*") Then total = Long.Parse(range.Substring(range.IndexOf("/") + 1))
                If range.Contains("-") Then fs.SetLength(Long.Parse(range.Substring(0, range.IndexOf("-"))))
                fs.Seek(0, SeekOrigin.End)
                req.InputStream.CopyTo(fs)
                If range = "" Then total = fs.Length
                If fs.Length <> total Then
                    ctx.Response.StatusDescription = "Resume Incomplete"
                    If fs.Length > 0 Then ctx.Response.AddHeader("Range", "bytes=0-" & (fs.Length - 1))
                    Send(ctx, 308, "text/plain", New Byte() {})
                    Return
                End If
            End Using
            Dim target As String = ObjectFile(uploads(id)(0), uploads(id)(1), True)
            If File.Exists(target) Then File.Delete(target)
            File.Move(part, target)
            SendJson(ctx, 200, Metadata(uploads(id)(0), uploads(id)(1)))
            uploads.Remove(id)
        ElseIf name IsNot Nothing AndAlso (req.HttpMethod = "GET" OrElse req.HttpMethod = "DELETE") Then
            Dim file As String = ObjectFile(bucket, name, False)
            If Not IO.File.Exists(file) Then
                SendError(ctx, 404, "No such object: " & bucket & "/" & name)
            ElseIf req.HttpMethod = "DELETE" Then
                IO.File.Delete(file)
                Send(ctx, 204, Nothing, Nothing)
            ElseIf m.Groups(1).Value = "/download" OrElse (query.ContainsKey("alt") AndAlso query("alt") = "media") Then
                Send(ctx, 200, "application/octet-stream", IO.File.ReadAllBytes(file))
            Else
                SendJson(ctx, 200, Metadata(bucket, name))
            End If
        Else
            SendError(ctx, 400, "Not supported by this stand-in: " & req.HttpMethod & " " & req.RawUrl)
        End If
    End Sub

    ' The bucket's folder and the object's file name are escaped, so any object name gives one
    ' safe file name (a leading "." too).
    Private Function ObjectFile(bucket As String, name As String, create As Boolean) As String
        Dim folder As String = Path.Combine(root, Escape(bucket))
        If create Then Directory.CreateDirectory(folder)
        Return Path.Combine(folder, Escape(name))
    End Function

    Private Function Escape(name As String) As String
        Dim e As String = Uri.EscapeDataString(name)
        Return If(e.StartsWith("."), "%2E" & e.Substring(1), e)
    End Function

    Private Function Metadata(bucket As String, name As String) As Dictionary(Of String, Object)
        Dim info As New FileInfo(ObjectFile(bucket, name, False))
        Dim generation As String = info.LastWriteTimeUtc.Ticks.ToString()
        Dim time As String = info.LastWriteTimeUtc.ToString("yyyy-MM-ddTHH:mm:ss.fffZ")
        Dim data As Byte() = File.ReadAllBytes(info.FullName)
        ' The client checks an upload against the crc32c (Castagnoli) it computed itself.
        Dim crc As UInteger = &HFFFFFFFFUI
        For Each b In data
            crc = crc Xor b
            For i = 1 To 8
                crc = If((crc And 1UI) = 1UI, (crc >> 1) Xor &H82F63B78UI, crc >> 1)
            Next
        Next
        Dim crcBytes As Byte() = BitConverter.GetBytes(Not crc)
        Array.Reverse(crcBytes)
        Return New Dictionary(Of String, Object) From {
            {"kind", "storage#object"}, {"id", bucket & "/" & name & "/" & generation},
            {"name", name}, {"bucket", bucket}, {"generation", generation}, {"metageneration", "1"},
            {"contentType", "application/octet-stream"}, {"size", info.Length.ToString()},
            {"md5Hash", Convert.ToBase64String(MD5.Create().ComputeHash(data))},
            {"crc32c", Convert.ToBase64String(crcBytes)}, {"timeCreated", time}, {"updated", time}}
    End Function

    Private Function ReadBody(req As HttpListenerRequest) As String
        Dim body As Stream = req.InputStream
        If String.Equals(req.Headers("Content-Encoding"), "gzip", StringComparison.OrdinalIgnoreCase) Then
            body = New GZipStream(body, CompressionMode.Decompress)
        End If
        Using reader As New StreamReader(body, Encoding.UTF8)
            Return reader.ReadToEnd()
        End Using
    End Function

    ' The error body has the shape the Google API clients read into GoogleApiException.
    Private Sub SendError(ctx As HttpListenerContext, code As Integer, message As String)
        SendJson(ctx, code, New Dictionary(Of String, Object) From {
            {"error", New Dictionary(Of String, Object) From {
                {"code", code}, {"message", message},
                {"errors", {New Dictionary(Of String, Object) From {
                    {"domain", "global"}, {"reason", If(code = 404, "notFound", "invalid")}, {"message", message}}}}}}})
    End Sub

    Private Sub SendJson(ctx As HttpListenerContext, code As Integer, value As Object)
        Send(ctx, code, "application/json; charset=UTF-8", Encoding.UTF8.GetBytes(New JavaScriptSerializer().Serialize(value)))
    End Sub

    Private Sub Send(ctx As HttpListenerContext, code As Integer, contentType As String, data As Byte())
        ctx.Response.StatusCode = code
        If contentType IsNot Nothing Then ctx.Response.ContentType = contentType
        If data IsNot Nothing Then
            ctx.Response.ContentLength64 = data.Length
            ctx.Response.OutputStream.Write(data, 0, data.Length)
        End If
        ctx.Response.Close()
    End Sub
End Module
