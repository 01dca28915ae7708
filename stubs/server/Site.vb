' Stand-in for the app's website at strSitePath (www.streamsite.example, https 443 / http 80):
' /silkworm/php/*.php keeps each user's PIN, favourites, locks, hides, watchlist, bookmarks, playlist,
' schedules and alerts in stubs/state/userdata.json (so they outlive a restart), appends the record,
' cast and download logs to stubs/state/site.log, searches the panel's EPG and answers the web check.
' (The release notes and the downloads of downloads.silkworm.example are plain files, see Program.vb.)
Module Site

    Private Settings As JObject
    Private Store As JObject
    Private StorePath As String
    Private LogPath As String
    Private ReadOnly StoreLock As New Object

    Public Sub Load()
        Settings = CType(ReadJson("site.json"), JObject)
        StorePath = Path.Combine(StateDir, "userdata.json")
        LogPath = Path.Combine(StateDir, "site.log")
        Store = If(IO.File.Exists(StorePath), JObject.Parse(IO.File.ReadAllText(StorePath)),
                   New JObject From {{"nextid", 1}, {"users", New JObject}})
    End Sub

    Private Sub Save()
        Dim temp = StorePath & ".tmp"
        IO.File.WriteAllText(temp, Store.ToString(Formatting.Indented))
        If IO.File.Exists(StorePath) Then IO.File.Delete(StorePath)
        IO.File.Move(temp, StorePath)
    End Sub

    Private Function NextId() As String
        Dim id = CInt(Store("nextid"))
        Store("nextid") = id + 1
        Return id.ToString()
    End Function

    Private Function User(name As String) As JObject
        Dim users = CType(Store("users"), JObject)
        If users(name) Is Nothing Then users(name) = New JObject From {{"pin", CStr(Settings("default_pin"))}}
        Return CType(users(name), JObject)
    End Function

    Private Function List(userName As String, name As String) As JArray
        Dim u = User(userName)
        If u(name) Is Nothing Then u(name) = New JArray
        Return CType(u(name), JArray)
    End Function

    ' Every user's entries of one list, for the calls that name only ids.
    Private Function AllLists(name As String) As IEnumerable(Of JArray)
        Return CType(Store("users"), JObject).Properties().Select(Function(p) p.Value(name)).OfType(Of JArray)().ToList()
    End Function

    Private Sub RemoveWhere(list As JArray, test As Func(Of JToken, Boolean))
        For Each item In list.Where(test).ToList()
            item.Remove()
        Next
    End Sub

    Private Function S(token As JToken, field As String) As String
        Dim v = token(field)
        Return If(v Is Nothing, "", CStr(v))
    End Function

    Public Sub AppendLog(kind As String, userName As String, details As String)
        Dim line = $"[{DateTime.Now:yyyy-MM-dd HH:mm:ss}] {kind} user={userName} {details}"
        SyncLock StoreLock
            IO.File.AppendAllText(LogPath, line & Environment.NewLine)
        End SyncLock
        Log("SITE", line)
    End Sub

    Public Function Handle(ctx As HttpListenerContext, name As String, q As Dictionary(Of String, String)) As Integer
        Dim u = Arg(q, "username")
        Dim missing As String = Nothing
        Select Case name
            Case "webcheck.php"
                Return SendText(ctx, 200, If(Arg(q, "key") = CStr(Settings("webcheck_key")), "RESPOND", "DENIED"), "text/plain")
            Case "epg/epgquery.php"
                Return SendJson(ctx, EpgQuery(Arg(q, "querytext"), Arg(q, "querytype")))
            Case "epg/getchannelsforgroup.php"
                Dim cg = Arg(q, "cg")
                Dim result As New JArray
                For Each c In Panel.Live("channels")
                    If cg <> "" AndAlso CStr(c("epg_channel_id")) = cg Then result.Add(New JObject From {{"channelname", c("name")}})
                Next
                Return SendJson(ctx, result)
            Case "addrecordlog.php"
                AppendLog("record", u, $"action={Arg(q, "action")} source={Arg(q, "source")}")
                Return SendText(ctx, 200, "OK", "text/plain")
            Case "addcastlog.php"
                AppendLog("cast", u, $"device={Arg(q, "device")}")
                Return SendText(ctx, 200, "OK", "text/plain")
            Case "adddownloadlog.php"
                AppendLog("download", u, $"from={Arg(q, "from")} to={Arg(q, "to")} filename={Arg(q, "filename")}")
                Return SendText(ctx, 200, "OK", "text/plain")
        End Select

        SyncLock StoreLock
            Dim answer As JToken = Nothing
            Dim changed = True
            Select Case name
                ' ----- PIN -----
                Case "getuserpin.php"
                    missing = Need(q, "username")
                    If missing Is Nothing Then Return SendText(ctx, 200, CStr(User(u)("pin")), "text/plain")
                Case "setuserpin.php"
                    missing = Need(q, "username", "pin")
                    If missing Is Nothing Then User(u)("pin") = Arg(q, "pin")

                ' ----- favourites (F, a channel), locks (L) and hides (H) of a live category -----
                Case "getuserdata.php"
                    missing = Need(q, "username")
                    If missing Is Nothing Then answer = List(u, "userdata")
                    changed = False
                Case "adduserdata.php"
                    missing = Need(q, "username", "id", "type")
                    If missing Is Nothing Then
                        Dim items = List(u, "userdata")
                        Dim id = Arg(q, "id"), type = Arg(q, "type").ToUpperInvariant()
                        If Not items.Any(Function(x) S(x, "optionid") = id AndAlso S(x, "optiontype") = type) Then
                            Dim categoryId = id
                            If type = "F" Then
                                Dim channel = Panel.Live("channels").FirstOrDefault(Function(c) CStr(c("stream_id")) = id)
                                categoryId = If(channel Is Nothing, "", CStr(channel("category_id")))
                            End If
                            items.Add(New JObject From {{"optionid", id}, {"optiontype", type}, {"name", Arg(q, "name")}, {"category_id", categoryId}})
                        End If
                    End If
                Case "deluserdata.php"
                    missing = Need(q, "username", "id", "type")
                    If missing Is Nothing Then RemoveWhere(List(u, "userdata"), Function(x) S(x, "optionid") = Arg(q, "id") AndAlso S(x, "optiontype") = Arg(q, "type").ToUpperInvariant())
                Case "delallfavouritesbyuser.php"
                    missing = Need(q, "username")
                    If missing Is Nothing Then RemoveWhere(List(u, "userdata"), Function(x) S(x, "optiontype") = "F")
                Case "delallnonfavouritesbyuser.php"
                    missing = Need(q, "username")
                    If missing Is Nothing Then RemoveWhere(List(u, "userdata"), Function(x) S(x, "optiontype") <> "F")

                ' ----- watchlist: S (a series) or V (a film) -----
                Case "getwatchlist.php"
                    missing = Need(q, "username", "type")
                    If missing Is Nothing Then answer = New JArray(List(u, "watchlist").Where(Function(x) S(x, "watchtype") = Arg(q, "type")))
                    changed = False
                Case "addwatchlist.php"
                    missing = Need(q, "username", "id", "type")
                    If missing Is Nothing Then
                        Dim items = List(u, "watchlist")
                        If Not items.Any(Function(x) S(x, "streamid") = Arg(q, "id") AndAlso S(x, "watchtype") = Arg(q, "type")) Then
                            items.Add(New JObject From {{"streamid", Arg(q, "id")}, {"watchtype", Arg(q, "type")}, {"watchname", Arg(q, "name")}})
                        End If
                    End If
                Case "delwatchlist.php"
                    missing = Need(q, "username", "id", "type")
                    If missing Is Nothing Then RemoveWhere(List(u, "watchlist"), Function(x) S(x, "streamid") = Arg(q, "id") AndAlso S(x, "watchtype") = Arg(q, "type"))
                Case "delallwatchlistbyuser.php"
                    missing = Need(q, "username", "type")
                    If missing Is Nothing Then RemoveWhere(List(u, "watchlist"), Function(x) S(x, "watchtype") = Arg(q, "type"))

                ' ----- bookmarks: expire bookmark_expiry_days after they are made -----
                Case "addbookmark.php"
                    missing = Need(q, "username", "type", "streamId", "position")
                    If missing Is Nothing Then
                        List(u, "bookmarks").Add(New JObject From {
                            {"id", NextId()}, {"bmtype", Arg(q, "type")}, {"bmname", Arg(q, "name")},
                            {"bmpos", Arg(q, "position")}, {"bmext", Arg(q, "ext")}, {"streamid", Arg(q, "streamId")},
                            {"bmexpiry", DateTime.Now.AddDays(CInt(Settings("bookmark_expiry_days"))).ToString("yyyy-MM-dd HH:mm:ss")}})
                    End If
                Case "getbookmark.php"
                    missing = Need(q, "username", "type")
                    If missing Is Nothing Then
                        Dim items = List(u, "bookmarks")
                        Dim stamp = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
                        RemoveWhere(items, Function(x) String.CompareOrdinal(S(x, "bmexpiry"), stamp) < 0)
                        Save()
                        answer = New JArray(items.Where(Function(x) S(x, "bmtype") = Arg(q, "type")).Select(
                            Function(x) New JObject From {{"id", x("id")}, {"bmname", x("bmname")}, {"bmpos", x("bmpos")},
                                {"bmext", x("bmext")}, {"streamid", x("streamid")}, {"bmexpiry", x("bmexpiry")}}))
                    End If
                Case "delbookmark.php"
                    missing = Need(q, "id")
                    If missing Is Nothing Then
                        For Each l In AllLists("bookmarks")
                            RemoveWhere(l, Function(x) S(x, "id") = Arg(q, "id"))
                        Next
                    End If
                Case "delbookmarkbytype.php"
                    missing = Need(q, "username", "type")
                    If missing Is Nothing Then RemoveWhere(List(u, "bookmarks"), Function(x) S(x, "bmtype") = Arg(q, "type"))

                ' ----- playlist -----
                Case "getplaylist.php"
                    missing = Need(q, "username")
                    If missing Is Nothing Then answer = List(u, "playlist")
                    changed = False
                Case "addplaylist.php"
                    missing = Need(q, "username", "playid", "type", "streamid")
                    If missing Is Nothing AndAlso Not List(u, "playlist").Any(Function(x) S(x, "playid") = Arg(q, "playid")) Then
                        List(u, "playlist").Add(New JObject From {
                            {"playid", Arg(q, "playid")}, {"playtype", Arg(q, "type")}, {"playdesc", Arg(q, "desc")},
                            {"streamid", Arg(q, "streamid")}, {"streamext", Arg(q, "ext")},
                            {"created", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")}})
                    End If
                Case "delplaylist.php"
                    If Arg(q, "playid") <> "" Then
                        Dim ids = Arg(q, "playid").Split("_"c)
                        For Each l In AllLists("playlist")
                            RemoveWhere(l, Function(x) ids.Contains(S(x, "playid")))
                        Next
                    ElseIf u <> "" Then
                        List(u, "playlist").Clear()
                    Else
                        missing = "playid"
                    End If

                ' ----- schedules (times as the app sends them, see Generic.TimeToUnix) -----
                Case "getuserschedule.php"
                    missing = Need(q, "username")
                    If missing Is Nothing Then answer = New JArray(List(u, "schedules").OrderBy(Function(x) Val(S(x, "recstarttime"))))
                    changed = False
                Case "addschedule.php"
                    missing = Need(q, "username", "scheduleid", "streamid", "recstarttime", "recstoptime")
                    If missing Is Nothing Then
                        RemoveWhere(List(u, "schedules"), Function(x) S(x, "scheduleid") = Arg(q, "scheduleid"))
                        List(u, "schedules").Add(New JObject From {
                            {"scheduleid", Arg(q, "scheduleid")}, {"recstarttime", Arg(q, "recstarttime")},
                            {"recstoptime", Arg(q, "recstoptime")}, {"channelname", Arg(q, "channelname")},
                            {"hostname", Arg(q, "hostname")}, {"streamid", Arg(q, "streamid")},
                            {"progname", Arg(q, "progname")}, {"postaction", "0"}})
                    End If
                Case "updateschedulev2.php"
                    missing = Need(q, "username", "scheduleid", "recstarttime", "recstoptime")
                    If missing Is Nothing Then
                        Dim item = List(u, "schedules").FirstOrDefault(Function(x) S(x, "scheduleid") = Arg(q, "scheduleid"))
                        If item Is Nothing Then Return SendText(ctx, 404, "No such schedule", "text/plain")
                        item("recstarttime") = Arg(q, "recstarttime")
                        item("recstoptime") = Arg(q, "recstoptime")
                        If Arg(q, "postaction") <> "" Then item("postaction") = Arg(q, "postaction")
                    End If
                Case "delbatchschedules.php"
                    missing = Need(q, "in")
                    If missing Is Nothing Then
                        Dim ids = Arg(q, "in").Split("_"c)
                        For Each l In AllLists("schedules")
                            RemoveWhere(l, Function(x) ids.Contains(S(x, "scheduleid")))
                        Next
                    End If
                Case "getstreamidfromhash.php"
                    missing = Need(q, "username", "hashcode")
                    If missing Is Nothing Then answer = New JArray(List(u, "schedules").Where(Function(x) S(x, "scheduleid") = Arg(q, "hashcode")).Select(
                        Function(x) New JObject From {{"streamid", x("streamid")}, {"progname", x("progname")}}))
                    changed = False

                ' ----- alerts (codes R001 to R005 from the alerting module) -----
                Case "addalert.php"
                    missing = Need(q, "username", "code")
                    If missing Is Nothing Then
                        List(u, "alerts").Add(New JObject From {
                            {"alertid", NextId()}, {"alertcode", Arg(q, "code")}, {"alerttext", Arg(q, "text")},
                            {"created", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")}, {"alertread", "0"}})
                    End If
                Case "getalertnumber.php"
                    missing = Need(q, "username")
                    If missing Is Nothing Then Return SendText(ctx, 200, List(u, "alerts").Where(Function(x) S(x, "alertread") = "0").Count().ToString(), "text/plain")
                Case "getalerts.php"
                    missing = Need(q, "username")
                    If missing Is Nothing Then answer = New JArray(List(u, "alerts").OrderByDescending(Function(x) CInt(S(x, "alertid"))))
                    changed = False
                Case "readallalerts.php"
                    missing = Need(q, "username")
                    If missing Is Nothing Then
                        For Each x In List(u, "alerts")
                            x("alertread") = "1"
                        Next
                    End If

                Case Else
                    Return SendText(ctx, 404, "Not Found", "text/plain")
            End Select

            If missing IsNot Nothing Then Return SendText(ctx, 400, "Missing " & missing, "text/plain")
            If answer IsNot Nothing Then Return SendJson(ctx, answer)
            If changed Then Save()
            Return SendText(ctx, 200, "OK", "text/plain")
        End SyncLock
    End Function

    ' The first of the keys the query lacks (or leaves empty), Nothing when it has them all.
    Private Function Need(q As Dictionary(Of String, String), ParamArray keys As String()) As String
        Return keys.FirstOrDefault(Function(k) Arg(q, k) = "")
    End Function

    ' Programmes of the panel's EPG not yet ended whose title (querytype "title") or description
    ' ("progdesc") holds the text; "^" in the query stands for an apostrophe, and apostrophes are sent
    ' back as "^" (epgsearch.replaceChars turns them back). Times are unix as the app reads them.
    Private Function EpgQuery(text As String, type As String) As JArray
        Dim result As New JArray
        text = text.Replace("^", "'").Trim()
        If text = "" Then Return result
        Dim now = DateTime.Now
        Dim found = Panel.Programmes().Where(Function(p) p.Stop > now AndAlso
            If(type = "progdesc", p.Description, p.Title).IndexOf(text, StringComparison.OrdinalIgnoreCase) >= 0)
        For Each p In found.OrderBy(Function(x) x.Start).Take(CInt(Settings("epgsearch_limit")))
            result.Add(New JObject From {
                {"id", p.Id}, {"startdatetime", AppUnix(p.Start).ToString()}, {"stopdatetime", AppUnix(p.Stop).ToString()},
                {"title", p.Title.Replace("'", "^")}, {"progdesc", p.Description.Replace("'", "^")}, {"channelgroup", p.Channel}})
        Next
        Return result
    End Function

End Module
