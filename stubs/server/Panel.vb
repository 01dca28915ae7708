' Stand-in for the config server (appconfig.example/silkworm/php/getconfig.php) and the IPTV
' provider's Xtream-style panel at strAlphaURL (streams.example:8443 https, :8080 http):
' player_api.php, the /live/, /movie/ and /series/ streams (plus the /hls/ segments of .m3u8 live
' playlists) and the icons. Everything comes from the files in stubs/data; the media from stubs/media.
Module Panel

    Public Class Account
        Public Username, Password As String
        Public MaxConnections As Integer
        Public Expires, Created As DateTime
        Public ReadOnly Property Expired As Boolean
            Get
                Return DateTime.Now > Expires
            End Get
        End Property
    End Class

    Public Class Programme
        Public Id, Channel, Title, Description As String
        Public Start, [Stop] As DateTime
    End Class

    Public Class Conn
        Public User, Key As String
        Public Until As DateTime
        Public Cancelled As Boolean
    End Class

    Private ConfigData As JObject
    Private FileVersion As String
    Public Accounts As New List(Of Account)
    Public Live, Series, Films, Epg As JObject
    Private ReadOnly Conns As New List(Of Conn)
    Private ReadOnly ConnLock As New Object
    Private Const TimeFormat As String = "yyyy-MM-dd HH:mm:ss"
    Private Const HlsSegmentSeconds As Integer = 2

    Public Sub Load()
        ConfigData = CType(ReadJson("config.json"), JObject)
        FileVersion = IO.File.ReadAllLines(Path.Combine(DataDir, "fileversion.txt")).First(Function(l) l.Trim() <> "" AndAlso Not l.StartsWith("#")).Trim()
        Dim today = StartTime.Date
        For Each a In ReadJson("accounts.json")("accounts")
            ' Days are counted from the server's start day; an expiry ends at 23:59 of its day.
            Accounts.Add(New Account With {
                .Username = CStr(a("username")), .Password = CStr(a("password")),
                .MaxConnections = CInt(a("max_connections")),
                .Expires = today.AddDays(CInt(a("expires_in_days"))).AddMinutes(23 * 60 + 59),
                .Created = today.AddDays(-CInt(a("created_days_ago"))).AddHours(12)})
        Next
        Live = CType(ReadJson("live.json"), JObject)
        Series = CType(ReadJson("series.json"), JObject)
        Films = CType(ReadJson("films.json"), JObject)
        Epg = CType(ReadJson("epg.json"), JObject)
    End Sub

    Public Function FindAccount(user As String, pass As String) As Account
        Return Accounts.FirstOrDefault(Function(a) a.Username = user AndAlso a.Password = pass)
    End Function

    ' ---------- getconfig.php: [{option_name, option_value}] as mainForm.getConfig reads it ----------

    Public Function Config(ctx As HttpListenerContext, q As Dictionary(Of String, String)) As Integer
        Dim expiry As String = ""
        Dim days = ConfigData("appexpiry_days")
        If days IsNot Nothing AndAlso days.Type <> JTokenType.Null Then
            expiry = AppUnix(StartTime.Date.AddDays(CInt(days)).AddHours(12)).ToString()
        End If
        Dim options As New JArray From {
            Opt("alphaurl", CStr(ConfigData("alphaurl"))),
            Opt("fileversion", FileVersion),
            Opt("epgdate", StartTime.ToString("yyyy-MM-dd")),
            Opt("appexpiry_epoch", expiry)}
        Return SendJson(ctx, options)
    End Function

    Private Function Opt(name As String, value As String) As JObject
        Return New JObject From {{"option_name", name}, {"option_value", value}}
    End Function

    ' ---------- player_api.php ----------

    Public Function PlayerApi(ctx As HttpListenerContext, q As Dictionary(Of String, String)) As Integer
        Dim acc = FindAccount(Arg(q, "username"), Arg(q, "password"))
        If acc Is Nothing Then
            ' No user_info fields: GetSubInfo's reads fail and it reports the failed login.
            Return SendText(ctx, 401, "{""user_info"":{""auth"":0}}", "application/json")
        End If
        Dim base = ctx.Request.Url.GetLeftPart(UriPartial.Authority)
        Dim cat = Arg(q, "category_id")
        Select Case Arg(q, "action")
            Case ""
                Return SendJson(ctx, LoginInfo(acc, ctx))
            Case "get_live_categories"
                Return SendJson(ctx, Categories(Live))
            Case "get_series_categories"
                Return SendJson(ctx, Categories(Series))
            Case "get_vod_categories"
                Return SendJson(ctx, Categories(Films))
            Case "get_live_streams"
                Return SendJson(ctx, Listing(Live("channels"), base, cat, "stream_id"))
            Case "get_series"
                Return SendJson(ctx, Listing(Series("series"), base, cat, "series_id"))
            Case "get_vod_streams"
                Return SendJson(ctx, Listing(Films("films"), base, cat, "stream_id", "container_extension"))
            Case "get_series_info"
                Return SendJson(ctx, SeriesInfo(base, Arg(q, "series_id")))
            Case "get_vod_info"
                Return SendJson(ctx, VodInfo(base, Arg(q, "vod_id")))
            Case "get_short_epg"
                Dim limit As Integer
                If Not Integer.TryParse(Arg(q, "limit"), limit) Then limit = 4
                Return SendJson(ctx, ShortEpg(Arg(q, "stream_id"), limit))
            Case Else
                Return SendJson(ctx, New JArray())
        End Select
    End Function

    Private Function LoginInfo(acc As Account, ctx As HttpListenerContext) As JObject
        Dim secure = ctx.Request.IsSecureConnection
        ' The port fields are fixed strings, whatever port the listener actually answered on, and
        ' url is only the host this request named. A real panel reports the address and ports it
        ' is configured with. The message and is_trial fields are fixed in the same way.
        Return New JObject From {
            {"user_info", New JObject From {
                {"username", acc.Username}, {"password", acc.Password}, {"message", "Stand-in panel"},
                {"auth", 1}, {"status", If(acc.Expired, "Expired", "Active")},
                {"exp_date", RealUnix(acc.Expires).ToString()}, {"is_trial", "0"},
                {"active_cons", ActiveCons(acc.Username).ToString()},
                {"created_at", RealUnix(acc.Created).ToString()},
                {"max_connections", acc.MaxConnections.ToString()},
                {"allowed_output_formats", New JArray("m3u8", "ts")}}},
            {"server_info", New JObject From {
                {"url", ctx.Request.Url.Host}, {"port", "8080"}, {"https_port", "8443"},
                {"server_protocol", If(secure, "https", "http")}, {"rtmp_port", "0"},
                {"timezone", TimeZoneInfo.Local.Id}, {"timestamp_now", RealUnix(DateTime.Now)},
                {"time_now", DateTime.Now.ToString(TimeFormat)}}}}
    End Function

    Private Function Categories(source As JObject) As JArray
        Dim result As New JArray
        For Each c In source("categories")
            result.Add(New JObject From {{"category_id", CStr(c("category_id"))}, {"category_name", CStr(c("category_name"))}, {"parent_id", 0}})
        Next
        Return result
    End Function

    Private Function Icon(base As String, token As JToken) As String
        Dim rel = If(token Is Nothing, "", CStr(token))
        Return If(rel = "", "", base & rel)
    End Function

    Private Function Added(item As JToken) As String
        Return RealUnix(StartTime.AddDays(-CInt(item("added_days_ago")))).ToString()
    End Function

    ' One list of the panel (channels, films or series), of a category or all, with the fields the
    ' program reads: its ids and name, and the icon as a URL where it has one.
    Private Function Listing(items As JToken, base As String, cat As String, ParamArray fields As String()) As JArray
        Dim result As New JArray
        For Each item In items
            If cat <> "" AndAlso CStr(item("category_id")) <> cat Then Continue For
            Dim entry As New JObject From {{"name", item("name")}, {"category_id", CStr(item("category_id"))}}
            For Each field In fields
                entry(field) = item(field)
            Next
            If item("icon") IsNot Nothing Then entry("stream_icon") = Icon(base, item("icon"))
            result.Add(entry)
        Next
        Return result
    End Function

    Private Function SeriesList(base As String, cat As String) As JArray
        Dim result As New JArray
        Dim num = 0
        For Each s In Series("series")
            num += 1
            If cat <> "" AndAlso CStr(s("category_id")) <> cat Then Continue For
            result.Add(New JObject From {
                {"num", num}, {"name", s("name")}, {"series_id", s("series_id")},
                {"cover", Icon(base, s("cover"))}, {"plot", s("plot")}, {"cast", s("cast")},
                {"director", s("director")}, {"genre", s("genre")}, {"releaseDate", s("releaseDate")},
                {"last_modified", Added(s)}, {"rating", s("rating")},
                {"rating_5based", Math.Round(CDbl(s("rating")) / 2, 1)}, {"backdrop_path", New JArray},
                {"youtube_trailer", ""}, {"episode_run_time", "1"}, {"category_id", CStr(s("category_id"))}})
        Next
        Return result
    End Function

    Private Function FindById(list As JToken, field As String, id As String) As JToken
        Return list.FirstOrDefault(Function(x) CStr(x(field)) = id)
    End Function

    Private Function SeriesInfo(base As String, id As String) As JObject
        Dim s = FindById(Series("series"), "series_id", id)
        If s Is Nothing Then Return New JObject From {{"seasons", New JArray}, {"info", New JArray}, {"episodes", New JArray}}
        Dim seasons As New JArray
        Dim episodes As New JObject
        For Each season In s("seasons")
            Dim number = CInt(season("season_number"))
            Dim list As New JArray
            Dim epNum = 0
            For Each e In season("episodes")
                epNum += 1
                ' Every episode reports a 45-second duration ("00:00:45") whatever its media file
                ' holds, and its added time is that of its series. A real panel gives each episode
                ' its own length and date.
                list.Add(New JObject From {
                    {"id", CStr(e("id"))}, {"episode_num", epNum}, {"title", e("title")},
                    {"container_extension", e("container_extension")},
                    {"info", New JObject From {{"plot", e("plot")}, {"duration_secs", 45}, {"duration", "00:00:45"},
                                               {"movie_image", Icon(base, If(CStr(season("cover")) = "", s("cover"), season("cover")))}}},
                    {"custom_sid", ""}, {"added", Added(s)}, {"season", number}, {"direct_source", ""}})
            Next
            episodes(number.ToString()) = list
            seasons.Add(New JObject From {
                {"air_date", season("air_date")}, {"episode_count", list.Count}, {"id", CInt(id) * 100 + number},
                {"name", "Season " & number}, {"overview", ""}, {"season_number", number},
                {"cover", Icon(base, season("cover"))}, {"cover_big", Icon(base, season("cover"))}})
        Next
        Dim info As New JObject From {
            {"name", s("name")}, {"cover", Icon(base, s("cover"))}, {"plot", s("plot")}, {"cast", s("cast")},
            {"director", s("director")}, {"genre", s("genre")}, {"releaseDate", s("releaseDate")},
            {"last_modified", Added(s)}, {"rating", s("rating")}, {"category_id", CStr(s("category_id"))}}
        Return New JObject From {{"seasons", seasons}, {"info", info}, {"episodes", episodes}}
    End Function

    Private Function VodInfo(base As String, id As String) As JObject
        Dim f = FindById(Films("films"), "stream_id", id)
        If f Is Nothing Then Return New JObject From {{"info", New JArray}, {"movie_data", New JArray}}
        Dim secs = CInt(TimeSpan.Parse(CStr(f("duration"))).TotalSeconds)
        Dim info As New JObject From {
            {"movie_image", Icon(base, f("icon"))}, {"name", f("name")}, {"description", f("description")},
            {"plot", f("description")}, {"genre", f("genre")}, {"duration_secs", secs}, {"duration", f("duration")},
            {"releasedate", f("releasedate")}, {"rating", f("rating")}, {"kinopoisk_url", f("kinopoisk_url")}}
        Dim data As New JObject From {
            {"stream_id", f("stream_id")}, {"name", f("name")}, {"added", Added(f)},
            {"category_id", CStr(f("category_id"))}, {"container_extension", f("container_extension")},
            {"custom_sid", ""}, {"direct_source", ""}}
        Return New JObject From {{"info", info}, {"movie_data", data}}
    End Function

    ' ---------- EPG ----------

    ' The programmes of every EPG channel, laid out from midnight for yesterday, today, tomorrow and
    ' the day after, so Today, T+1 and T+2 are always there.
    Public Function Programmes() As List(Of Programme)
        Dim result As New List(Of Programme)
        Dim chanIndex = 0
        For Each prop In Epg.Properties()
            If prop.Name.StartsWith("_") Then Continue For
            chanIndex += 1
            For dayOffset = -1 To 2
                ' Each day repeats the same programme template from that day's local midnight,
                ' with {day} replaced by the weekday name. A real panel serves the guide it has
                ' imported, so its programmes differ from day to day.
                Dim day = DateTime.Today.AddDays(dayOffset)
                Dim t = day
                Dim seq = 0
                For Each p In prop.Value
                    seq += 1
                    Dim endTime = t.AddMinutes(CInt(p("minutes")))
                    result.Add(New Programme With {
                        .Id = $"{day:yyMMdd}{chanIndex:00}{seq:00}", .Channel = prop.Name,
                        .Start = t, .Stop = endTime,
                        .Title = CStr(p("title")).Replace("{day}", day.DayOfWeek.ToString()),
                        .Description = CStr(p("description")).Replace("{day}", day.DayOfWeek.ToString())})
                    t = endTime
                Next
            Next
        Next
        Return result
    End Function

    ' Up to 'limit' programmes of the channel from the one on now; title and description are base64 of
    ' UTF-8, start/stop local "yyyy-MM-dd HH:mm:ss", as getNowNext and EPG.populateEPG read them.
    Private Function ShortEpg(streamId As String, limit As Integer) As JObject
        Dim listings As New JArray
        Dim channel = FindById(Live("channels"), "stream_id", streamId)
        Dim epgId = If(channel Is Nothing, "", CStr(channel("epg_channel_id")))
        If epgId <> "" Then
            Dim now = DateTime.Now
            For Each p In Programmes().Where(Function(x) x.Channel = epgId AndAlso x.Stop > now).OrderBy(Function(x) x.Start).Take(Math.Max(limit, 0))
                listings.Add(New JObject From {
                    {"id", p.Id}, {"epg_id", p.Channel}, {"title", B64(p.Title)}, {"lang", "en"},
                    {"start", p.Start.ToString(TimeFormat)}, {"end", p.Stop.ToString(TimeFormat)},
                    {"stop", p.Stop.ToString(TimeFormat)}, {"description", B64(p.Description)},
                    {"channel_id", p.Channel}, {"start_timestamp", RealUnix(p.Start).ToString()},
                    {"stop_timestamp", RealUnix(p.Stop).ToString()}})
            Next
        End If
        Return New JObject From {{"epg_listings", listings}}
    End Function

    Private Function B64(text As String) As String
        Return Convert.ToBase64String(Encoding.UTF8.GetBytes(text))
    End Function

    ' ---------- connections ----------

    ' A connection is open while its stream is being sent; an HLS viewer holds one for a while after
    ' each playlist or segment request; a film or episode asked for again by the same player (VLC opens
    ' the new range before it closes the old one when it seeks) takes over its own connection.
    Public Function ActiveCons(user As String) As Integer
        SyncLock ConnLock
            Conns.RemoveAll(Function(c) c.Until < DateTime.Now)
            Return Conns.Where(Function(c) c.User = user).Count()
        End SyncLock
    End Function

    ' Nothing when the account has no free connection. A request waits up to 3 seconds for one, so a
    ' player that closes a stream and opens another at once is not refused. With a key, an HLS request
    ' renews the lease of its viewer's connection, a takeover request replaces the connection of the key.
    Private Function Acquire(acc As Account, key As String, lease As TimeSpan, Optional takeover As Boolean = False) As Conn
        Dim deadline = DateTime.Now.AddSeconds(3)
        Do
            SyncLock ConnLock
                Conns.RemoveAll(Function(c) c.Until < DateTime.Now)
                Dim existing = If(key = "", Nothing, Conns.FirstOrDefault(Function(c) c.Key = key))
                If existing IsNot Nothing AndAlso takeover Then
                    existing.Cancelled = True
                    Conns.Remove(existing)
                    Dim replacement As New Conn With {.User = acc.Username, .Key = key, .Until = DateTime.MaxValue}
                    Conns.Add(replacement)
                    Return replacement
                ElseIf existing IsNot Nothing Then
                    existing.Until = DateTime.Now.Add(lease)
                    Return existing
                End If
                If Conns.Where(Function(c) c.User = acc.Username).Count() < acc.MaxConnections Then
                    Dim conn As New Conn With {.User = acc.Username, .Key = key,
                        .Until = If(key = "" OrElse takeover, DateTime.MaxValue, DateTime.Now.Add(lease))}
                    Conns.Add(conn)
                    Return conn
                End If
            End SyncLock
            If DateTime.Now > deadline Then Return Nothing
            Thread.Sleep(100)
        Loop
    End Function

    Private Sub Release(conn As Conn)
        SyncLock ConnLock
            If Not conn.Cancelled Then Conns.Remove(conn)
        End SyncLock
    End Sub

    ' ---------- streams ----------

    ' /live/<user>/<pass>/<id>.<ts|m3u8>, /movie/<user>/<pass>/<id>.<ext>, /series/<user>/<pass>/<id>.<ext>,
    ' /hls/<user>/<pass>/<id>/<sequence>.ts
    Public Function ServeStream(ctx As HttpListenerContext, urlPath As String) As Integer
        Dim parts = urlPath.Split("/"c).Skip(1).Select(Function(p) Uri.UnescapeDataString(p)).ToArray()
        If parts.Length < 4 Then Return SendText(ctx, 404, "Not Found", "text/plain")
        Dim acc = FindAccount(parts(1), parts(2))
        If acc Is Nothing Then Return SendText(ctx, 401, "Unauthorized", "text/plain")
        If acc.Expired Then Return SendText(ctx, 403, "Subscription expired", "text/plain")
        Dim kind = parts(0)
        Dim file = parts(3)
        Dim id = Path.GetFileNameWithoutExtension(file)
        Dim ext = Path.GetExtension(file).TrimStart("."c).ToLowerInvariant()

        Select Case kind
            Case "live"
                Dim channel = FindById(Live("channels"), "stream_id", id)
                If channel Is Nothing Then Return SendText(ctx, 404, "No such channel", "text/plain")
                Dim media = CStr(channel("media"))
                If ext = "m3u8" Then
                    If Acquire(acc, $"hls|{acc.Username}|{id}", TimeSpan.FromSeconds(HlsSegmentSeconds * 3)) Is Nothing Then Return Refuse(ctx, acc)
                    Return SendText(ctx, 200, HlsPlaylist(acc, id, media), "application/vnd.apple.mpegurl")
                ElseIf ext = "ts" Then
                    Dim conn = Acquire(acc, "", TimeSpan.Zero)
                    If conn Is Nothing Then Return Refuse(ctx, acc)
                    Try
                        Return SendLive(ctx, Path.Combine(MediaDir, media & ".ts"))
                    Finally
                        Release(conn)
                    End Try
                End If
                Return SendText(ctx, 404, "Unknown stream type", "text/plain")
            Case "hls"
                ' /hls/<user>/<pass>/<channel id>/<sequence>.ts
                If parts.Length < 5 Then Return SendText(ctx, 404, "Not Found", "text/plain")
                Dim channel = FindById(Live("channels"), "stream_id", parts(3))
                Dim seq As Long
                If channel Is Nothing OrElse Not Long.TryParse(Path.GetFileNameWithoutExtension(parts(4)), seq) Then Return SendText(ctx, 404, "Not Found", "text/plain")
                If Acquire(acc, $"hls|{acc.Username}|{parts(3)}", TimeSpan.FromSeconds(HlsSegmentSeconds * 3)) Is Nothing Then Return Refuse(ctx, acc)
                Dim segs = HlsSegments(CStr(channel("media")))
                If segs.Count = 0 Then Return SendText(ctx, 404, "Not Found", "text/plain")
                Return SendRange(ctx, segs(CInt(seq Mod segs.Count)), "video/mp2t")
            Case "movie", "series"
                Dim item As JToken = Nothing
                If kind = "movie" Then
                    item = FindById(Films("films"), "stream_id", id)
                Else
                    item = Series("series").SelectMany(Function(s) s("seasons")).SelectMany(Function(s) s("episodes")).FirstOrDefault(Function(e) CStr(e("id")) = id)
                End If
                If item Is Nothing OrElse CStr(item("container_extension")) <> ext Then Return SendText(ctx, 404, "No such stream", "text/plain")
                Dim conn = Acquire(acc, $"{kind}|{acc.Username}|{id}|{ctx.Request.RemoteEndPoint.Address}", TimeSpan.Zero, takeover:=True)
                If conn Is Nothing Then Return Refuse(ctx, acc)
                Try
                    Return SendRange(ctx, Path.Combine(MediaDir, CStr(item("media")) & "." & ext), If(ext = "mp4", "video/mp4", "video/x-matroska"), conn)
                Finally
                    Release(conn)
                End Try
        End Select
        Return SendText(ctx, 404, "Not Found", "text/plain")
    End Function

    Private Function Refuse(ctx As HttpListenerContext, acc As Account) As Integer
        Log("PANEL", $"{acc.Username}: refused, all {acc.MaxConnections} connection(s) in use")
        Return SendText(ctx, 403, $"Maximum connections reached ({acc.MaxConnections})", "text/plain")
    End Function

    ' A live channel: its test pattern looped for ever at its own pace by ffmpeg (timestamps kept
    ' running across the loops), sent until the player goes away.
    Private Function SendLive(ctx As HttpListenerContext, file As String) As Integer
        If Not IO.File.Exists(file) Then Return SendText(ctx, 404, "Media missing (run stubs/setup.sh)", "text/plain")
        ctx.Response.StatusCode = 200
        ctx.Response.ContentType = "video/mp2t"
        ctx.Response.SendChunked = True
        If ctx.Request.HttpMethod = "HEAD" Then
            ctx.Response.Close()
            Return 200
        End If
        ' Each request starts its own ffmpeg at the beginning of the channel's file. Two viewers
        ' of the same channel therefore see different points in the loop, whereas a real live
        ' channel gives every viewer the same broadcast moment.
        Dim psi As New ProcessStartInfo("ffmpeg", $"-nostdin -hide_banner -loglevel error -re -stream_loop -1 -i ""{file}"" -map 0 -c copy -f mpegts pipe:1") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Using p = Process.Start(psi)
            Try
                Dim buffer(65535) As Byte
                Dim output = ctx.Response.OutputStream
                Do
                    Dim n = p.StandardOutput.BaseStream.Read(buffer, 0, buffer.Length)
                    If n <= 0 Then Exit Do
                    output.Write(buffer, 0, n)
                Loop
                ctx.Response.Close()
            Catch ex As Exception
                ' The player went away.
                Try : ctx.Response.Abort() : Catch : End Try
            Finally
                Try : p.Kill() : Catch : End Try
            End Try
        End Using
        Return 200
    End Function

    Private Function HlsSegments(media As String) As List(Of String)
        Dim dir = Path.Combine(MediaDir, media & "-hls")
        If Not Directory.Exists(dir) Then Return New List(Of String)
        Return Directory.GetFiles(dir, "seg*.ts").OrderBy(Function(f) f, StringComparer.Ordinal).ToList()
    End Function

    ' A sliding live playlist over the channel's segments, which repeat in a loop (each repeat marked
    ' as a discontinuity): three segments of two seconds, moving on with the clock.
    Private Function HlsPlaylist(acc As Account, id As String, media As String) As String
        Dim n = HlsSegments(media).Count
        If n = 0 Then Return "#EXTM3U" & vbLf
        Dim current = RealUnix(DateTime.Now) \ HlsSegmentSeconds
        Dim first = current - 2
        Dim sb As New StringBuilder
        sb.Append("#EXTM3U" & vbLf & "#EXT-X-VERSION:3" & vbLf)
        sb.Append($"#EXT-X-TARGETDURATION:{HlsSegmentSeconds}" & vbLf)
        sb.Append($"#EXT-X-MEDIA-SEQUENCE:{first}" & vbLf)
        sb.Append($"#EXT-X-DISCONTINUITY-SEQUENCE:{first \ n}" & vbLf)
        For seq = first To current
            If seq Mod n = 0 AndAlso seq <> first Then sb.Append("#EXT-X-DISCONTINUITY" & vbLf)
            sb.Append($"#EXTINF:{HlsSegmentSeconds}.000," & vbLf)
            sb.Append($"/hls/{Uri.EscapeDataString(acc.Username)}/{Uri.EscapeDataString(acc.Password)}/{id}/{seq}.ts" & vbLf)
        Next
        Return sb.ToString()
    End Function

    ' A file with Range support (one range: "bytes=a-b", "bytes=a-" or "bytes=-n"), so players can seek.
    ' A connection taken over by a newer request of the same player stops sending.
    Public Function SendRange(ctx As HttpListenerContext, file As String, contentType As String, Optional conn As Conn = Nothing) As Integer
        If Not IO.File.Exists(file) Then Return SendText(ctx, 404, "Media missing (run stubs/setup.sh)", "text/plain")
        Dim length = New FileInfo(file).Length
        Dim first As Long = 0
        Dim last As Long = length - 1
        Dim status = 200
        Dim range = ctx.Request.Headers("Range")
        If range IsNot Nothing AndAlso range.StartsWith("bytes=") AndAlso Not range.Contains(",") Then
            Dim spec = range.Substring(6).Split("-"c)
            Dim a, b As Long
            Dim ok = spec.Length = 2
            If ok AndAlso spec(0) = "" AndAlso Long.TryParse(spec(1), b) Then
                first = Math.Max(0, length - b)
            ElseIf ok AndAlso Long.TryParse(spec(0), a) Then
                first = a
                If spec(1) <> "" Then ok = Long.TryParse(spec(1), b) AndAlso b >= a
                If ok AndAlso spec(1) <> "" Then last = Math.Min(b, length - 1)
            Else
                ok = False
            End If
            If Not ok OrElse first >= length Then
                ctx.Response.AddHeader("Content-Range", $"bytes */{length}")
                Return SendText(ctx, 416, "Range Not Satisfiable", "text/plain")
            End If
            status = 206
            ctx.Response.AddHeader("Content-Range", $"bytes {first}-{last}/{length}")
        End If
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = contentType
        ctx.Response.AddHeader("Accept-Ranges", "bytes")
        ctx.Response.ContentLength64 = last - first + 1
        If ctx.Request.HttpMethod = "HEAD" Then
            ctx.Response.Close()
            Return status
        End If
        Try
            Using fs = IO.File.OpenRead(file)
                fs.Seek(first, SeekOrigin.Begin)
                Dim remaining = last - first + 1
                Dim buffer(65535) As Byte
                While remaining > 0
                    If conn IsNot Nothing AndAlso conn.Cancelled Then Throw New OperationCanceledException()
                    Dim n = fs.Read(buffer, 0, CInt(Math.Min(buffer.Length, remaining)))
                    If n <= 0 Then Exit While
                    ctx.Response.OutputStream.Write(buffer, 0, n)
                    remaining -= n
                End While
            End Using
            ctx.Response.Close()
        Catch ex As Exception
            ' The player closed the connection (for instance to seek elsewhere).
            Try : ctx.Response.Abort() : Catch : End Try
        End Try
        Return status
    End Function

End Module
