Partial Public Class ePlay
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Writes the subtitle file that plays with SingleFile. It either copies a stored subtitle from
    ''' Fldr's subtitles folder or builds one from the title, friends' comments and upcoming
    ''' reminders. It must run while SingleFile still holds the video path, because PlayMovie and
    ''' PlayEpisode replace SingleFile with the playlist path straight after calling it.
    ''' </summary>
    Private Sub BuildSubs()

        ' ".mpeg" and ".divx" have four-letter extensions, so four characters are cut instead of
        ' three, and the dot stays in both cases. "D:\Films\Heat.mpeg" becomes
        ' "D:\Films\Heat.srt", and "D:\Films\Heat.avi" also becomes "D:\Films\Heat.srt".
        If SingleFile.ToLower.EndsWith(".mpeg") Or SingleFile.ToLower.EndsWith(".divx") Then
            subfile = SingleFile.Substring(0, SingleFile.Length - 4) & "srt"
        Else
            subfile = SingleFile.Substring(0, SingleFile.Length - 3) & "srt"
        End If

        ' The stored copy is looked up under the subtitle path with ProcessPath removed, so
        ' callers set ProcessPath to the file's folder first, as ClickPlayMovie does. Any .srt
        ' already beside the video is deleted first, because CopyFile without the overwrite
        ' argument throws when the target exists.
        If My.Computer.FileSystem.FileExists(Fldr & "subtitles\" & subfile.Replace(ProcessPath, "")) Then
            subPass = True
            If My.Computer.FileSystem.FileExists(subfile) Then Kill(subfile)
            My.Computer.FileSystem.CopyFile(Fldr & "subtitles\" & subfile.Replace(ProcessPath, ""), subfile)
        End If

        If Not subPass = True Then
            Dim sSub As String, lSub As Integer, sRate As String, i As Integer, a As Integer
            Dim strStartTime As String
            GetComments()
            GetReminders()
            subtitle = CurrTitle
            If My.Computer.FileSystem.FileExists(subfile) Then Kill(subfile)
            Dim SW As System.IO.StreamWriter = IO.File.CreateText(subfile)
            ' Lines use MicroDVD-style "{start frame}{end frame}text". The first line sets 30
            ' frames per second, so comments start at frame 300 (10 seconds) and each 150-frame
            ' span lasts 5 seconds.
            lSub = 300
            SW.WriteLine("{1}{1}30.000")

            Dim line, strUser As String
            ' A pending TVsub is shown for the first 250 frames together with the title. It is
            ' then cleared, so it appears in this build only. Without it, the title alone shows
            ' until frame 200.
            If Not TVsub = "" Then
                SW.WriteLine("{1}{250}" & TVsub)
                SW.WriteLine("{1}{250}" & "<font color=" & Chr(34) & "#FFCC00" & Chr(34) & ">e</font><font color=" & Chr(34) & "00ff00" & Chr(34) & ">Play</font><font color=" & Chr(34) & "ffcc00" & Chr(34) & ">:</font><font color=" & Chr(34) & "ffffff" & Chr(34) & "> " & subtitle & "</font>")
                TVsub = ""
            Else
                SW.WriteLine("{1}{200}" & "<font color=" & Chr(34) & "#FFCC00" & Chr(34) & ">e</font><font color=" & Chr(34) & "00ff00" & Chr(34) & ">Play</font><font color=" & Chr(34) & "ffcc00" & Chr(34) & ">:</font><font color=" & Chr(34) & "ffffff" & Chr(34) & "> " & subtitle & "</font>")
            End If


            ' Each item from GetComments is "name^flag^comment^rating". Both lines of one comment
            ' share a 150-frame span, and the next span starts right after: frames 300-449, then
            ' 450-599, and so on.
            While i < lstComments.Items.Count
                sRate = lstComments.Items.Item(i)
                sRate = sRate.Split("^"c)(3)
                ' Ratings 1 to 5 become "(Rated: n/5)" and 0 becomes empty. Any other text is
                ' shown unchanged.
                If sRate = "0" Then sRate = ""
                If sRate = "1" Then sRate = "(Rated: 1/5)"
                If sRate = "2" Then sRate = "(Rated: 2/5)"
                If sRate = "3" Then sRate = "(Rated: 3/5)"
                If sRate = "4" Then sRate = "(Rated: 4/5)"
                If sRate = "5" Then sRate = "(Rated: 5/5)"
                line = lstComments.Items.Item(i)
                Dim MyFontColor, MyFontColor2 As String
                MyFontColor = "<font color=" & Chr(34) & "#FFFFFF" & Chr(34) & ">"
                ' SubtitleText flattens and HTML-encodes the comment text, so a line break cannot
                ' split the subtitle line and "<" shows as text rather than markup.
                SW.WriteLine("{" & lSub & "}{" & lSub + 149 & "}" & MyFontColor & SubtitleText(line.Split("^"c)(2)) & "</font>")
                ' A flag of "F" colours the name line pink. Any other value colours it blue.
                If line.Split("^"c)(1) = "F" Then
                    MyFontColor2 = "<font color=" & Chr(34) & "#DE81B7" & Chr(34) & ">"
                Else
                    MyFontColor2 = "<font color=" & Chr(34) & "#66CCFF" & Chr(34) & ">"
                End If
                SW.WriteLine("{" & lSub & "}{" & lSub + 149 & "}" & MyFontColor2 & line.Split("^"c)(0) & ": " & sRate)
                lSub += 150

                i += 1
            End While

            ' This leaves a 1300-frame gap (about 43 seconds at 30 fps) before the reminders. With
            ' two comments lSub is 600 here, so the reminders start at frame 1900.
            lSub += 1300
            ' Field 1 is the days text from GetReminders, and past dates give negative counts such
            ' as "-3 days". Those items are marked "null" first and removed in a separate loop, so
            ' no removal shifts the indexes this loop is still walking.
            While a < lstRemndrs.Items.Count
                sSub = lstRemndrs.Items.Item(a)
                strStartTime = sSub.Split("^"c)(1)
                If strStartTime.StartsWith("-") Then
                    lstRemndrs.Items.Item(a) = "null"
                End If
                a += 1
            End While
            While lstRemndrs.Items.Contains("null")
                lstRemndrs.Items.Remove("null")
            End While
            ' The header shows for 100 frames. After it, each reminder gets 150 frames with two
            ' lines: its column 3 text, then field 0 (the date from GetReminders) with the days
            ' text in brackets.
            If lstRemndrs.Items.Count > 0 Then
                SW.WriteLine("{" & lSub & "}{" & lSub + 99 & "}" & "<font color=" & Chr(34) & "#FFCC00" & Chr(34) & ">e</font><font color=" & Chr(34) & "00ff00" & Chr(34) & ">Play</font><font color=" & Chr(34) & "ffcc00" & Chr(34) & ">:</font><font color=" & Chr(34) & "ffffff" & Chr(34) & "> Reminders...</font>")
                i = 0
                lSub = lSub + 100
                Dim strType As String
                While i < lstRemndrs.Items.Count
                    strUser = lstRemndrs.Items.Item(i)
                    strStartTime = strUser.Split("^"c)(1)
                    strType = strUser.Split("^"c)(2)
                    strUser = strUser.Split("^"c)(0)

                    SW.WriteLine("{" & lSub & "}{" & lSub + 149 & "}" & strType)
                    SW.WriteLine("{" & lSub & "}{" & lSub + 149 & "}" & strUser & " (" & strStartTime & ")")
                    lSub = lSub + 150
                    i += 1
                End While

            End If
            SW.Close()
        End If

        ' subPass is reset so the next call checks for a stored copy again instead of skipping
        ' generation.
        subPass = False
    End Sub

    ''' <summary>
    ''' Nothing gives an empty string. CRLF is replaced before lone CR and LF, so a Windows line
    ''' break becomes one space, not two.
    ''' </summary>
    Private Shared Function SubtitleText(ByVal text As String) As String
        If text Is Nothing Then Return ""
        Dim flat As String = text.Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ")
        Return System.Net.WebUtility.HtmlEncode(flat)
    End Function

    ''' <summary>
    ''' Fills lstComments for CurrTitle from the first PlayaFRNDS rows of dgvFriends, and only when
    ''' PlayaZD is set. Each friend's column 5 names their remote folder, which holds
    ''' "&lt;title&gt;.cmt" for the comment and "&lt;title&gt;.rat" for the rating.
    ''' </summary>
    Private Sub GetComments()
        lstComments.Items.Clear()
        Dim FriendComment As String, FriendRating As Integer, i As Integer
        If PlayaZD = True Then
            While i < PlayaFRNDS
                ' Any failure, including a missing remote file, gives an empty comment. The cache
                ' file is deleted after reading, so the next friend's DownloadFile, which does not
                ' overwrite, finds no file in its way.
                Try
                    My.Computer.Network.DownloadFile("ftp://ftp.charts.example/ePlay/playaz/" & dgvFriends.Item(5, i).Value & "/" & CurrTitle & ".cmt", Fldr & "cache\comment", "uploader@charts.example", "FTP_PASSWORD")
                    FriendComment = My.Computer.FileSystem.ReadAllText(Fldr & "cache\comment")
                    Kill(Fldr & "cache\comment")
                Catch ex As Exception
                    FriendComment = ""
                End Try

                Try
                    My.Computer.Network.DownloadFile("ftp://ftp.charts.example/ePlay/playaz/" & dgvFriends.Item(5, i).Value & "/" & CurrTitle & ".rat", Fldr & "cache\rating", "uploader@charts.example", "FTP_PASSWORD")
                    ' The text converts implicitly to Integer. Non-numeric text throws and the
                    ' rating becomes 0.
                    FriendRating = My.Computer.FileSystem.ReadAllText(Fldr & "cache\rating")
                    Kill(Fldr & "cache\rating")
                Catch ex As Exception
                    FriendRating = 0
                End Try
                ' A friend is listed only with a comment or a positive rating. The "^"-joined
                ' order here is the one BuildSubs splits.
                If Not FriendComment = "" Or FriendRating > 0 Then lstComments.Items.Add(dgvFriends.Item(0, i).Value & "^" & dgvFriends.Item(2, i).Value & "^" & FriendComment & "^" & FriendRating)
                i += 1
            End While
        End If
    End Sub

    ''' <summary>
    ''' Fills lstRemndrs with "date^days text^column 3" entries from dgvRemndrs when PlayaZE is set.
    ''' Past dates also pass the first test below, and BuildSubs drops them by their leading "-".
    ''' </summary>
    Private Sub GetReminders()
        Dim TimeNow As Date = Now
        lstRemndrs.Items.Clear()
        Dim DaysOut As String, FormatedDate As Date, i As Integer
        If PlayaZE = True Then
            ' The grid is sorted first, so lstRemndrs follows Column74 in ascending order.
            dgvRemndrs.Sort(Column74, System.ComponentModel.ListSortDirection.Ascending)
            While i < dgvRemndrs.Rows.Count
                FormatedDate = dgvRemndrs.Item(0, i).Value
                ' Annual reminders are moved into the current year. AddYears by the year
                ' difference gets there in one pass, so the inner loop runs once. A day that has
                ' already passed this year stays in this year and gets a negative count.
                If dgvRemndrs.Item(1, i).Value = "Annual" Then
                    Dim df As Boolean = False
                    If Not FormatedDate.Year = Now.Year Then
                        While df = False
                            FormatedDate = FormatedDate.AddYears(Now.Year - FormatedDate.Year)
                            If FormatedDate.Year = Now.Year Then df = True
                        End While
                    Else
                        df = True
                    End If
                End If

                ' DateDiff counts calendar days from today. 7 gives "1 week", 1 gives "Tomorrow"
                ' and 0 gives "Today!", and every other count reads "n days". Whole strings are
                ' compared, so "17 days" is not matched by "7 days".
                If TimeNow.AddDays(8) > FormatedDate Then
                    DaysOut = DateDiff(DateInterval.Day, My.Computer.Clock.LocalTime.Date, FormatedDate)
                    DaysOut += " days"
                    If DaysOut = "7 days" Then DaysOut = "1 week"
                    If DaysOut = "1 days" Then DaysOut = "Tomorrow"
                    If DaysOut = "0 days" Then DaysOut = "Today!"
                    lstRemndrs.Items.Add(FormatedDate & "^" & DaysOut & "^" & dgvRemndrs.Item(3, i).Value)
                End If

                ' This is an exact match with today's midnight plus 14 days, so only a date with
                ' no time part matches. Such a date is past the 8-day test, so the two tests never
                ' add the same reminder twice.
                If TimeNow.Date.AddDays(14) = FormatedDate Then
                    DaysOut = "2 weeks"
                    lstRemndrs.Items.Add(FormatedDate & "^" & DaysOut & "^" & dgvRemndrs.Item(3, i).Value)
                End If


                i += 1
            End While
        End If
    End Sub

    Private Sub dgvMovs_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvMovs.CellContentClick
        If IsANonHeaderButtonCell(e) Then ClickPlayMovie(e)
    End Sub

    ''' <summary>
    ''' Builds subtitles, writes a playlist, starts playback, then adds one play to the title's
    ''' all-time and monthly counters on the chart server.
    ''' </summary>
    Private Sub PlayMovie()
        BuildSubs()
        ' SecFldr's ePlay.m3u is rewritten on every play, and with EPLogo the logo clip comes
        ' first. SingleFile then points at the playlist, so everything after this uses the
        ' playlist, not the video.
        If EPLogo = True Then
            If My.Computer.FileSystem.FileExists(SecFldr & "ePlay.m3u") Then Kill(SecFldr & "ePlay.m3u")
            Dim SW2 As System.IO.StreamWriter = IO.File.CreateText(SecFldr & "ePlay.m3u")
            SW2.WriteLine("#EXTM3U")
            SW2.WriteLine(SecFldr & "eLogo.wmv")
            SW2.WriteLine(SingleFile)
            SW2.Close()
            SingleFile = SecFldr & "ePlay.m3u"
        Else
            If My.Computer.FileSystem.FileExists(SecFldr & "ePlay.m3u") Then Kill(SecFldr & "ePlay.m3u")
            Dim SW2 As System.IO.StreamWriter = IO.File.CreateText(SecFldr & "ePlay.m3u")
            SW2.WriteLine("#EXTM3U")
            SW2.WriteLine(SingleFile)
            SW2.Close()
            SingleFile = SecFldr & "ePlay.m3u"
        End If

        ' Without UseEPL, Process.Start opens the playlist in whatever program Windows associates
        ' with .m3u. Otherwise the embedded player is polled every 100 ms with DoEvents until it
        ' leaves the opening state, and then goes full screen if EPLful is set.
        If UseEPL = False Then
            System.Diagnostics.Process.Start(SingleFile)
        Else
            tabs.SelectTab(tabPlayer)
            wmp.URL = SingleFile
            wmp.currentPlaylist.name = "ePlay: " & CurrTitle
            While wmp.openState = WMPLib.WMPOpenState.wmposOpeningUnknownURL
                System.Threading.Thread.Sleep(100)
                Application.DoEvents()
            End While
            If EPLful = True Then
                wmp.fullScreen = True
            End If
        End If

        lblStatus.Text = "Updating ePlaya charts..."
        Application.DoEvents()

        Dim holder As Integer
        ' ":" is not allowed in Windows file names, so the local cache name uses "{colon}" and the
        ' remote path puts ":" back. CurrTitle keeps the "{colon}" form, so PlayaChart,
        ' IncrementUser and BuildPlaya see it.
        CurrTitle = CurrTitle.Replace(":", "{colon}")
        ' The remote counter file holds a number, which is read, incremented and written back. A
        ' failed download or non-numeric text goes to RestartCount along with the cache path.
        Try
            My.Computer.Network.DownloadFile("ftp://ftp.charts.example/ePlay/mcharts/" & CurrTitle.Replace("{colon}", ":"), Fldr & "cache\" & CurrTitle, "uploader@charts.example", "FTP_PASSWORD")
            holder = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & CurrTitle)
            holder += 1
            My.Computer.FileSystem.WriteAllText(Fldr & "cache\" & CurrTitle, holder, False)
        Catch ex As Exception
            RestartCount(ex, Fldr & "cache\" & CurrTitle)
        End Try

        ' The count is uploaded only if the cache file exists, and a failed upload deletes it. Any
        ' leftover is deleted afterwards, so the next DownloadFile to the same name does not
        ' throw.
        Try
            If My.Computer.FileSystem.FileExists(Fldr & "cache\" & CurrTitle) Then My.Computer.Network.UploadFile(Fldr & "cache\" & CurrTitle, "ftp://ftp.charts.example/ePlay/mcharts/" & CurrTitle.Replace("{colon}", ":"), "uploader@charts.example", "FTP_PASSWORD")
        Catch ex As Exception
            Kill(Fldr & "cache\" & CurrTitle)
        End Try
        If My.Computer.FileSystem.FileExists(Fldr & "cache\" & CurrTitle) Then Kill(Fldr & "cache\" & CurrTitle)

        Dim MonthFolder As String
        ' Monthly counters sit in a "year-month" folder with no zero padding, so March gives a
        ' folder ending in "-3". They follow the same download, increment and upload steps.
        MonthFolder = Now.Year & "-" & Now.Month
        Try
            My.Computer.Network.DownloadFile("ftp://ftp.charts.example/ePlay/mcharts/" & MonthFolder & "/" & CurrTitle.Replace("{colon}", ":"), Fldr & "cache\" & CurrTitle, "uploader@charts.example", "FTP_PASSWORD")
            holder = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & CurrTitle)
            holder += 1
            My.Computer.FileSystem.WriteAllText(Fldr & "cache\" & CurrTitle, holder, False)
        Catch ex As Exception
            RestartCount(ex, Fldr & "cache\" & CurrTitle)
        End Try

        Try
            If My.Computer.FileSystem.FileExists(Fldr & "cache\" & CurrTitle) Then My.Computer.Network.UploadFile(Fldr & "cache\" & CurrTitle, "ftp://ftp.charts.example/ePlay/mcharts/" & MonthFolder & "/" & CurrTitle.Replace("{colon}", ":"), "uploader@charts.example", "FTP_PASSWORD")
        Catch ex As Exception
            Kill(Fldr & "cache\" & CurrTitle)
        End Try
        If My.Computer.FileSystem.FileExists(Fldr & "cache\" & CurrTitle) Then Kill(Fldr & "cache\" & CurrTitle)
        PlayaChart()
        IncrementUser()

        ' Both flags are set to True after every play. BuildPlaya runs only when PlayaOL is set.
        ReqProUpW = True
        ReqProUpC = True
        If PlayaOL = True Then BuildPlaya()
        lblStatus.Text = "Ready"
    End Sub

    ''' <summary>
    ''' Column 16 plays the row's movie and column 15 opens the address in column 14. Clicks in
    ''' other columns do nothing.
    ''' </summary>
    Private Sub ClickPlayMovie(ByVal buttonClick As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim SaveAs As String
        If buttonClick.ColumnIndex = 16 Then
            SingleFile = dgvMovs.Item(0, buttonClick.RowIndex).Value
            CurrTitle = dgvMovs.Item(5, buttonClick.RowIndex).Value
            ' Column 17 gets the play time. The chosen colour is stored in column 20 as
            ' "color.Name": Color.ToString gives "Color [Red]", splitting at "[" gives "Red]", and
            ' removing "]" gives "color.Red". Load_mPath reads this back as record field 14 for
            ' GetSTRcolr.
            dgvMovs.Item(17, buttonClick.RowIndex).Value = Now
            GetCMBcolorM()
            dgvMovs.Item(5, buttonClick.RowIndex).Style.ForeColor = SelColr
            SaveAs = mkcWatchColM.SelectedColor.ToString
            SaveAs = "color." & SaveAs.Split("["c)(1)
            SaveAs = SaveAs.Replace("]", "")
            dgvMovs.Item(20, buttonClick.RowIndex).Value = SaveAs

            SaveAs = SingleFile & ".ePlay"
            SaveAs = SaveAs.Replace(CStr(dgvMovs.Item(1, buttonClick.RowIndex).Value), "")

            ' ProcessPath and SaveMovNum are set before SaveMovie, as in btnMovSave_Click.
            ' ProcessPath then stays set for BuildSubs, which strips it to find the stored
            ' subtitle.
            ProcessPath = dgvMovs.Item(1, buttonClick.RowIndex).Value
            SaveMovNum = buttonClick.RowIndex
            SaveMovie()

            ' The new row is filled through the last index before sorting, since the sort can move
            ' it.
            dgvHistory.Rows.Add(Now)
            dgvHistory.Item(1, dgvHistory.Rows.Count - 1).Value = CurrTitle
            dgvHistory.Item(2, dgvHistory.Rows.Count - 1).Value = dgvMovs.Item(6, buttonClick.RowIndex).Value
            dgvHistory.Item(3, dgvHistory.Rows.Count - 1).Value = "Movie: User"
            dgvHistory.Sort(Column29, System.ComponentModel.ListSortDirection.Descending)
            ' Opened in append mode, the log gets one "^"-separated entry per play, with four
            ' empty fields at the end and a vbCr terminator.
            My.Computer.FileSystem.WriteAllText(Fldr & "History.log", Now & "^" & CurrTitle & "^" & dgvMovs.Item(6, buttonClick.RowIndex).Value & "^" & "Movie: User" & "^^^^" & vbCr, True)
            WatchCount += 1

            PlayMovie()
            If PlayaOL = True Then BuildPlaya()
        End If

        If buttonClick.ColumnIndex = 15 Then
            ' A Nothing or empty column 14 is skipped, because Nothing equals "" in a Visual Basic
            ' string comparison.
            Dim IMDBadd As String = dgvMovs.Item(14, buttonClick.RowIndex).Value
            If Not IMDBadd = "" Then
                Process.Start(IMDBadd)
            End If
        End If
    End Sub

    Private Sub dgvTV_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTV.CellContentClick
        If IsANonHeaderButtonCellTV(e) Then ClickPlayEpisode(e)
    End Sub

    ''' <summary>
    ''' Mirrors PlayMovie but counts plays under tcharts. The chart counters are skipped when
    ''' CurrTitle is empty.
    ''' </summary>
    Private Sub PlayEpisode()
        BuildSubs()

        If EPLogo = True Then
            If My.Computer.FileSystem.FileExists(SecFldr & "ePlay.m3u") Then Kill(SecFldr & "ePlay.m3u")
            Dim SW2 As System.IO.StreamWriter = IO.File.CreateText(SecFldr & "ePlay.m3u")
            SW2.WriteLine("#EXTM3U")
            SW2.WriteLine(SecFldr & "eLogo.wmv")
            SW2.WriteLine(SingleFile)
            SW2.Close()
            SingleFile = SecFldr & "ePlay.m3u"
        Else
            If My.Computer.FileSystem.FileExists(SecFldr & "ePlay.m3u") Then Kill(SecFldr & "ePlay.m3u")
            Dim SW2 As System.IO.StreamWriter = IO.File.CreateText(SecFldr & "ePlay.m3u")
            SW2.WriteLine("#EXTM3U")
            SW2.WriteLine(SingleFile)
            SW2.Close()
            SingleFile = SecFldr & "ePlay.m3u"
        End If

        If UseEPL = False Then
            System.Diagnostics.Process.Start(SingleFile)
        Else
            tabs.SelectTab(tabPlayer)
            wmp.URL = SingleFile
            wmp.currentPlaylist.name = "ePlay: " & CurrTitle
            While wmp.openState = WMPLib.WMPOpenState.wmposOpeningUnknownURL
                System.Threading.Thread.Sleep(100)
                Application.DoEvents()
            End While
            If EPLful = True Then
                wmp.fullScreen = True
            End If
        End If
        lblStatus.Text = "Updating ePlaya charts..."
        Application.DoEvents()

        Dim holder As Integer
        ' A skipped episode has no TV Show, so it has no chart to count.
        If CurrTitle <> "" Then
            CurrTitle = CurrTitle.Replace(":", "{colon}")
            Try
                My.Computer.Network.DownloadFile("ftp://ftp.charts.example/ePlay/tcharts/" & CurrTitle.Replace("{colon}", ":"), Fldr & "cache\" & CurrTitle, "uploader@charts.example", "FTP_PASSWORD")
                holder = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & CurrTitle)
                holder += 1
                My.Computer.FileSystem.WriteAllText(Fldr & "cache\" & CurrTitle, holder, False)
            Catch ex As Exception
                RestartCount(ex, Fldr & "cache\" & CurrTitle)
            End Try

            Try
                If My.Computer.FileSystem.FileExists(Fldr & "cache\" & CurrTitle) Then My.Computer.Network.UploadFile(Fldr & "cache\" & CurrTitle, "ftp://ftp.charts.example/ePlay/tcharts/" & CurrTitle.Replace("{colon}", ":"), "uploader@charts.example", "FTP_PASSWORD")
            Catch ex As Exception
                If My.Computer.FileSystem.FileExists(Fldr & "cache\" & CurrTitle) Then Kill(Fldr & "cache\" & CurrTitle)
            End Try
            If My.Computer.FileSystem.FileExists(Fldr & "cache\" & CurrTitle) Then Kill(Fldr & "cache\" & CurrTitle)


            Dim MonthFolder As String
            MonthFolder = Now.Year & "-" & Now.Month
            Try
                My.Computer.Network.DownloadFile("ftp://ftp.charts.example/ePlay/tcharts/" & MonthFolder & "/" & CurrTitle.Replace("{colon}", ":"), Fldr & "cache\" & CurrTitle, "uploader@charts.example", "FTP_PASSWORD")
                holder = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & CurrTitle)
                holder += 1
                My.Computer.FileSystem.WriteAllText(Fldr & "cache\" & CurrTitle, holder, False)
            Catch ex As Exception
                RestartCount(ex, Fldr & "cache\" & CurrTitle)
            End Try

            Try
                If My.Computer.FileSystem.FileExists(Fldr & "cache\" & CurrTitle) Then My.Computer.Network.UploadFile(Fldr & "cache\" & CurrTitle, "ftp://ftp.charts.example/ePlay/tcharts/" & MonthFolder & "/" & CurrTitle.Replace("{colon}", ":"), "uploader@charts.example", "FTP_PASSWORD")
            Catch ex As Exception
                Kill(Fldr & "cache\" & CurrTitle)
            End Try
            If My.Computer.FileSystem.FileExists(Fldr & "cache\" & CurrTitle) Then Kill(Fldr & "cache\" & CurrTitle)
        End If
        PlayaChart()
        IncrementUser()

        ReqProUpW = True
        ReqProUpC = True
        If PlayaOL = True Then BuildPlaya()
        lblStatus.Text = "Ready"
    End Sub

End Class
