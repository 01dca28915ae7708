Imports Newtonsoft.Json.Linq
Imports System.Threading
Imports System.IO
Imports LibVLCSharp.Shared

''' <summary>
''' Returns the whole response body as one string, or Nothing when creating the request, sending it
''' or reading the body throws. A non-success HTTP status raises a WebException from GetResponse, so
''' it also yields Nothing. Callers test the result with &lt;&gt; Nothing, and VB treats Nothing and
''' "" as equal when comparing strings, so an empty body is handled the same as a failure.
''' </summary>
Module Generic
    Public Function getWebRequest(url As String)
        Dim response As System.Net.HttpWebResponse = Nothing
        Try
            Dim request As System.Net.HttpWebRequest = System.Net.HttpWebRequest.Create(New Uri(url))
            ' Timeout is in milliseconds: 300000 ms is five minutes of waiting for a response.
            request.Timeout = 300000
            request.Method = "GET"
            response = request.GetResponse()
            Dim responseStream As Stream = response.GetResponseStream()
            Dim readStream As New StreamReader(responseStream)
            Dim strContents As String = readStream.ReadToEnd()
            readStream.Close()
            response.Close()
            readStream.Dispose()
            response.Dispose()
            Return strContents
        Catch exp As Exception
            ' Reached when GetResponse succeeded but reading the body failed, so the open response
            ' is still released; if the failure came earlier, response is still Nothing and
            ' nothing is closed.
            If response IsNot Nothing Then response.Close()
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Converts a count of seconds since 1 Jan 1970 into a DateTime. Val parses only the leading
    ''' numeric part, so "86400" and "86400abc" both give 2 Jan 1970 00:00, and a non-numeric string
    ''' gives 0, the epoch itself. The literal base date has an unspecified Kind, so
    ''' IsDaylightSavingTime judges the result against the local time zone, and an hour is added
    ''' when it falls in daylight saving time.
    ''' </summary>
    Public Function UnixToTime(strUnixTime As String) As DateTime
        Dim dteConverted As DateTime
        dteConverted = DateAdd(DateInterval.Second, Val(strUnixTime), #1/1/1970#)
        If dteConverted.IsDaylightSavingTime Then
            dteConverted = DateAdd(DateInterval.Hour, 1, dteConverted)
        End If
        Return dteConverted
    End Function

    ''' <summary>
    ''' Inverse of UnixToTime: the hour added there for daylight-saving dates is taken off first, so
    ''' a value produced by UnixToTime comes back as its original seconds. DateDiff returns a Long
    ''' that is converted implicitly to the String result; 2 Jan 1970 00:00 outside daylight saving
    ''' gives "86400".
    ''' </summary>
    Public Function TimeToUnix(dteDate As DateTime) As String
        If dteDate.IsDaylightSavingTime Then
            dteDate = DateAdd(DateInterval.Hour, -1, dteDate)
        End If
        Return DateDiff(DateInterval.Second, #1/1/1970#, dteDate)
    End Function

    ''' <summary>
    ''' Matches the drive whose root name equals the first three characters of the recording folder
    ''' setting. For example, "D:\Recordings" gives "D:\", so the setting must hold at least three
    ''' characters. A folder path without a drive letter matches no drive, and the UNKNOWN text is
    ''' returned.
    ''' </summary>
    Public Function getFreeSpace()
        Dim Drives() As DriveInfo = DriveInfo.GetDrives()
        For Each d As DriveInfo In Drives
            If d.Name = My.Settings.recordingfolder.Substring(0, 3) Then
                ' AvailableFreeSpace is in bytes, and dividing by 1024 three times gives binary
                ' gigabytes with two decimals; for example, 53687091200 bytes becomes "50.00GB".
                Return "Free Space on drive: " & (d.AvailableFreeSpace / 1024 / 1024 / 1024).ToString("n2").ToString & "GB"
            End If
        Next
        Return "Free Space on drive: UNKNOWN"
    End Function

    ''' <summary>
    ''' Returns the last write time of the "1-cat" file as a string in the current culture's date
    ''' format, or "" when the file does not exist. That name is what getCategoryAndStreams produces
    ''' for source type 1 with suffix "cat".
    ''' </summary>
    Public Function getChannelFileDate() As String
        Dim strFileDate As String = ""
        If File.Exists(mainForm.strTmpPath & "1-cat") Then
            Dim info As New IO.FileInfo(mainForm.strTmpPath & "1-cat")
            strFileDate = info.LastWriteTime
        End If
        Return strFileDate
    End Function

    ''' <summary>
    ''' Opens the modal UpdateForm when the channel files are missing or were written before today;
    ''' otherwise it only shows their date. sender "SS" marks a call from the splash screen:
    ''' lblUpdateText's Tag is set to "SS" for UpdateForm to read, and log lines are written only
    ''' for that caller. sender is passed ByRef but never changed.
    ''' </summary>
    Public Sub channelFileDownloadRequired(ByRef sender As String)
        Dim strFileDate As String
        strFileDate = getChannelFileDate()
        ' getChannelFileDate returns "" for a missing file, and that equals Nothing under VB
        ' string comparison.
        If strFileDate = Nothing Then
            If sender = "SS" Then
                UpdateForm.lblUpdateText.Tag = "SS"
            Else
                UpdateForm.lblUpdateText.Tag = ""
            End If

            UpdateForm.ShowDialog()
        Else
            mainForm.tbLastRefresh.Text = strFileDate
            If sender = "SS" Then
                SplashScreen.writeToLog("INFO", "Channel Files Found (Dated: " & strFileDate & ")", 1)
            End If
            ' The date text is parsed back with the same culture that getChannelFileDate used to
            ' write it.
            Dim dteChannelDate As Date = strFileDate
            Dim shtDaysSince As Int16


            ' DateDiff with DateInterval.Day counts calendar-day boundaries crossed, not elapsed
            ' 24-hour periods. A file written at 23:59 yesterday gives 1 at 00:01 today and forces
            ' a refresh, while one written at 00:01 today gives 0 even at 23:59.
            shtDaysSince = DateDiff(DateInterval.Day, dteChannelDate, Now())
            If shtDaysSince > 0 Then
                If sender = "SS" Then
                    SplashScreen.writeToLog("INFO", "Channel Files Need Updating...", 0)
                End If
                If sender = "SS" Then
                    UpdateForm.lblUpdateText.Tag = "SS"
                Else
                    UpdateForm.lblUpdateText.Tag = ""
                End If

                UpdateForm.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Downloads one data set and saves it in the temp folder under the source type, a dash and the
    ''' suffix; for example, type 1 with suffix "cat" gives "1-cat", the file getChannelFileDate
    ''' checks. The file is overwritten because append is False. A Nothing or empty response leaves
    ''' any existing file untouched and shows a message. An exception while opening or writing the
    ''' file shows the connection message.
    ''' </summary>
    Public Sub getCategoryAndStreams(strUpdateURL As String, bytSourceType As Byte, strFileSuffix As String)
        Dim strSuccess As String

        Try
            strSuccess = getWebRequest(strUpdateURL)
            If strSuccess <> Nothing Then
                Using writer As System.IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(mainForm.strTmpPath & bytSourceType & "-" & strFileSuffix, False)
                    ' WriteLine adds a trailing line break, so a saved file always ends with one.
                    ' The populate methods reject data that is only vbCrLf, as well as Nothing or
                    ' "".
                    writer.WriteLine(strSuccess)
                End Using
            Else
                MsgBox("No Channel Data - Potential issue talking to server", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            End If
        Catch exp As Exception
            MsgBox("Unable to connect to the server, check your internet and try again or seek advice on the support channel", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the file's full text, or "" after a message when the file is absent or reading
    ''' throws, so callers always get a string. An "" result is then rejected by the emptiness
    ''' checks in the populate methods.
    ''' </summary>
    Public Function getChannelFile(strFile As String)
        Dim strContents As String = ""
        Try
            If File.Exists(strFile) Then
                strContents = File.ReadAllText(strFile)
            Else
                MsgBox("A channel file could not be loaded!  If this error persists it could be your AV or a works VPN etc", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                strContents = ""
            End If
            Return strContents
        Catch exp As Exception
            MsgBox("A channel file could not be read, try restarting the app and refreshing the Channel Files.", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Fills one category list chosen by strOption: "CMLH" and "CMCAT" target channelmanager,
    ''' "ADDM" targets addmanual, "LIVE" targets mainForm and "EPG" targets the EPG form; any other
    ''' option does nothing. The category data is mainForm.strLiveCategory, a JSON array of objects
    ''' with category_id and category_name. Each list item shows the name and keeps the id in Tag,
    ''' which populateLiveStreams later matches against.
    ''' </summary>
    Public Sub populateLiveCategories(strOption As String)
        Dim categoryList As JArray
        Select Case strOption
            Case "CMLH"
                ' "[]" is the empty favourites array; returning here leaves lvLockHide as it was.
                If mainForm.strFavourites = "[]" Then
                    Exit Sub
                End If
                categoryList = JArray.Parse(mainForm.strFavourites)
                For Each category In categoryList
                    ' Entries whose optiontype is not "F" are the lock and hide records. They are
                    ' appended in two columns, name and type, with optionid in Tag, and the list
                    ' is not cleared first. Names are stored in the form convertToFriendly
                    ' produces, so they are converted back for display.
                    If category.SelectToken("optiontype") <> "F" Then
                        channelmanager.lvLockHide.Items.Add(New ListViewItem({convertFromFriendly(category.SelectToken("name")), category.SelectToken("optiontype")})).Tag = category.SelectToken("optionid")
                    End If
                Next
                channelmanager.lvLockHide.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                ' Fixed widths of 250 and 50 pixels for the name and type columns replace the
                ' header-based autosize above.
                channelmanager.lvLockHide.Columns(0).Width = 250
                channelmanager.lvLockHide.Columns(1).Width = 50
                channelmanager.lvLockHide.Sorting = SortOrder.Ascending
                channelmanager.lvLockHide.Sort()
                Exit Sub
            Case "CMCAT"
                If mainForm.strLiveCategory IsNot Nothing AndAlso mainForm.strLiveCategory <> "" AndAlso mainForm.strLiveCategory <> vbCrLf Then
                    Try
                        categoryList = JArray.Parse(mainForm.strLiveCategory)
                        channelmanager.lvCategory.Items.Clear()

                        For Each category In categoryList
                            ' isLockedOrHidden is asked with "*" as the type, and any category it
                            ' reports True for is left out of the list.
                            If mainForm.isLockedOrHidden(category.SelectToken("category_id"), "*") = False Then
                                channelmanager.lvCategory.Items.Add(category.SelectToken("category_name")).Tag = category.SelectToken("category_id")
                            End If
                        Next
                    Catch exp As Exception
                        MsgBox("There was a problem trying to parse the Categories for LIVE on the Channel Manager", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                    End Try
                Else
                    MsgBox("LIVE Category file appears to be empty - try Refreshing Channels", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                End If
                channelmanager.lvCategory.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                ' Makes the single column fill the control: the list width minus 4 pixels and the
                ' vertical scrollbar width. For example, a 300-pixel list with a 17-pixel
                ' scrollbar gives 279. The same formula is used for every single-column list in
                ' this module.
                channelmanager.lvCategory.Columns(0).Width = channelmanager.lvCategory.Width - 4 - SystemInformation.VerticalScrollBarWidth
                channelmanager.lvCategory.Sorting = SortOrder.Ascending
                channelmanager.lvCategory.Sort()
                Exit Sub
            Case "ADDM"
                If mainForm.strLiveCategory IsNot Nothing AndAlso mainForm.strLiveCategory <> "" AndAlso mainForm.strLiveCategory <> vbCrLf Then
                    Cursor.Current = Cursors.Default

                    Try
                        categoryList = JArray.Parse(mainForm.strLiveCategory)
                        addmanual.lvCategory.Items.Clear()

                        For Each category In categoryList
                            If mainForm.isLockedOrHidden(category.SelectToken("category_id"), "*") = False Then
                                addmanual.lvCategory.Items.Add(category.SelectToken("category_name")).Tag = category.SelectToken("category_id")
                            End If
                        Next
                    Catch exp As Exception
                        MsgBox("There was a problem trying to parse the Categories for LIVE on the Add Manual screen", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                    End Try
                Else
                    MsgBox("LIVE Category file appears to be empty - try Refreshing Channels", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                End If
                addmanual.lvCategory.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                addmanual.lvCategory.Columns(0).Width = addmanual.lvCategory.Width - 4 - SystemInformation.VerticalScrollBarWidth
                addmanual.lvCategory.Sorting = SortOrder.Ascending
                addmanual.lvCategory.Sort()
                ' The "FAV" pseudo-category is added after the first sort, and the list is sorted
                ' again so it takes its place among the real categories. It is added even when the
                ' category data was empty or failed to parse.
                addmanual.lvCategory.Items.Add("** Favourites **").Tag = "FAV"
                addmanual.lvCategory.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                addmanual.lvCategory.Columns(0).Width = addmanual.lvCategory.Width - 4 - SystemInformation.VerticalScrollBarWidth
                addmanual.lvCategory.Sorting = SortOrder.Ascending
                addmanual.lvCategory.Sort()
                Cursor.Current = Cursors.Default
                Exit Sub
            Case "LIVE"
                If mainForm.strLiveCategory IsNot Nothing AndAlso mainForm.strLiveCategory <> "" AndAlso mainForm.strLiveCategory <> vbCrLf Then
                    Try
                        categoryList = JArray.Parse(mainForm.strLiveCategory)
                        mainForm.lvCategory.Items.Clear()
                        Cursor.Current = Cursors.WaitCursor

                        ' The hidden indicator is reset before the loop and turned on when at
                        ' least one category is reported hidden ("H"). Those hidden categories are
                        ' skipped, not listed.
                        mainForm.imgHidden.Visible = False
                        For Each category In categoryList
                            If mainForm.isLockedOrHidden(category.SelectToken("category_id"), "H") = True Then
                                mainForm.imgHidden.Visible = True
                            Else
                                mainForm.lvCategory.Items.Add(category.SelectToken("category_name")).Tag = category.SelectToken("category_id")
                            End If
                        Next
                    Catch exp As Exception
                        MsgBox("There was a problem trying to parse the Categories for LIVE", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                    End Try
                Else
                    MsgBox("LIVE Category file appears to be empty - try Refreshing Channels", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                End If
                ' Added even when parsing failed, so the main category list always offers
                ' Favourites. The count label includes it; for example, 12 visible categories give
                ' "Categories: 13".
                mainForm.lvCategory.Items.Add("** Favourites **").Tag = "FAV"
                mainForm.lvCategory.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                mainForm.lvCategory.Columns(0).Width = mainForm.lvCategory.Width - 4 - SystemInformation.VerticalScrollBarWidth
                mainForm.lvCategory.Sorting = SortOrder.Ascending
                mainForm.lvCategory.Sort()
                mainForm.lblCategories.Text = "Categories: " & mainForm.lvCategory.Items.Count
                Cursor.Current = Cursors.Default
                Exit Sub
            Case "EPG"
                If mainForm.strLiveCategory IsNot Nothing AndAlso mainForm.strLiveCategory <> "" AndAlso mainForm.strLiveCategory <> vbCrLf Then
                    Try
                        categoryList = JArray.Parse(mainForm.strLiveCategory)
                        EPG.lvCategory.Items.Clear()
                        Cursor.Current = Cursors.WaitCursor
                        For Each category In categoryList
                            If mainForm.isLockedOrHidden(category.SelectToken("category_id"), "H") = True Then
                                ' Hidden categories found while filling the EPG form turn on the
                                ' indicator on mainForm; this branch does not reset that indicator
                                ' first.
                                mainForm.imgHidden.Visible = True
                            Else
                                EPG.lvCategory.Items.Add(category.SelectToken("category_name")).Tag = category.SelectToken("category_id")
                            End If
                        Next
                    Catch exp As Exception
                        MsgBox("There was a problem trying to parse the Categories for LIVE", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                    End Try
                Else
                    MsgBox("LIVE Category file appears to be empty - try Refreshing Channels", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                End If
                EPG.lvCategory.Items.Add("** Favourites **").Tag = "FAV"
                EPG.lvCategory.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                EPG.lvCategory.Columns(0).Width = EPG.lvCategory.Width - 4 - SystemInformation.VerticalScrollBarWidth
                EPG.lvCategory.Sorting = SortOrder.Ascending
                EPG.lvCategory.Sort()
                Cursor.Current = Cursors.Default
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Fills a channel list. category is either a favourites selector ("FAV", "CMFAV", "ADDMFAV")
    ''' or a category_id matched against mainForm.StrLiveStream. For "FAV" and for plain ids, sender
    ''' picks the form ("MAIN", "CMCAT", "ADDM", "EPG"); any other sender does nothing. Favourites
    ''' items keep optionid in Tag, while category items keep stream_id. Nothing is filled unless
    ''' live stream data is present, even for favourites.
    ''' </summary>
    Public Sub populateLiveStreams(category As String, sender As String)
        Dim StreamList As JArray

        If mainForm.StrLiveStream IsNot Nothing AndAlso mainForm.StrLiveStream <> "" AndAlso mainForm.StrLiveStream <> vbCrLf Then
            ' Parsed before the Select, although the favourites cases replace StreamList with the
            ' favourites array below.
            StreamList = JArray.Parse(mainForm.StrLiveStream)
            Cursor.Current = Cursors.WaitCursor
            Select Case category
                Case "FAV"
                    ' Called before strFavourites is read, in each of the three favourites cases.
                    mainForm.getFaveLockHide()
                    If mainForm.strFavourites = "[]" Then
                        ' Exit Select still reaches the cursor reset at the end of the method.
                        Exit Select
                    End If
                    If sender <> "EPG" Then
                        mainForm.lvStream.Items.Clear()
                        StreamList = JArray.Parse(mainForm.strFavourites)
                        For Each StreamObject In StreamList
                            ' Only favourite records ("F") are listed here. Lock and hide records
                            ' share the same array and are shown by the "CMLH" option of
                            ' populateLiveCategories.
                            If StreamObject.SelectToken("optiontype") = "F" Then
                                mainForm.lvStream.Items.Add(convertFromFriendly(StreamObject.SelectToken("name"))).Tag = StreamObject.SelectToken("optionid")
                            End If
                        Next
                        mainForm.lvStream.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                        mainForm.lvStream.Columns(0).Width = mainForm.lvStream.Width - 4 - SystemInformation.VerticalScrollBarWidth
                        mainForm.lvStream.Sort()
                    Else
                        EPG.lvChannels.Items.Clear()
                        ' The programme list is emptied together with the channel list whenever
                        ' the EPG channels are refilled.
                        EPG.lvEPG.Items.Clear()
                        StreamList = JArray.Parse(mainForm.strFavourites)
                        For Each StreamObject In StreamList
                            If StreamObject.SelectToken("optiontype") = "F" Then
                                EPG.lvChannels.Items.Add(convertFromFriendly(StreamObject.SelectToken("name"))).Tag = StreamObject.SelectToken("optionid")
                            End If
                        Next
                        EPG.lvChannels.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                        EPG.lvChannels.Columns(0).Width = EPG.lvChannels.Width - 4 - SystemInformation.VerticalScrollBarWidth
                        EPG.lvChannels.Sort()
                    End If
                Case "CMFAV"
                    mainForm.getFaveLockHide()
                    If mainForm.strFavourites = "[]" Then
                        Exit Select
                    End If
                    StreamList = JArray.Parse(mainForm.strFavourites)
                    For Each StreamObject In StreamList
                        ' And always evaluates both sides, so isLockedOrHidden is called for every
                        ' record, favourite or not. Favourites whose category_id is reported True
                        ' for type "F" are omitted. lvFavourites is not cleared before appending.
                        If (StreamObject.SelectToken("optiontype") = "F" And mainForm.isLockedOrHidden(StreamObject.SelectToken("category_id"), "F") = False) Then
                            channelmanager.lvFavourites.Items.Add(convertFromFriendly(StreamObject.SelectToken("name"))).Tag = StreamObject.SelectToken("optionid")
                        End If
                    Next
                    channelmanager.lvFavourites.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                    channelmanager.lvFavourites.Columns(0).Width = channelmanager.lvFavourites.Width - 4 - SystemInformation.VerticalScrollBarWidth
                Case "ADDMFAV"
                    ' Unlike "CMFAV", this list is cleared before the favourites check, so an
                    ' empty favourites array leaves it empty.
                    addmanual.lvChannels.Items.Clear()
                    mainForm.getFaveLockHide()
                    If mainForm.strFavourites = "[]" Then
                        Exit Select
                    End If
                    StreamList = JArray.Parse(mainForm.strFavourites)
                    For Each StreamObject In StreamList
                        If (StreamObject.SelectToken("optiontype") = "F" And mainForm.isLockedOrHidden(StreamObject.SelectToken("category_id"), "F") = False) Then
                            addmanual.lvChannels.Items.Add(convertFromFriendly(StreamObject.SelectToken("name"))).Tag = StreamObject.SelectToken("optionid")
                        End If
                    Next
                    addmanual.lvChannels.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                    addmanual.lvChannels.Columns(0).Width = addmanual.lvChannels.Width - 4 - SystemInformation.VerticalScrollBarWidth
                Case Else
                    Select Case sender
                        Case "MAIN"
                            mainForm.lvStream.Items.Clear()
                            For Each StreamObject In StreamList
                                ' Only streams whose category_id equals the given id string are
                                ' listed.
                                If StreamObject.SelectToken("category_id") = category Then
                                    mainForm.lvStream.Items.Add(StreamObject.SelectToken("name")).Tag = StreamObject.SelectToken("stream_id")
                                End If
                            Next
                            mainForm.lvStream.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                            mainForm.lvStream.Columns(0).Width = mainForm.lvStream.Width - 4 - SystemInformation.VerticalScrollBarWidth
                            mainForm.lvStream.Sort()
                            mainForm.lblChannels.Text = "Channels:  " & mainForm.lvStream.Items.Count
                        Case "CMCAT"
                            channelmanager.lvChannels.Items.Clear()
                            For Each StreamObject In StreamList
                                If StreamObject.SelectToken("category_id") = category Then
                                    channelmanager.lvChannels.Items.Add(StreamObject.SelectToken("name")).Tag = StreamObject.SelectToken("stream_id")
                                End If
                            Next
                            channelmanager.lvChannels.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                            channelmanager.lvChannels.Columns(0).Width = channelmanager.lvChannels.Width - 4 - SystemInformation.VerticalScrollBarWidth
                            channelmanager.lvChannels.Sort()
                        Case "ADDM"
                            addmanual.lvChannels.Items.Clear()
                            For Each StreamObject In StreamList
                                If StreamObject.SelectToken("category_id") = category Then
                                    addmanual.lvChannels.Items.Add(StreamObject.SelectToken("name")).Tag = StreamObject.SelectToken("stream_id")
                                End If
                            Next
                            addmanual.lvChannels.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                            addmanual.lvChannels.Columns(0).Width = addmanual.lvChannels.Width - 4 - SystemInformation.VerticalScrollBarWidth
                            addmanual.lvChannels.Sort()
                        Case "EPG"
                            EPG.lvChannels.Items.Clear()
                            EPG.lvEPG.Items.Clear()
                            For Each StreamObject In StreamList
                                If StreamObject.SelectToken("category_id") = category Then
                                    EPG.lvChannels.Items.Add(StreamObject.SelectToken("name")).Tag = StreamObject.SelectToken("stream_id")
                                End If
                            Next
                            EPG.lvChannels.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
                            EPG.lvChannels.Columns(0).Width = EPG.lvChannels.Width - 4 - SystemInformation.VerticalScrollBarWidth
                            EPG.lvChannels.Sort()
                    End Select
            End Select
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Fills mainForm's category list from the series category JSON passed in. The "RA" item added
    ''' after the real genres is the marker populateSeriesStreams checks to list recent shows
    ''' instead of one genre. The genre count shown includes that item.
    ''' </summary>
    Public Sub populateSeriesCategories(strSeriesCat As String)
        Dim SeriesCategoryList As JArray
        If strSeriesCat IsNot Nothing AndAlso strSeriesCat <> "" AndAlso strSeriesCat <> vbCrLf Then

            SeriesCategoryList = JArray.Parse(strSeriesCat)
            mainForm.lvCategory.Items.Clear()
            Cursor.Current = Cursors.WaitCursor
            For Each category In SeriesCategoryList
                mainForm.lvCategory.Items.Add(category.SelectToken("category_name")).Tag = category.SelectToken("category_id")
            Next
            mainForm.lvCategory.Items.Add("** Recently Added **").Tag = "RA"
            mainForm.lvCategory.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            mainForm.lvCategory.Columns(0).Width = mainForm.lvCategory.Width - 4 - SystemInformation.VerticalScrollBarWidth
            mainForm.lvCategory.Sorting = SortOrder.Ascending
            mainForm.lvCategory.Sort()
            mainForm.lblCategories.Text = "Genres: " & mainForm.lvCategory.Items.Count
            Cursor.Current = Cursors.Default
        Else
            MsgBox("Series Category file appears to be empty - try Refreshing Channels", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
        End If
    End Sub

    ''' <summary>
    ''' Lists the shows of one genre, tagged with series_id. When the focused category item is "RA",
    ''' it lists the most recent shows instead. The RA test reads mainForm.lvCategory.FocusedItem,
    ''' so an item must have focus when this runs. The category argument is used only in the genre
    ''' branch.
    ''' </summary>
    Public Sub populateSeriesStreams(category As String)
        Dim StreamList As JArray
        If mainForm.strSeriesStream IsNot Nothing AndAlso mainForm.strSeriesStream <> "" AndAlso mainForm.strSeriesStream <> vbCrLf Then
            Cursor.Current = Cursors.WaitCursor
            StreamList = JArray.Parse(mainForm.strSeriesStream)
            mainForm.lvStream.Items.Clear()
            Dim streamId As String
            Dim idx As Integer = mainForm.lvCategory.FocusedItem.Index
            If (mainForm.lvCategory.Items(idx).Tag = "RA") Then
                Dim i As Int16 = 0
                ' Reverse walks the array from its last element. The counter check follows each
                ' add, so items are added for i = 0 through 99, at most 100 in total.
                For Each StreamObject In StreamList.Reverse()
                    streamId = StreamObject.SelectToken("series_id")
                    mainForm.lvStream.Items.Add(StreamObject.SelectToken("name")).Tag = streamId
                    If i = 99 Then
                        Exit For
                    Else
                        i = i + 1
                    End If
                Next
            Else
                For Each StreamObject In StreamList
                    If StreamObject.SelectToken("category_id") = category Then
                        streamId = StreamObject.SelectToken("series_id")
                        mainForm.lvStream.Items.Add(StreamObject.SelectToken("name")).Tag = streamId
                    End If
                Next
            End If
            ' Sorting reorders the list by name, so the recently-added selection is not shown in
            ' array order.
            mainForm.lvStream.Sort()
            mainForm.lvStream.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            mainForm.lvStream.Columns(0).Width = mainForm.lvStream.Width - 4 - SystemInformation.VerticalScrollBarWidth
            mainForm.lblChannels.Text = "Shows: " & mainForm.lvStream.Items.Count
            Cursor.Current = Cursors.Default
        Else
            MsgBox("Series Stream file appears to be empty - try Refreshing Channels", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
        End If
    End Sub

    ''' <summary>
    ''' Works like populateSeriesCategories but for movie categories. Item tags are category_id, and
    ''' "RA" marks the recently-added entry that populateMovieStreams checks.
    ''' </summary>
    Public Sub populateMovieCategories(strVODCat As String)
        Dim MovieCategoryList As JArray
        If strVODCat IsNot Nothing AndAlso strVODCat <> "" AndAlso strVODCat <> vbCrLf Then
            MovieCategoryList = JArray.Parse(strVODCat)
            mainForm.lvCategory.Items.Clear()
            Cursor.Current = Cursors.WaitCursor
            For Each category In MovieCategoryList
                mainForm.lvCategory.Items.Add(category.SelectToken("category_name")).Tag = category.SelectToken("category_id")
            Next
            mainForm.lvCategory.Items.Add("** Recently Added **").Tag = "RA"
            mainForm.lvCategory.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            mainForm.lvCategory.Columns(0).Width = mainForm.lvCategory.Width - 4 - SystemInformation.VerticalScrollBarWidth
            mainForm.lvCategory.Sorting = SortOrder.Ascending
            mainForm.lvCategory.Sort()
            mainForm.lblCategories.Text = "Genres: " & mainForm.lvCategory.Items.Count
            Cursor.Current = Cursors.Default
        Else
            MsgBox("Movie Category file appears to be empty - try Refreshing Channels", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
        End If
    End Sub

    ''' <summary>
    ''' Lists the movies of one category, or up to 100 from the end of the VOD array for the focused
    ''' "RA" item. Each Tag is the container extension, a space and the stream id, e.g. "mkv 1234",
    ''' and getSplitElement splits on that space to recover either part. As in
    ''' populateSeriesStreams, an item in lvCategory must have focus.
    ''' </summary>
    Public Sub populateMovieStreams(category As String)
        Dim StreamList As JArray
        If mainForm.strVodStream IsNot Nothing AndAlso mainForm.strVodStream <> "" AndAlso mainForm.strVodStream <> vbCrLf Then
            Cursor.Current = Cursors.WaitCursor
            StreamList = JArray.Parse(mainForm.strVodStream)
            mainForm.lvStream.Items.Clear()
            Dim streamId As String
            Dim streamExt As String
            Dim idx As Integer = mainForm.lvCategory.FocusedItem.Index
            If (mainForm.lvCategory.Items(idx).Tag = "RA") Then
                Dim i As Int16 = 0
                For Each StreamObject In StreamList.Reverse()
                    streamExt = StreamObject.SelectToken("container_extension")
                    streamId = StreamObject.SelectToken("stream_id")
                    ' A name that converts to "" equals Nothing in VB, so nameless entries are
                    ' skipped and do not count toward the 100.
                    If (StreamObject.SelectToken("name").ToString <> Nothing) Then
                        mainForm.lvStream.Items.Add(StreamObject.SelectToken("name")).Tag = streamExt & " " & streamId
                        If i = 99 Then
                            Exit For
                        Else
                            i = i + 1
                        End If
                    End If
                Next
            Else
                For Each StreamObject In StreamList
                    ' And evaluates both sides, so the name check runs for every entry, not only
                    ' those in the category.
                    If StreamObject.SelectToken("category_id") = category And StreamObject.SelectToken("name").ToString <> Nothing Then
                        streamExt = StreamObject.SelectToken("container_extension")
                        streamId = StreamObject.SelectToken("stream_id")
                        mainForm.lvStream.Items.Add(StreamObject.SelectToken("name")).Tag = streamExt & " " & streamId
                    End If
                Next
            End If
            mainForm.lvStream.Sort()
            mainForm.lvStream.AutoResizeColumns(ColumnHeaderAutoResizeStyle.HeaderSize)
            mainForm.lvStream.Columns(0).Width = mainForm.lvStream.Width - 4 - SystemInformation.VerticalScrollBarWidth
            mainForm.lblChannels.Text = "Movies: " & mainForm.lvStream.Items.Count
            Cursor.Current = Cursors.Default
        Else
            MsgBox("Movie Stream file appears to be empty - try Refreshing Channels", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
        End If
    End Sub

    ''' <summary>
    ''' Builds a playback URL for the source in mainForm.bytSelectedSource (1 live, 2 series, 3
    ''' movie): base, type folder, username, password, then id and extension. baseURL must end in
    ''' "/". Live uses the streamtype setting as its extension and ignores vodExt. For example,
    ''' source 3 with id "1234" and vodExt "mkv" ends in "movie/", the username, "/", the password
    ''' and "/1234.mkv". Any other source value returns Nothing.
    ''' </summary>
    Public Function generateURL(baseURL As String, streamId As String, vodExt As String)
        Dim strCompleteURL As String
        Select Case mainForm.bytSelectedSource
            Case 1
                strCompleteURL = baseURL & "live/" & My.Settings.username & "/" & My.Settings.password & "/" & streamId & "." & My.Settings.streamtype
            Case 2
                strCompleteURL = baseURL & "series/" & My.Settings.username & "/" & My.Settings.password & "/" & streamId & "." & vodExt
            Case 3
                strCompleteURL = baseURL & "movie/" & My.Settings.username & "/" & My.Settings.password & "/" & streamId & "." & vodExt
        End Select
        Return strCompleteURL
    End Function

    ''' <summary>
    ''' The URL is used exactly as given. A failed request and an exception both produce "{}", an
    ''' object with no properties, for which getNowByStreamId returns "".
    ''' </summary>
    Public Function getNowNext(updateURL As String) As String
        Dim strNowNext As String
        Dim strSuccess As String
        Try
            strSuccess = getWebRequest(updateURL)
            ' getWebRequest returns Nothing when the request fails; its callers parse a JSON object.
            strNowNext = If(strSuccess, "{}")
        Catch exp As Exception
            strNowNext = "{}"
        End Try
        Return strNowNext
    End Function

    ''' <summary>
    ''' Looks up a category name by id in the category JSON for the selected source (1 live, 2
    ''' series, 3 movie). It returns the category_name token of the first match. When no entry
    ''' matches, the function ends without a Return and its result is Nothing.
    ''' </summary>
    Public Function GetCategoryById(strId As String)
        Dim CategoryList As JArray

        Select Case mainForm.bytSelectedSource
            Case 1
                CategoryList = JArray.Parse(mainForm.strLiveCategory)
            Case 2
                CategoryList = JArray.Parse(mainForm.strSeriesCategory)
            Case 3
                CategoryList = JArray.Parse(mainForm.strVodCategory)
        End Select

        For Each category In CategoryList
            If category.SelectToken("category_id") = strId Then
                Return category.SelectToken("category_name")
            End If
        Next
    End Function

    Public Sub setEnd()
        ' Media.Duration is in milliseconds; for example, 5430000 ms is 1 h 30 min 30 s and shows
        ' "01:30:30". Player.Media must already be set.
        Dim span As TimeSpan = TimeSpan.FromMilliseconds(mainForm.Player.Media.Duration)
        mainForm.lblTotalTime.Text = $"{span.Hours:00}:{span.Minutes:00}:{span.Seconds:00}"
        mainForm.tbFPS.Text = mainForm.Player.Fps.ToString
        ' LibVLCSharp's Size fills its last two arguments by reference with the width and height
        ' of video output 0, so strXRes and strYRes are updated here before being shown.
        mainForm.Player.Size(0, mainForm.strXRes, mainForm.strYRes)
        mainForm.tbResolution.Text = mainForm.strXRes & " x " & mainForm.strYRes
    End Sub

    Public Function getAspectRatio() As String
        Dim strAspRatio As String

        ' Case Nothing also matches "", because VB compares strings with Nothing as empty text;
        ' both cases show "Default".
        Select Case My.Settings.aspectratio
            Case Nothing
                strAspRatio = "Default"
            Case Else
                strAspRatio = My.Settings.aspectratio
        End Select

        Return strAspRatio
    End Function

    Public Function getPIN()
        ' Returns the server's reply as text, or Nothing if the request fails.
        Return getWebRequest(mainForm.strSitePath & "/silkworm/php/getuserpin.php?username=" & My.Settings.username)
    End Function

    Public Sub setPIN()
        ' The reply is discarded, and the message appears once the request returns or fails.
        getWebRequest(mainForm.strSitePath & "/silkworm/php/setuserpin.php?username=" & My.Settings.username & "&pin=" & mainForm.strPIN)
        MsgBox("New PIN set", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
    End Sub

    ''' <summary>
    ''' Shows the pin form modally. ShowDialog blocks until the form closes, and then its pinValid
    ''' field decides the result.
    ''' </summary>
    Public Function PINRequest()
        pin.lblPinText.Text = "Enter your PIN"
        pin.ShowDialog()
        If pin.pinValid Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Resolves a schedule hash to a stream id and programme name in a two-element array, since Dim
    ''' (1) gives indices 0 and 1. An "[]" reply leaves both elements Nothing, and with several rows
    ''' the last one wins. Any other reply must be a JSON array of objects with streamid and
    ''' progname.
    ''' </summary>
    Public Function getStreamIdforHash(strHashcode)
        Dim strStreamDetails(1) As Object
        Dim strSuccess As String
        Dim ResponseList As JArray

        strSuccess = getWebRequest(mainForm.strSitePath & "/silkworm/php/getstreamidfromhash.php?username=" & My.Settings.username & "&hashcode=" & strHashcode)
        If strSuccess <> "[]" Then
            ResponseList = JArray.Parse(strSuccess)
            For Each StreamObject In ResponseList
                strStreamDetails(0) = StreamObject.SelectToken("streamid").ToString
                strStreamDetails(1) = StreamObject.SelectToken("progname").ToString
            Next
        End If

        Return strStreamDetails
    End Function

    ''' <summary>
    ''' Returns the title of the first programme in the short EPG reply for one stream (limit=1).
    ''' The reply is an object whose properties hold arrays of programme objects, and the first
    ''' object found ends the search. Titles are Base64 of UTF-8 text and are decoded, except "" and
    ''' "-", which are returned as they are. A reply with no programmes, including the "{}" from
    ''' getNowNext, gives "".
    ''' </summary>
    Public Function getNowByStreamId(strStream As String)
        Dim NowNextJson As String
        NowNextJson = getNowNext(mainForm.strAlphaURL & "player_api.php?username=" & My.Settings.username & "&password=" & My.Settings.password & "&action=get_short_epg&stream_id=" & strStream & "&limit=1")

        Dim nowNextEpg = JObject.Parse(NowNextJson)
        Dim strTitle As String
        For Each prop As JProperty In nowNextEpg.Children()
            For Each ch As JObject In prop.Values
                strTitle = ch("title")
                If strTitle <> "" And strTitle <> "-" Then
                    strTitle = System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(strTitle))
                End If
                Return strTitle
            Next
        Next
        Return ""
    End Function

    ''' <summary>
    ''' Replaces five characters with substitutes: space with "_", "&amp;" with "^", "'" with "!",
    ''' "+" with "~" and "#" with "£". For example, "Tom &amp; Jerry's" becomes "Tom_^_Jerry!s".
    ''' convertFromFriendly undoes this only for text that did not already hold a substitute, so
    ''' "a_b" comes back as "a b".
    ''' </summary>
    Public Function convertToFriendly(strString As String) As String
        strString = strString.Replace(" ", "_")
        strString = strString.Replace("&", "^")
        strString = strString.Replace("'", "!")
        strString = strString.Replace("+", "~")
        strString = strString.Replace("#", "£")
        Return strString
    End Function

    ''' <summary>
    ''' Exact reverse of convertToFriendly, used to display names read back from the favourites
    ''' data.
    ''' </summary>
    Public Function convertFromFriendly(strString As String) As String
        strString = strString.Replace("_", " ")
        strString = strString.Replace("^", "&")
        strString = strString.Replace("!", "'")
        strString = strString.Replace("~", "+")
        strString = strString.Replace("£", "#")
        Return strString
    End Function

    ''' <summary>
    ''' Win32 SetThreadExecutionState with ES_CONTINUOUS or ES_SYSTEM_REQUIRED keeps the system from
    ''' sleeping until the state is reset. sleepAllow resets it by passing ES_CONTINUOUS alone. The
    ''' state belongs to the calling thread, so both calls must come from the same thread.
    ''' </summary>
    Public Sub sleepDisallow()
        User32Interop.SetThreadExecutionState(User32Interop.EXECUTION_STATE.ES_CONTINUOUS Or User32Interop.EXECUTION_STATE.ES_SYSTEM_REQUIRED)
    End Sub

    Public Sub sleepAllow()
        User32Interop.SetThreadExecutionState(User32Interop.EXECUTION_STATE.ES_CONTINUOUS)
    End Sub

    ''' <summary>
    ''' Starts explorer.exe with the URL in double quotes, so spaces or "&amp;" stay within one
    ''' argument; the shell then opens it with the default handler.
    ''' </summary>
    Public Sub loadBrowser(url As String)
        System.Diagnostics.Process.Start("explorer.exe", String.Format("""{0}""", url))
    End Sub

    ''' <summary>
    ''' Applies the saved aspect choice to the player. "Fill" sets the ratio to the video view's
    ''' pixel size at the moment of the call; for example, 1280 by 720 gives "1280:720". Scale 0
    ''' lets the video follow the window size, while "Default" sets scale 1. Any setting not listed,
    ''' including "", leaves the player unchanged.
    ''' </summary>
    Public Sub setAspectRatio()
        Select Case My.Settings.aspectratio
            Case "Default"
                mainForm.Player.AspectRatio = "Default"
                mainForm.Player.Scale = 1
            Case "Fill"
                mainForm.Player.AspectRatio = mainForm.VideoView.Width & ":" & mainForm.VideoView.Height
                mainForm.Player.Scale = 0
            Case "Best Fit"
                mainForm.Player.AspectRatio = ""
                mainForm.Player.Scale = 0
            Case "16:9"
                mainForm.Player.AspectRatio = "16:9"
                mainForm.Player.Scale = 0
            Case "4:3"
                mainForm.Player.AspectRatio = "4:3"
                mainForm.Player.Scale = 0
        End Select
    End Sub

    ''' <summary>
    ''' True when the castdevices renderer list holds at least one item; the count is read
    ''' late-bound.
    ''' </summary>
    Public Function canCast() As Boolean
        If castdevices._rendererItems.count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the container_extension of the VOD entry whose stream_id equals the argument,
    ''' parsing the whole VOD JSON on each call. With no match, the result is Nothing.
    ''' </summary>
    Public Function getExtforMovie(strStreamId)
        Dim StreamList As JArray
        StreamList = JArray.Parse(mainForm.strVodStream)
        For Each StreamObject In StreamList
            If StreamObject.SelectToken("stream_id") = strStreamId Then
                Return CStr(StreamObject.SelectToken("container_extension"))
            End If
        Next
    End Function

    ''' <summary>
    ''' Returns True when the requested start and stop overlap no row in the recording schedule. It
    ''' returns False after a message at the first clash, or when stop comes before start. Rows
    ''' whose hash, the first space-separated word of the Tag, equals strHash are skipped, so an
    ''' edited recording is not compared with itself. Schedule columns 0 and 1 hold start and stop
    ''' text, which is converted to Date for each row.
    ''' </summary>
    Public Function isValidScheduleItem(strStartDateAndTime, strStopDateAndTime, strHash)
        Dim matchFound As Boolean
        Dim dteStart As Date
        Dim dteStop As Date
        Dim dteSchedStart As Date
        Dim dteSchedStop As Date
        Dim strCompareHash As String

        Dim scheduleItems = recordingmanager.lvSchedule.Items
        matchFound = True
        ' A stop earlier than the start is rejected before any schedule row is examined.
        If strStopDateAndTime < strStartDateAndTime Then
            MsgBox("Start Date & Time must be BEFORE Stop Date and Time", MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
            Return False
        End If
        For Each Item In scheduleItems
            ' Reset from the arguments for each row, so the one-second shift below does not carry
            ' over to later rows.
            dteStart = strStartDateAndTime
            dteStop = strStopDateAndTime
            dteSchedStart = Item.subitems(0).text
            dteSchedStop = Item.subitems(1).text
            ' Recordings that meet end to start are allowed. With an existing 20:00–21:00 row, a
            ' new 21:00–22:00 start becomes 21:00:01, which is after 21:00, so no clash is
            ' reported.
            If dteStart = dteSchedStop Then
                dteStart = dteStart.AddSeconds(1)
            End If

            ' A Tag of Nothing or "" is used as it is instead of being split, so such rows never
            ' match a non-empty strHash.
            If Item.tag <> Nothing Then
                strCompareHash = getSplitElement(Item.Tag, 0)
            Else
                strCompareHash = Item.tag
            End If
            If strCompareHash <> strHash Then

                ' Two closed ranges overlap exactly when each starts no later than the other ends.
                ' For example, 20:30–21:30 against 20:00–21:00 gives 20:30 <= 21:00 and 20:00 <=
                ' 21:30, which is a clash.
                If dteStart <= dteSchedStop AndAlso dteSchedStart <= dteStop Then
                    MsgBox("There is a clash as you're scheduled to record between " & dteSchedStart & " and " & dteSchedStop, MsgBoxStyle.ApplicationModal, "ValvaTro (Silkworm)")
                    matchFound = False
                    Exit For
                End If
            End If
        Next

        Return matchFound
    End Function

    ''' <summary>
    ''' Splits on single spaces and returns the zero-based element; for example, "mkv 1234" with
    ''' index 1 gives "1234". Consecutive spaces yield empty elements, and an index past the end
    ''' throws.
    ''' </summary>
    Public Function getSplitElement(strToSplit, intElement)
        Dim strMyArray() As String
        strMyArray = Split(strToSplit, " ")
        Return strMyArray(intElement)
    End Function

    ''' <summary>
    ''' Queues a schedule insert (mode "I") or update (any other mode) as a server script name plus
    ''' query in recordingmanager.lstInsertUpdateScheduleItems; no request is sent here. Insert mode
    ''' also adds the row to the schedule list at once, holding start, stop, channel and this
    ''' machine's name, with no Tag. Times go out as Unix seconds through TimeToUnix, and names go
    ''' through convertToFriendly.
    ''' </summary>
    Public Sub prepareInsertOrUpdate(strStartDateAndTime, strStopDateAndTime, strStreamId, strChannelName, strProgName, strHashcode, strMode, strPostAction)
        Dim intHash As Integer
        Dim strURL As String
        If strMode = "I" Then
            recordingmanager.lvSchedule.Items.Add(New ListViewItem({strStartDateAndTime, strStopDateAndTime, strChannelName, Environment.MachineName}))
        End If
        ' The schedule id is the hash code of a string that includes Now(), so the same inputs
        ' give a different id on each call. A negative hash is made positive.
        intHash = String.Concat(My.Settings.username, Now(), strStartDateAndTime, strStartDateAndTime, strChannelName, Environment.MachineName).GetHashCode
        If intHash < 0 Then
            intHash = -intHash
        End If
        ' A positive existing hash replaces the generated id, so updates address the recording
        ' already stored.
        If strHashcode > 0 Then intHash = strHashcode

        If strMode = "I" Then
            strURL = "addschedule.php?scheduleid=" & intHash & "&username=" & My.Settings.username & "&hostname=" & Environment.MachineName & "&streamid=" & strStreamId & "&channelname=" & convertToFriendly(strChannelName) & "&recstarttime=" & TimeToUnix(strStartDateAndTime) & "&recstoptime=" & TimeToUnix(strStopDateAndTime) & "&progname=" & convertToFriendly(strProgName)
        Else
            ' The update query carries only the id, user, times and post action; the stream,
            ' channel and programme name are not included.
            strURL = "updateschedulev2.php?scheduleid=" & intHash & "&username=" & My.Settings.username & "&recstarttime=" & TimeToUnix(strStartDateAndTime) & "&recstoptime=" & TimeToUnix(strStopDateAndTime) & "&postaction=" & strPostAction
        End If
        recordingmanager.lstInsertUpdateScheduleItems.Add(strURL)
    End Sub

    ''' <summary>
    ''' Rewrites the shared base URLs to match the usesecure setting: strAlphaURL switches scheme
    ''' and port between 8080 and 8443, while strSitePath switches only its scheme. Each Replace
    ''' changes nothing when a URL is already in the target form, so repeated calls give the same
    ''' result. With blnReturnText False it returns "", for callers that want only the rewrite.
    ''' </summary>
    Public Function IsSecure(blnReturnText As Boolean)
        If My.Settings.usesecure = True Then
            mainForm.strAlphaURL = mainForm.strAlphaURL.Replace("http:", "https:")
            mainForm.strAlphaURL = mainForm.strAlphaURL.Replace(":8080", ":8443")
            mainForm.strSitePath = mainForm.strSitePath.Replace("http:", "https:")
            If blnReturnText Then
                Return "Secure (HTTPS) mode"
            Else
                Return ""
            End If
        Else
            mainForm.strAlphaURL = mainForm.strAlphaURL.Replace("https:", "http:")
            mainForm.strAlphaURL = mainForm.strAlphaURL.Replace(":8443", ":8080")
            mainForm.strSitePath = mainForm.strSitePath.Replace("https:", "http:")
            If blnReturnText Then
                Return "Insecure (HTTP) mode"
            Else
                Return ""
            End If
        End If
    End Function

End Module
