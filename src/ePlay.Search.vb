' Handles the search, play and history side of the main form. Text filters hide or show rows of
' the movie and TV grids, then recount the visible rows into a label. A click in column 15 of a TV
' row records the viewing in that row, the history grid and History.log, and then plays it; a
' random pick works through the visible movies until the user accepts one. When PlayaOL is set,
' PlayaChart adds one to two counters on an FTP server, one in a year-month folder and one
' all-time: each is downloaded to Fldr\cache, incremented and uploaded back, and RestartCount
' decides after a failed download whether to start at 1 or upload nothing. Shared form fields such
' as Fldr, Start, TotalMovs, FoundMovs, SingleFile and CurrTitle carry state between these methods
' and the rest of the form.
Imports AxWMPLib
Imports mkc_ColorCombobox
Imports System.Drawing.Color
Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the same download, increment and upload pass twice on one local cache file: first the
    ''' counter in this month's folder, then the all-time counter one level up. Each pass ends with
    ''' the cache file deleted, so the next pass and the next call start without it.
    ''' </summary>
    Private Sub PlayaChart()
        If PlayaOL = True Then
            Dim MonthFolder As String
            ' The month is not zero-padded, so March 2024 gives the folder name 2024-3, not
            ' 2024-03.
            MonthFolder = Now.Year & "-" & Now.Month
            ' A local file left by an earlier run would stop the download below.
            If My.Computer.FileSystem.FileExists(Fldr & "cache\" & PlayaSN) = True Then Kill(Fldr & "cache\" & PlayaSN)
            Try
                ' The local file is named after the screen name in the cache folder.
                My.Computer.Network.DownloadFile("ftp://ftp.mediacharts.example/ePlay/ucharts/" & MonthFolder & "/" & PlayaSN, Fldr & "cache\" & PlayaSN, "upload@mediacharts.example", "FTP_PASSWORD")
                Dim OriginalCount As Integer
                ' If the remote file is missing or its text is not a whole number, the Catch runs
                ' and the count restarts at 1; after any other failure nothing is uploaded.
                OriginalCount = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & PlayaSN)
                ' Example: a remote file holding 41 is read as 41 and written back as 42. Text too
                ' large for an Integer, or an increment past its maximum, raises
                ' OverflowException, which RestartCount treats as a failure and answers by
                ' deleting the file.
                OriginalCount = OriginalCount + 1
                ' False overwrites the downloaded text, so the file holds only the new count as
                ' plain digits.
                My.Computer.FileSystem.WriteAllText(Fldr & "cache\" & PlayaSN, OriginalCount, False)
            Catch ex As Exception
                RestartCount(ex, Fldr & "cache\" & PlayaSN)
            End Try
            Try
                ' Skipped when RestartCount has removed the file, which keeps a failed download
                ' from overwriting the server's count.
                If My.Computer.FileSystem.FileExists(Fldr & "cache\" & PlayaSN) Then My.Computer.Network.UploadFile(Fldr & "cache\" & PlayaSN, "ftp://ftp.mediacharts.example/ePlay/ucharts/" & MonthFolder & "/" & PlayaSN, "upload@mediacharts.example", "FTP_PASSWORD")
            Catch ex As Exception
                ' The count from a failed upload is dropped, not retried.
                Kill(Fldr & "cache\" & PlayaSN)
            End Try
            ' The local file must be gone before the second download. DownloadFile without the
            ' overwrite flag throws if the target exists, and that would skip the all-time count.
            ' The FileExists check also stops Kill from throwing when the upload Catch has already
            ' deleted the file.
            If My.Computer.FileSystem.FileExists(Fldr & "cache\" & PlayaSN) = True Then
                Kill(Fldr & "cache\" & PlayaSN)
            End If

            Try
                ' Same steps as the monthly pass, but the path has no month folder, so this
                ' counter keeps growing across months.
                My.Computer.Network.DownloadFile("ftp://ftp.mediacharts.example/ePlay/ucharts/" & PlayaSN, Fldr & "cache\" & PlayaSN, "upload@mediacharts.example", "FTP_PASSWORD")
                Dim OriginalCount As Integer
                OriginalCount = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & PlayaSN)
                OriginalCount = OriginalCount + 1
                My.Computer.FileSystem.WriteAllText(Fldr & "cache\" & PlayaSN, OriginalCount, False)
            Catch ex As Exception
                RestartCount(ex, Fldr & "cache\" & PlayaSN)
            End Try
            Try
                If My.Computer.FileSystem.FileExists(Fldr & "cache\" & PlayaSN) Then My.Computer.Network.UploadFile(Fldr & "cache\" & PlayaSN, "ftp://ftp.mediacharts.example/ePlay/ucharts/" & PlayaSN, "upload@mediacharts.example", "FTP_PASSWORD")
            Catch ex As Exception
                Kill(Fldr & "cache\" & PlayaSN)
            End Try
            ' No cache file is left behind, so the first FileExists check of the next call
            ' normally finds nothing.
            If My.Computer.FileSystem.FileExists(Fldr & "cache\" & PlayaSN) = True Then
                Kill(Fldr & "cache\" & PlayaSN)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Called when a chart counter could not be downloaded or read. A counter the server does not
    ''' have yet (FTP 550) or whose text is not a whole number restarts at 1 in CountFile. After any
    ''' other failure, such as a lost connection, CountFile is removed, so nothing is uploaded over
    ''' the server's count.
    ''' </summary>
    Private Shared Sub RestartCount(ByVal ex As Exception, ByVal CountFile As String)
        ' TryCast gives Nothing for any exception that is not a WebException. A WebException with
        ' no response fails the TypeOf test below and falls through to the delete branch.
        Dim Web As Net.WebException = TryCast(ex, Net.WebException)
        ' InvalidCastException comes from converting non-numeric text, such as an empty file, to
        ' Integer in PlayaChart. Status 550 means the server reports that the file is not there.
        If TypeOf ex Is InvalidCastException OrElse (Web IsNot Nothing AndAlso TypeOf Web.Response Is Net.FtpWebResponse AndAlso CType(Web.Response, Net.FtpWebResponse).StatusCode = Net.FtpStatusCode.ActionNotTakenFileUnavailable) Then
            ' Writes 1 without reading any remote value, so a new screen name's counter goes up as
            ' 1 on its first upload.
            My.Computer.FileSystem.WriteAllText(CountFile, "1", False)
        ElseIf My.Computer.FileSystem.FileExists(CountFile) Then
            Kill(CountFile)
        End If
    End Sub
    ''' <summary>
    ''' Handles a click on a TV grid cell. Column 15 plays the row's episode and records it, column
    ''' 14 opens the text in column 13, and any other column does nothing.
    ''' </summary>
    Private Sub ClickPlayEpisode(ByVal buttonClick As DataGridViewCellEventArgs)
        If buttonClick.ColumnIndex = 15 Then
            SingleFile = dgvTV(0, buttonClick.RowIndex).Value
            ProcessPath = dgvTV(1, buttonClick.RowIndex).Value
            CurrTitle = dgvTV(5, buttonClick.RowIndex).Value
            ' SingleFile becomes the full path: path Shows\Lost and file e01.avi give
            ' Shows\Lost\e01.avi.
            SingleFile = ProcessPath & "\" & SingleFile
            Dim EphInd As String
            EphInd = dgvTV(6, buttonClick.RowIndex).Value
            ' Column 17 takes the watch time and column 19 the colour name. Both are written
            ' before SaveShow runs for this row index.
            dgvTV.Item(17, buttonClick.RowIndex).Value = Now
            Dim indColor As String
            indColor = mkcWatchCol.SelectedColor.ToString
            ' A named colour prints as Color [Red], so splitting on [ and dropping ] gives
            ' color.Red. A colour without a name prints its A, R, G and B values, giving text like
            ' color.A=255, R=10, G=20, B=30.
            indColor = "color." & indColor.Split("[")(1)
            indColor = indColor.Replace("]", "")
            dgvTV(19, buttonClick.RowIndex).Value = indColor

            SaveTVNum = buttonClick.RowIndex
            SaveShow()
            Dim count As Integer = 5   ' colour the cells of columns 5 to 7
            ' SelColr is read only after GetCMBcolorT has been called, so the call must stay
            ' before the loop.
            GetCMBcolorT()
            While count < 8
                dgvTV(count, buttonClick.RowIndex).Style.ForeColor = SelColr
                count = count + 1
            End While
            '''''''''History Tracking 
            dgvHistory.Rows.Add(Now)
            ' Rows.Count - 1 addresses the row just added. The sort comes after every cell is
            ' filled, because sorting can move that row.
            dgvHistory.Item(1, dgvHistory.Rows.Count - 1).Value = CurrTitle & " - " & EphInd
            ' Column 8 of the TV grid is the Genre column in the filter map of txtTV_TextChanged.
            dgvHistory.Item(2, dgvHistory.Rows.Count - 1).Value = dgvTV.Item(8, buttonClick.RowIndex).Value
            dgvHistory.Item(3, dgvHistory.Rows.Count - 1).Value = "TV Show: User"
            dgvHistory.Item(8, dgvHistory.Rows.Count - 1).Value = CurrTitle
            Me.dgvHistory.Sort(Column29, System.ComponentModel.ListSortDirection.Descending)
            Try
                ' Appends one caret-separated record ended by a carriage return: time, title and
                ' episode, genre, source text, two empty fields, the title, and an empty last
                ' field. A failed write is ignored and playback still goes ahead.
                My.Computer.FileSystem.WriteAllText(Fldr & "History.log", Now & "^" & CurrTitle & " - " & EphInd & "^" & dgvTV.Item(8, buttonClick.RowIndex).Value & "^" & "TV Show: User" & "^^^" & CurrTitle & "^" + vbCr, True)
            Catch ex As Exception

            End Try
            WatchCount = WatchCount + 1
            ' The grid, history and WatchCount updates are all in place before PlayEpisode runs.
            PlayEpisode()
            If PlayaOL = True Then
                BuildPlaya()
            End If
        End If
        If buttonClick.ColumnIndex = 14 Then
            Dim IMDBURL As String
            IMDBURL = dgvTV(13, buttonClick.RowIndex).Value
            ' An empty cell skips the launch. A cell holding Nothing also reads as empty here,
            ' because VB string comparison treats Nothing as "".
            If IMDBURL <> "" Then
                Process.Start(IMDBURL)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Counts how many history rows share each value in column ColRef and lists the totals in
    ''' lstTemp; after sorting, the most frequent value comes last.
    ''' </summary>
    Private Sub AnalyseHist()
        lblStatus.Text = "Analysing history..."
        Application.DoEvents()

        Dim ResultsCount As Integer
        Dim CheckCount As Integer
        Dim IndCount As Integer
        ' Row 1 holds each distinct value and row 0 its count as text, with room for 100 distinct
        ' values in slots 0 to 99.
        Dim Searching(1, 99) As String
        Dim RefNum As String
        Dim OutNum As Integer
        Dim FoundDup As Boolean

        FoundDup = False
        Do Until CheckCount >= dgvHistory.Rows.Count
            ' A row with no value in the column is not counted.
            If dgvHistory(ColRef, CheckCount).Value & "" = "" Then CheckCount = CheckCount + 1 : Continue Do
            Dim IfDup As Integer
            IfDup = 0
            FoundDup = False
            ' Only the slots filled so far are compared.
            Do Until IfDup = ResultsCount
                ' The scan goes on after a match. IndCount ends on the last match, which is the
                ' only one, because each value is stored once.
                If dgvHistory(ColRef, CheckCount).Value = Searching(1, IfDup) Then
                    FoundDup = True
                    IndCount = IfDup
                End If
                IfDup = IfDup + 1
            Loop
            If FoundDup = False Then
                Searching(1, ResultsCount) = dgvHistory(ColRef, CheckCount).Value
                Searching(0, ResultsCount) = 1
                ResultsCount = ResultsCount + 1
            Else
                ' The count passes through String and Integer because the array is String: 3 is
                ' read, becomes 4 and is stored back as text.
                RefNum = Searching(0, IndCount)
                OutNum = RefNum
                OutNum = OutNum + 1
                Searching(0, IndCount) = OutNum
            End If
            CheckCount = CheckCount + 1
        Loop
        CheckCount = 0
        lstTemp.Items.Clear()
        Do Until CheckCount = ResultsCount
            Dim ReNum As Integer
            ReNum = Searching(0, CheckCount)
            ' Counts are padded to three digits so that the alphabetical sort of lstTemp orders by
            ' count: 7, 12 and 105 become 007, 012 and 105 and sort in numeric order.
            If ReNum > 99 Then
                lstTemp.Items.Add(Searching(0, CheckCount) & ":" & Searching(1, CheckCount))
            End If
            If ReNum > 9 And ReNum < 100 Then
                lstTemp.Items.Add("0" & Searching(0, CheckCount) & ":" & Searching(1, CheckCount))
            End If
            If ReNum < 10 Then
                lstTemp.Items.Add("00" & Searching(0, CheckCount) & ":" & Searching(1, CheckCount))
            End If
            CheckCount = CheckCount + 1
        Loop
        ' Sorting is switched on after all items are added, and the list sorts its items when
        ' Sorted becomes True.
        lstTemp.Sorted = True
        lblStatus.Text = "Ready"
    End Sub
    ''' <summary>
    ''' True only for a click on a button column below the header row, whose RowIndex is -1.
    ''' </summary>
    Private Function IsANonHeaderButtonCellHist(ByVal cellEvent As DataGridViewCellEventArgs) As Boolean
        If TypeOf dgvHistory.Columns(cellEvent.ColumnIndex) Is  _
               DataGridViewButtonColumn AndAlso _
               cellEvent.RowIndex <> -1 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Same test as IsANonHeaderButtonCellHist, applied to dgvRemndrs.
    ''' </summary>
    Private Function IsANonHeaderButtonCellrmnd(ByVal cellEvent As DataGridViewCellEventArgs) As Boolean
        If TypeOf dgvRemndrs.Columns(cellEvent.ColumnIndex) Is  _
               DataGridViewButtonColumn AndAlso _
               cellEvent.RowIndex <> -1 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Same test, applied to dgvMovs.
    ''' </summary>
    Private Function IsANonHeaderButtonCell(ByVal cellEvent As DataGridViewCellEventArgs) As Boolean
        If TypeOf dgvMovs.Columns(cellEvent.ColumnIndex) Is  _
               DataGridViewButtonColumn AndAlso _
               cellEvent.RowIndex <> -1 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Same test, applied to dgvPendFrnd.
    ''' </summary>
    Private Function IsANonHeaderButtonCellPF(ByVal cellEvent As DataGridViewCellEventArgs) As Boolean
        If TypeOf dgvPendFrnd.Columns(cellEvent.ColumnIndex) Is  _
               DataGridViewButtonColumn AndAlso _
               cellEvent.RowIndex <> -1 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Same test, applied to dgvFriends.
    ''' </summary>
    Private Function IsANonHeaderButtonCellF(ByVal cellEvent As DataGridViewCellEventArgs) As Boolean
        If TypeOf dgvFriends.Columns(cellEvent.ColumnIndex) Is  _
               DataGridViewButtonColumn AndAlso _
               cellEvent.RowIndex <> -1 Then
            Return True
        End If
        Return False
    End Function
    ''' <summary>
    ''' Same test, applied to dgvTV.
    ''' </summary>
    Private Function IsANonHeaderButtonCellTV(ByVal cellEvent As DataGridViewCellEventArgs) As Boolean
        If TypeOf dgvTV.Columns(cellEvent.ColumnIndex) Is  _
               DataGridViewButtonColumn AndAlso _
               cellEvent.RowIndex <> -1 Then
            Return True
        End If
        Return False
    End Function

    Private Sub UseEPlayerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseEPlayerToolStripMenuItem.Click
        ' Together the two tests copy Checked into UseEPL before the settings are saved.
        If UseEPlayerToolStripMenuItem.Checked = True Then
            UseEPL = True
        End If
        If UseEPlayerToolStripMenuItem.Checked = False Then
            UseEPL = False
        End If
        SaveSettings()
    End Sub
    Private Sub StartFullScreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartFullScreenToolStripMenuItem.Click
        ' Together the two tests copy Checked into EPLful before the settings are saved.
        If StartFullScreenToolStripMenuItem.Checked = True Then
            EPLful = True
        End If
        If StartFullScreenToolStripMenuItem.Checked = False Then
            EPLful = False
        End If
        SaveSettings()
    End Sub

    Private Sub btnTitAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTitAdd.Click
        ' Await is cleared only for a non-empty title. A blank one shows the error and leaves
        ' Await unchanged.
        If cmbTitAdd.Text <> "" Then
            Await = False
        Else
            MsgBox("Title can not be blank !", MsgBoxStyle.Critical, "Stop being lazy !")
        End If
    End Sub

    Private Sub UnlockCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnlockCodeToolStripMenuItem.Click
        ' DND is loaded from Ucode before EncryptCode runs, and the box shows DND afterwards, so
        ' these three steps must keep this order.
        DND = Ucode
        EncryptCode()
        MsgBox(DND, MsgBoxStyle.Information, "Local unlock code ONLY")
    End Sub
    Private Sub txtMovSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMovSearch.Click
        ' Only the placeholder text triggers this. It is cleared, and columns 0 and 14 are hidden
        ' with their menu items unchecked to match; later clicks change nothing.
        If txtMovSearch.Text = "--> New Movies -->" Then
            txtMovSearch.Text = ""
            dgvMovs.Columns(0).Visible = False
            dgvMovs.Columns(14).Visible = False
            FilenameToolStripMenuItem.CheckState = CheckState.Unchecked
            IMDBURLToolStripMenuItem.CheckState = CheckState.Unchecked
        End If
    End Sub
    Private Sub txtTV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTV.Click
        ' Only the placeholder text triggers this. Each hidden column (0, 8, 11, 12) has its menu
        ' item unchecked alongside it, so menu and grid agree.
        If txtTV.Text = "--> New TV Shows -->" Then
            txtTV.Text = ""
            TVFilenameToolStripMenuItem.CheckState = CheckState.Unchecked
            dgvTV.Columns(0).Visible = False
            GenreToolStripMenuItem.CheckState = CheckState.Unchecked
            dgvTV.Columns(8).Visible = False
            CountryToolStripMenuItem.CheckState = CheckState.Unchecked
            dgvTV.Columns(11).Visible = False
            CreatorToolStripMenuItem.CheckState = CheckState.Unchecked
            dgvTV.Columns(12).Visible = False

        End If
    End Sub
    Private Sub txtTV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTV.TextChanged
        ' Filters map to columns as follows: Filename 0, Path 1, TV Show 5, Episode title 7, Genre 8,
        ' Air date and Year 10, Country 11, Creator 12. Any other filter text leaves visibility unchanged.
        If Start = False Then
            ' Nothing entries keep each name's position equal to its column number, so IndexOf
            ' returns the column directly. Year is rewritten to Air date so both pick column 10,
            ' and a name not in the array gives -1.
            Dim Col As Integer = Array.IndexOf(New String() {"Filename", "Path", Nothing, Nothing, Nothing, "TV Show", Nothing, "Episode title", "Genre", Nothing, "Air date", "Country", "Creator"}, cmbTV.Text.Replace("Year", "Air date"))
            For Count As Integer = 0 To dgvTV.RowCount - 1
                ' Example: with Genre chosen and dra typed, a row is shown only if its column 8
                ' text contains dra in any letter case. An empty cell becomes an empty string, and
                ' empty search text shows every row.
                If Col > -1 Then dgvTV.Rows(Count).Visible = (dgvTV(Col, Count).Value & "").ToLower.Contains(txtTV.Text.ToLower)
            Next
            ' Recounts after filtering so that lblTV matches the rows just shown.
            CountSearchResultsTV()
        End If
    End Sub

    Private Sub txtMovSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMovSearch.TextChanged
        ' Each filter name picks one column: Filename 0, Path 1, Title 5, Genre 6, BBFC 8, MPAA 9,
        ' OFLC 10, Year 11, Country 12, Director 13. Only one block can match the combo text, so
        ' Count starts at 0 for it. An unknown name changes no row, but the count is still
        ' refreshed.
        If Start = False Then
            Dim Search As String
            Dim SL As Integer
            Search = txtMovSearch.Text.ToLower
            SL = Search.Length
            Dim InStrRes As Integer
            Dim Res As String
            Dim Count As Integer
            If cmbMovFilt.Text = "Filename" Then
                While Count < dgvMovs.RowCount
                    Res = ""
                    If dgvMovs(0, Count).Value <> "" Then
                        Res = dgvMovs(0, Count).Value.ToString.ToLower
                    End If
                    ' InStr is 1-based and returns 0 when Search is absent, hence the < 1 test. An
                    ' empty Search returns 1 for a non-empty cell, so that row stays visible.
                    InStrRes = InStr(Res, Search)
                    If InStrRes < 1 Then
                        dgvMovs.Rows(Count).Visible = False
                    Else
                        dgvMovs.Rows(Count).Visible = True
                    End If
                    Count = Count + 1
                End While
            End If
            If cmbMovFilt.Text = "Path" Then
                While Count < dgvMovs.RowCount
                    Res = ""
                    If dgvMovs(1, Count).Value <> "" Then
                        Res = dgvMovs(1, Count).Value.ToString.ToLower
                    End If
                    InStrRes = InStr(Res, Search)
                    If InStrRes < 1 Then
                        dgvMovs.Rows(Count).Visible = False
                    Else
                        dgvMovs.Rows(Count).Visible = True
                    End If
                    Count = Count + 1
                End While
            End If
            If cmbMovFilt.Text = "Title" Then
                While Count < dgvMovs.RowCount
                    Res = ""
                    If dgvMovs(5, Count).Value <> "" Then
                        Res = dgvMovs(5, Count).Value.ToString.ToLower
                    End If
                    InStrRes = InStr(Res, Search)
                    If InStrRes < 1 Then
                        dgvMovs.Rows(Count).Visible = False
                    Else
                        dgvMovs.Rows(Count).Visible = True
                    End If
                    Count = Count + 1
                End While
            End If
            If cmbMovFilt.Text = "Genre" Then
                While Count < dgvMovs.RowCount
                    Res = ""
                    If dgvMovs(6, Count).Value <> "" Then
                        Res = dgvMovs(6, Count).Value.ToString.ToLower
                    End If
                    InStrRes = InStr(Res, Search)
                    If InStrRes < 1 Then
                        dgvMovs.Rows(Count).Visible = False
                    Else
                        dgvMovs.Rows(Count).Visible = True
                    End If
                    Count = Count + 1
                End While
            End If
            If cmbMovFilt.Text = "BBFC" Then
                While Count < dgvMovs.RowCount
                    Res = ""
                    If dgvMovs(8, Count).Value <> "" Then
                        Res = dgvMovs(8, Count).Value.ToString.ToLower
                    End If
                    InStrRes = InStr(Res, Search)
                    If InStrRes < 1 Then
                        dgvMovs.Rows(Count).Visible = False
                    Else
                        dgvMovs.Rows(Count).Visible = True
                    End If
                    Count = Count + 1
                End While
            End If
            If cmbMovFilt.Text = "MPAA" Then
                While Count < dgvMovs.RowCount
                    Res = ""
                    If dgvMovs(9, Count).Value <> "" Then
                        Res = dgvMovs(9, Count).Value.ToString.ToLower
                    End If
                    InStrRes = InStr(Res, Search)
                    If InStrRes < 1 Then
                        dgvMovs.Rows(Count).Visible = False
                    Else
                        dgvMovs.Rows(Count).Visible = True
                    End If
                    Count = Count + 1
                End While
            End If
            If cmbMovFilt.Text = "OFLC" Then
                While Count < dgvMovs.RowCount
                    Res = ""
                    If dgvMovs(10, Count).Value <> "" Then
                        Res = dgvMovs(10, Count).Value.ToString.ToLower
                    End If
                    InStrRes = InStr(Res, Search)
                    If InStrRes < 1 Then
                        dgvMovs.Rows(Count).Visible = False
                    Else
                        dgvMovs.Rows(Count).Visible = True
                    End If
                    Count = Count + 1
                End While
            End If
            If cmbMovFilt.Text = "Year" Then
                While Count < dgvMovs.RowCount
                    Res = ""
                    If dgvMovs(11, Count).Value <> "" Then
                        Res = dgvMovs(11, Count).Value.ToString.ToLower
                    End If
                    InStrRes = InStr(Res, Search)
                    If InStrRes < 1 Then
                        dgvMovs.Rows(Count).Visible = False
                    Else
                        dgvMovs.Rows(Count).Visible = True
                    End If
                    Count = Count + 1
                End While
            End If
            If cmbMovFilt.Text = "Country" Then
                While Count < dgvMovs.RowCount
                    Res = ""
                    If dgvMovs(12, Count).Value <> "" Then
                        Res = dgvMovs(12, Count).Value.ToString.ToLower
                    End If
                    InStrRes = InStr(Res, Search)
                    If InStrRes < 1 Then
                        dgvMovs.Rows(Count).Visible = False
                    Else
                        dgvMovs.Rows(Count).Visible = True
                    End If
                    Count = Count + 1
                End While
            End If
            If cmbMovFilt.Text = "Director" Then
                While Count < dgvMovs.RowCount
                    Res = ""
                    If dgvMovs(13, Count).Value <> "" Then
                        Res = dgvMovs(13, Count).Value.ToString.ToLower
                    End If
                    InStrRes = InStr(Res, Search)
                    If InStrRes < 1 Then
                        dgvMovs.Rows(Count).Visible = False
                    Else
                        dgvMovs.Rows(Count).Visible = True
                    End If
                    Count = Count + 1
                End While
            End If
            ' Refreshes FoundMovs and lblMovTot; RandomMovie relies on FoundMovs.
            CountSearchResults()
        End If
    End Sub

    ''' <summary>
    ''' Counts the visible rows among the first TotalMovs rows into FoundMovs. For example, 15 of
    ''' 120 visible gives Found: 15 movies, and 120 of 120 gives Total movies: 120.
    ''' </summary>
    Private Sub CountSearchResults()
        Dim FoundMov As Integer
        Dim Cnt As Integer
        While Cnt < TotalMovs
            If dgvMovs.Rows(Cnt).Visible = True Then
                FoundMov = FoundMov + 1
            End If
            Cnt = Cnt + 1
        End While
        FoundMovs = FoundMov
        If FoundMovs = TotalMovs Then
            lblMovTot.Text = "Total movies: " & FoundMov
        Else
            lblMovTot.Text = "Found: " & FoundMov & " movies"
        End If
    End Sub
    ''' <summary>
    ''' Same count for the TV grid over the first TotalShows rows, setting FoundShows and lblTV.
    ''' </summary>
    Private Sub CountSearchResultsTV()
        Dim FoundTv As Integer
        Dim Cnt As Integer
        While Cnt < TotalShows
            If dgvTV.Rows(Cnt).Visible = True Then
                FoundTv = FoundTv + 1
            End If
            Cnt = Cnt + 1
        End While
        FoundShows = FoundTv
        If FoundShows = TotalShows Then
            lblTV.Text = "Total episodes: " & FoundTv
        Else
            lblTV.Text = "Found: " & FoundTv & " episodes"
        End If
    End Sub
    Private Sub SubFldrMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SubFldrMenuItem.Click
        Process.Start(Fldr & "subtitles")
    End Sub

    Private Sub RandomMovieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomMovieToolStripMenuItem.Click
        RandomMovie()
    End Sub
    ''' <summary>
    ''' Suggests random picks from the visible movies until one is accepted or all have been
    ''' declined, then plays and logs the accepted movie.
    ''' </summary>
    Private Sub RandomMovie()
        ' Populate an array with each movie's filename, title and genre
        Dim ResultMov As String
        Dim ResultTit As String
        Dim ResultGen As String

        lstRandom.Items.Clear()
        ' FoundMovs must be current because it sizes ResultsArray. With no visible movies the
        ' array is empty and neither loop runs.
        CountSearchResults()

        Dim ResultsCount As Integer
        Dim Count As Integer
        Dim ResultsArray(2, FoundMovs - 1) As String

        While Count < TotalMovs
            If dgvMovs.Rows(Count).Visible = True Then
                ResultsArray(0, ResultsCount) = dgvMovs(0, Count).Value
                ResultsArray(1, ResultsCount) = dgvMovs(5, Count).Value
                ResultsArray(2, ResultsCount) = dgvMovs(6, Count).Value
                ' lstRandom holds the array indexes still on offer. Random picks a position in
                ' this list, not an index directly.
                lstRandom.Items.Add(ResultsCount)
                ResultsCount = ResultsCount + 1
            End If
            Count = Count + 1
        End While
        Count = 0
        Dim Count1 As Integer
        Dim Count2 As Integer
        Dim MovNum As Integer
        Dim RM As Integer
        Dim Results As Integer
        Results = FoundMovs
        While Count < FoundMovs
            Dim ranGen As New Random
            Randomize()
            ' Next(0, Results) returns 0 to Results - 1, matching the positions left in lstRandom:
            ' with 3 movies left it picks position 0, 1 or 2.
            RM = ranGen.Next(0, Results)
            Count2 = lstRandom.Items.Item(RM)
            ResultTit = ResultsArray(1, Count2)
            ResultMov = ResultsArray(0, Count2)
            ResultGen = ResultsArray(2, Count2)
            If MessageBox.Show("May I suggest... " & ResultTit & "?" + vbCr + vbCr + "Do you want to watch this movie??", "ePlay: Random Movie", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                dgRef = 0
                Dim found As Boolean
                found = False
                ' Stops on the first row whose filename matches. dgRef is incremented once more
                ' after the match, so it points one past that row until the decrement below.
                While found = False
                    If dgvMovs(0, dgRef).Value = ResultMov Then
                        found = True
                    End If
                    dgRef = dgRef + 1
                End While
                SingleFile = ResultMov
                ColourMovBySF()
                CurrTitle = ResultTit
                ' Swaps the extension for srt, cutting four characters for .mpeg and .divx and
                ' three otherwise: film.avi and film.mpeg both give film.srt.
                If SingleFile.ToLower.EndsWith(".mpeg") = True Or SingleFile.ToLower.EndsWith(".divx") = True Then
                    subfile = SingleFile.Substring(0, SingleFile.Length - 4) & "srt"
                Else
                    subfile = SingleFile.Substring(0, SingleFile.Length - 3) & "srt"
                End If
                subtitle = CurrTitle
                dgRef = dgRef - 1

                ' A second scan for the same filename. Setting Count1 to TotalMovs ends the loop
                ' at the first match.
                While Count1 < TotalMovs
                    If SingleFile = dgvMovs(0, Count1).Value Then
                        MovNum = Count1
                        Count1 = TotalMovs
                    End If
                    Count1 = Count1 + 1
                End While
                dgvMovs.Item(17, MovNum).Value = Now
                Dim playitem As String
                playitem = SingleFile & ".ePlay"
                playitem = playitem.Replace(dgvMovs(1, MovNum).Value, "")
                ProcessPath = dgvMovs(1, MovNum).Value
                SaveMovNum = MovNum
                SaveMovie()
                PlayMovie()
                ' After a yes, Results and the list are reset, and Count = FoundMovs below ends
                ' the loop.
                Results = 0
                lstRandom.Items.Clear()
                dgvHistory.Rows.Add(Now)
                dgvHistory.Item(1, dgvHistory.Rows.Count - 1).Value = ResultTit
                dgvHistory.Item(2, dgvHistory.Rows.Count - 1).Value = ResultGen
                dgvHistory.Item(3, dgvHistory.Rows.Count - 1).Value = "Movie: Random"
                Me.dgvHistory.Sort(Column29, System.ComponentModel.ListSortDirection.Descending)
                ' Same caret-separated layout as the TV log line, but with four empty fields and
                ' no title field.
                My.Computer.FileSystem.WriteAllText(Fldr & "History.log", Now & "^" & ResultTit & "^" & ResultGen & "^" & "Movie: Random" & "^^^^" + vbCr, True)
                Count = FoundMovs
            Else
                ' A declined pick is removed from lstRandom and Results shrinks to match, so it is
                ' not offered again. After FoundMovs refusals the loop ends with nothing played.
                Results = Results - 1
                Count = Count + 1
                lstRandom.Items.RemoveAt(RM)
            End If
        End While
    End Sub
End Class
