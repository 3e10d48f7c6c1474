' WebServer: a local stand-in for two outside hosts the program calls, the online team-file
' backup service (StatManagerOnline: http://www.teambackup.example/BackupAPI/...) and the update
' site (http://www.scorebook.example/updates/update.xml and the setup file it names). It is
' not the real service. The program reaches it through http_proxy=http://127.0.0.1:PORT, so each
' request arrives with the outside host's absolute URI; routes are chosen by path alone.
'
' Usage:  mono WebServer.exe [PORT [DATA_FOLDER [USER [PASSWORD [VERSION]]]]]
' Each argument left out is taken from an environment variable, then from a default:
'   PORT         WEBSERVER_PORT      8123      port to listen on (prefix http://*:PORT/)
'   DATA_FOLDER  WEBSERVER_DATA      ./webserver-data   team files, teams.json, the setup file
'   USER         WEBSERVER_USER      (required) the one account's user name (basic auth)
'   PASSWORD     WEBSERVER_PASSWORD  (required) that account's password
'   VERSION      WEBSERVER_VERSION   4.2.0.0   the version update.xml offers
'
' Routes (the backup ones need basic auth against the account, else 401):
'   GET  /BackupAPI/GetTeams            {"Teams":[TeamJSON...]} with a Date header
'   GET  /BackupAPI/GetTeamFile/{id}    the team file, gzip-compressed (the body is the .gz)
'   POST /BackupAPI/UploadNewTeamFile   multipart, file part = gzipped team file; answers the team list
'   POST /BackupAPI/UploadTeamFile      the same plus form field teamID; replaces that team's file
'   GET  /updates/update.xml            <update><version/><url/><size/></update>
'   GET  /updates/StatManager-Setup.exe the setup file named by update.xml (sent slowly, 8 KB per 0.1 s)
' Data folder: team-{id}.vdb3 (plain SQLite team files), teams.json (the index), StatManager-Setup.exe.
Module WebServer
    Private Const INDEX_FILE As String = "teams.json"
    Private Const SETUP_FILE As String = "StatManager-Setup.exe"

    Private DataDir As String
    Private UserName As String
    Private Password As String
    Private OfferedVersion As String

    ' The shape the program's TeamJSON deserializes (AccountID is always 1: there is one account).
    Public Class TeamRecord
        Public Property TeamID As Integer
        Public Property AccountID As Integer = 1
        Public Property TeamName As String = ""
        Public Property ManagerName As String = ""
        Public Property LastUpdated As DateTime
        Public Property FileVersion As String = ""
        Public Property FileHash1 As ULong
        Public Property FileHash2 As ULong
        Public Property TeamGUID As String = ""
    End Class

    Public Class TeamList
        Public Property Teams As New List(Of TeamRecord)
    End Class

    Private Sub Usage()
        Console.Error.WriteLine("Local stand-in for the online team-file backup service and the update site (reach it through http_proxy).")
        Console.Error.WriteLine("Usage: mono WebServer.exe [PORT [DATA_FOLDER [USER [PASSWORD [VERSION]]]]]")
        Console.Error.WriteLine("  or the environment variables WEBSERVER_PORT, WEBSERVER_DATA, WEBSERVER_USER, WEBSERVER_PASSWORD, WEBSERVER_VERSION.")
        Console.Error.WriteLine("  Defaults: PORT 8123, DATA_FOLDER ./webserver-data, VERSION 4.2.0.0; USER and PASSWORD are required.")
    End Sub

    Private Function Setting(args() As String, index As Integer, envName As String, dflt As String) As String
        If args.Length > index AndAlso args(index) <> "" Then Return args(index)
        Dim v = Environment.GetEnvironmentVariable(envName)
        Return If(String.IsNullOrEmpty(v), dflt, v)
    End Function

    Function Main(args() As String) As Integer
        If args.Length > 0 AndAlso (args(0) = "-h" OrElse args(0) = "--help" OrElse args(0) = "/?") Then
            Usage()
            Return 0
        End If
        Dim port As Integer
        If Not Integer.TryParse(Setting(args, 0, "WEBSERVER_PORT", "8123"), port) OrElse port <= 0 OrElse port > 65535 Then
            Usage()
            Return 2
        End If
        DataDir = Path.GetFullPath(Setting(args, 1, "WEBSERVER_DATA", "webserver-data"))
        UserName = Setting(args, 2, "WEBSERVER_USER", "")
        Password = Setting(args, 3, "WEBSERVER_PASSWORD", "")
        OfferedVersion = Setting(args, 4, "WEBSERVER_VERSION", "4.2.0.0")
        If UserName = "" OrElse Password = "" Then
            Usage()
            Return 2
        End If

        Directory.CreateDirectory(DataDir)
        Dim setup = Path.Combine(DataDir, SETUP_FILE)
        If Not File.Exists(setup) Then
            ' A small stand-in "setup" file: plain text, it installs nothing. Big enough for several progress steps.
            Dim sb As New StringBuilder()
            sb.AppendLine("Stand-in setup file served by the local update site stand-in (stubs/WebServer). It installs nothing.")
            Dim n = 0
            While sb.Length < 96 * 1024
                n += 1
                sb.AppendLine("padding line " & n.ToString("00000") & " ........................................................")
            End While
            File.WriteAllText(setup, sb.ToString(), Encoding.ASCII)
        End If

        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://*:" & port & "/")
        listener.Start()
        Console.WriteLine("WebServer listening on port {0}, data folder {1}, account {2}, offering version {3}", port, DataDir, UserName, OfferedVersion)
        Do
            Dim ctx = listener.GetContext()
            Try
                Handle(ctx)
            Catch ex As Exception
                Console.Error.WriteLine(ex.ToString())
                Try
                    Send(ctx, 500, "text/plain", Encoding.UTF8.GetBytes("Server error"))
                Catch
                End Try
            End Try
        Loop
    End Function

    Private Sub Handle(ctx As HttpListenerContext)
        Dim req = ctx.Request
        Dim p = req.Url.AbsolutePath.TrimEnd("/"c)
        Dim ic = StringComparison.OrdinalIgnoreCase

        If p.Equals("/updates/update.xml", ic) Then
            Dim host = If(req.Headers("Host"), req.Url.Authority)
            Dim xml = "<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf & "<update>" & vbCrLf &
                "  <version>" & Security.SecurityElement.Escape(OfferedVersion) & "</version>" & vbCrLf &
                "  <url>http://" & Security.SecurityElement.Escape(host) & "/updates/" & SETUP_FILE & "</url>" & vbCrLf &
                "  <size>" & New FileInfo(Path.Combine(DataDir, SETUP_FILE)).Length & "</size>" & vbCrLf & "</update>" & vbCrLf
            Send(ctx, 200, "text/xml; charset=utf-8", Encoding.UTF8.GetBytes(xml))
        ElseIf p.Equals("/updates/" & SETUP_FILE, ic) Then
            Send(ctx, 200, "application/octet-stream", File.ReadAllBytes(Path.Combine(DataDir, SETUP_FILE)), 8192)
        ElseIf p.StartsWith("/BackupAPI/", ic) Then
            If Not Authorized(req) Then
                ctx.Response.AddHeader("WWW-Authenticate", "Basic realm=""Team Backup""")
                Send(ctx, 401, "text/plain", Encoding.UTF8.GetBytes("Unauthorized"))
                Return
            End If
            Dim op = p.Substring("/BackupAPI/".Length)
            If op.Equals("GetTeams", ic) Then
                SendJson(ctx, LoadIndex())
            ElseIf op.StartsWith("GetTeamFile/", ic) Then
                Dim id As Integer
                Integer.TryParse(op.Substring("GetTeamFile/".Length), id)
                Dim file = Path.Combine(DataDir, "team-" & id & ".vdb3")
                If Not LoadIndex().Teams.Any(Function(t) t.TeamID = id) OrElse Not IO.File.Exists(file) Then
                    Send(ctx, 404, "text/plain", Encoding.UTF8.GetBytes("No such team"))
                    Return
                End If
                Send(ctx, 200, "application/x-gzip", Gzip(IO.File.ReadAllBytes(file)))
            ElseIf op.Equals("UploadNewTeamFile", ic) OrElse op.Equals("UploadTeamFile", ic) Then
                If req.HttpMethod <> "POST" Then
                    Send(ctx, 405, "text/plain", Encoding.UTF8.GetBytes("POST only"))
                    Return
                End If
                Upload(ctx, op.Equals("UploadNewTeamFile", ic))
            Else
                Send(ctx, 404, "text/plain", Encoding.UTF8.GetBytes("Not found"))
            End If
        Else
            Send(ctx, 404, "text/plain", Encoding.UTF8.GetBytes("Not found"))
        End If
    End Sub

    Private Function Authorized(req As HttpListenerRequest) As Boolean
        Dim h = req.Headers("Authorization")
        If h Is Nothing OrElse Not h.StartsWith("Basic ", StringComparison.OrdinalIgnoreCase) Then Return False
        Try
            Dim pair = Encoding.UTF8.GetString(Convert.FromBase64String(h.Substring(6).Trim()))
            Dim i = pair.IndexOf(":"c)
            Return i >= 0 AndAlso pair.Substring(0, i) = UserName AndAlso pair.Substring(i + 1) = Password
        Catch ex As FormatException
            Return False
        End Try
    End Function

    ' Takes the multipart upload (the program's form: a field per value, then part "uplTheFile"
    ' holding the gzipped team file), stores the team file and answers the new team list.
    Private Sub Upload(ctx As HttpListenerContext, isNew As Boolean)
        Dim body As Byte()
        Using ms As New MemoryStream()
            ctx.Request.InputStream.CopyTo(ms)
            body = ms.ToArray()
        End Using
        Dim m = Regex.Match(If(ctx.Request.ContentType, ""), "boundary=(""?)([^"";]+)\1", RegexOptions.IgnoreCase)
        If Not m.Success Then
            Send(ctx, 400, "text/plain", Encoding.UTF8.GetBytes("Expected multipart/form-data"))
            Return
        End If
        Dim fields As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Dim fileGz As Byte() = Nothing
        For Each part In ParseMultipart(body, m.Groups(2).Value)
            Dim name = Regex.Match(part.Key, "\bname=""([^""]*)""", RegexOptions.IgnoreCase).Groups(1).Value
            If Regex.IsMatch(part.Key, "\bfilename=", RegexOptions.IgnoreCase) OrElse name = "uplTheFile" Then
                If fileGz Is Nothing Then fileGz = part.Value
            Else
                fields(name) = Encoding.UTF8.GetString(part.Value).Trim()
            End If
        Next
        If fileGz Is Nothing Then
            Send(ctx, 400, "text/plain", Encoding.UTF8.GetBytes("No file part in the upload"))
            Return
        End If

        Dim tmp = Path.Combine(DataDir, "upload-" & DateTime.Now.Ticks & ".tmp")
        Dim info As Dictionary(Of String, String)
        Dim plain As Byte()
        Try
            plain = Gunzip(fileGz)
            IO.File.WriteAllBytes(tmp, plain)
            info = ReadTeamInfo(tmp)
        Catch ex As Exception
            If IO.File.Exists(tmp) Then IO.File.Delete(tmp)
            Send(ctx, 400, "text/plain", Encoding.UTF8.GetBytes("Not a gzipped team file: " & ex.Message))
            Return
        End Try

        Dim list = LoadIndex()
        Dim guid = Value(info, "TeamGUID")
        Dim rec As TeamRecord
        If isNew Then
            If guid = "" Then
                IO.File.Delete(tmp)
                Send(ctx, 400, "text/plain", Encoding.UTF8.GetBytes("The team file has no TeamGUID"))
                Return
            End If
            ' A GUID already on the service replaces that team's file rather than adding a duplicate.
            rec = list.Teams.FirstOrDefault(Function(t) String.Equals(t.TeamGUID, guid, StringComparison.OrdinalIgnoreCase))
            If rec Is Nothing Then
                rec = New TeamRecord With {.TeamID = If(list.Teams.Count = 0, 1, list.Teams.Max(Function(t) t.TeamID) + 1)}
                list.Teams.Add(rec)
            End If
        Else
            Dim id As Integer
            Integer.TryParse(If(fields.ContainsKey("teamID"), fields("teamID"), ""), id)
            rec = list.Teams.FirstOrDefault(Function(t) t.TeamID = id)
            If rec Is Nothing Then
                IO.File.Delete(tmp)
                Send(ctx, 404, "text/plain", Encoding.UTF8.GetBytes("No such team: " & id))
                Return
            End If
        End If

        If guid <> "" Then rec.TeamGUID = guid
        rec.TeamName = Value(info, "TeamName")
        rec.ManagerName = Value(info, "ManagerName")
        If rec.ManagerName = "" Then rec.ManagerName = Value(info, "Manager")
        If rec.ManagerName = "" Then rec.ManagerName = UserName
        rec.FileVersion = Value(info, "DBVersion")
        Dim now = DateTime.UtcNow
        rec.LastUpdated = New DateTime(now.Ticks - now.Ticks Mod TimeSpan.TicksPerSecond, DateTimeKind.Utc)
        Using md5 = Security.Cryptography.MD5.Create()
            Dim h = md5.ComputeHash(plain)
            rec.FileHash1 = BitConverter.ToUInt64(h, 0) And &H7FFFFFFFFFFFFFFFUL
            rec.FileHash2 = BitConverter.ToUInt64(h, 8) And &H7FFFFFFFFFFFFFFFUL
        End Using

        Dim dest = Path.Combine(DataDir, "team-" & rec.TeamID & ".vdb3")
        If IO.File.Exists(dest) Then IO.File.Delete(dest)
        IO.File.Move(tmp, dest)
        SaveIndex(list)
        Console.WriteLine("  stored team {0} '{1}' ({2}) as {3}", rec.TeamID, rec.TeamName, rec.TeamGUID, Path.GetFileName(dest))
        SendJson(ctx, list)
    End Sub

    ' Splits a multipart body into (header block, content) pairs. The program's client writes each
    ' delimiter as CRLF--boundary and ends with the closing CRLF--boundary--; a standard form starts
    ' with --boundary, so a CRLF is put in front of the body first.
    Private Function ParseMultipart(body As Byte(), boundary As String) As List(Of KeyValuePair(Of String, Byte()))
        Dim result As New List(Of KeyValuePair(Of String, Byte()))
        Dim data = New Byte() {13, 10}.Concat(body).ToArray()
        Dim delim = Encoding.ASCII.GetBytes(vbCrLf & "--" & boundary)
        Dim crlf2 = New Byte() {13, 10, 13, 10}
        Dim pos = IndexOf(data, delim, 0)
        While pos >= 0
            Dim start = pos + delim.Length
            If start + 1 < data.Length AndAlso data(start) = 45 AndAlso data(start + 1) = 45 Then Exit While
            Dim nextPos = IndexOf(data, delim, start)
            If nextPos < 0 Then Exit While
            Dim hdrEnd = IndexOf(data, crlf2, start)
            If hdrEnd >= 0 AndAlso hdrEnd < nextPos Then
                Dim content(nextPos - (hdrEnd + 4) - 1) As Byte
                Array.Copy(data, hdrEnd + 4, content, 0, content.Length)
                result.Add(New KeyValuePair(Of String, Byte())(Encoding.UTF8.GetString(data, start, hdrEnd - start), content))
            End If
            pos = nextPos
        End While
        Return result
    End Function

    Private Function IndexOf(data As Byte(), pattern As Byte(), from As Integer) As Integer
        For i = from To data.Length - pattern.Length
            Dim j = 0
            While j < pattern.Length AndAlso data(i + j) = pattern(j)
                j += 1
            End While
            If j = pattern.Length Then Return i
        Next
        Return -1
    End Function

    ' TeamInfo holds name/value rows (ti_name, ti_value); names are compared without case.
    Private Function ReadTeamInfo(file As String) As Dictionary(Of String, String)
        Dim d As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        Using cn As New SqliteConnection("Data Source=" & file & ";Version=3")
            cn.Open()
            Using cmd = cn.CreateCommand()
                cmd.CommandText = "SELECT ti_name, ti_value FROM TeamInfo"
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        If Not r.IsDBNull(0) Then d(Convert.ToString(r.GetValue(0))) = If(r.IsDBNull(1), "", Convert.ToString(r.GetValue(1)))
                    End While
                End Using
            End Using
        End Using
        Return d
    End Function

    Private Function Value(d As Dictionary(Of String, String), key As String) As String
        Return If(d.ContainsKey(key), d(key).Trim(), "")
    End Function

    Private Function LoadIndex() As TeamList
        Dim f = Path.Combine(DataDir, INDEX_FILE)
        If Not File.Exists(f) Then Return New TeamList()
        Dim list = JsonConvert.DeserializeObject(Of TeamList)(File.ReadAllText(f))
        If list Is Nothing Then list = New TeamList()
        If list.Teams Is Nothing Then list.Teams = New List(Of TeamRecord)
        Return list
    End Function

    Private Sub SaveIndex(list As TeamList)
        Dim f = Path.Combine(DataDir, INDEX_FILE)
        File.WriteAllText(f & ".new", JsonConvert.SerializeObject(list, Formatting.Indented))
        If File.Exists(f) Then File.Delete(f)
        File.Move(f & ".new", f)
    End Sub

    Private Function Gzip(plain As Byte()) As Byte()
        Using ms As New MemoryStream()
            Using gz As New GZipStream(ms, CompressionMode.Compress, True)
                gz.Write(plain, 0, plain.Length)
            End Using
            Return ms.ToArray()
        End Using
    End Function

    Private Function Gunzip(data As Byte()) As Byte()
        Using gz As New GZipStream(New MemoryStream(data), CompressionMode.Decompress), ms As New MemoryStream()
            gz.CopyTo(ms)
            Return ms.ToArray()
        End Using
    End Function

    ' LastUpdated goes out in UTC ("...Z"); the client's Date header is the time of the answer.
    Private Sub SendJson(ctx As HttpListenerContext, list As TeamList)
        Send(ctx, 200, "application/json; charset=utf-8", Encoding.UTF8.GetBytes(JsonConvert.SerializeObject(list)))
    End Sub

    ' Every answer has a Content-Length (the client sizes its buffer from it) and a Date header.
    ' With a chunk size the body goes out in pieces 0.1 s apart, like a download over a real line.
    Private Sub Send(ctx As HttpListenerContext, status As Integer, contentType As String, body As Byte(), Optional chunk As Integer = 0)
        Dim res = ctx.Response
        res.StatusCode = status
        res.ContentType = contentType
        res.Headers("Date") = DateTime.UtcNow.ToString("r", Globalization.CultureInfo.InvariantCulture)
        res.ContentLength64 = body.Length
        If chunk = 0 Then chunk = Math.Max(body.Length, 1)
        For i = 0 To body.Length - 1 Step chunk
            If i > 0 Then Threading.Thread.Sleep(100)
            res.OutputStream.Write(body, i, Math.Min(chunk, body.Length - i))
            res.OutputStream.Flush()
        Next
        res.OutputStream.Close()
        Console.WriteLine("{0} {1} {2} -> {3} ({4} bytes)", DateTime.Now.ToString("HH:mm:ss"), ctx.Request.HttpMethod, "http://" & ctx.Request.Headers("Host") & ctx.Request.Url.PathAndQuery, status, body.Length)
    End Sub
End Module
