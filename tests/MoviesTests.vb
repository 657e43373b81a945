' The Movies tab's jobs (JOBS.md 2-11), each driven through the form's own menus, buttons and grid.
Public Class MoviesTests
    ''' <summary>
    ''' Six hex characters from a fresh GUID, set before each test and built into every file name
    ''' and title the test makes, so the teardown can find this test's files by that text alone.
    ''' </summary>
    Private Id As String

    ''' <summary>
    ''' Temp folders made by Folder during one test. Their names carry their own GUID rather than
    ''' Id, so the teardown deletes them from this list instead of by search.
    ''' </summary>
    Private Made As New List(Of String)

    ''' <summary>
    ''' Runs before each test. The "N" format gives 32 hex digits without hyphens, of which the
    ''' first six are kept.
    ''' </summary>
    <SetUp>
    Public Sub NewId()
        Id = Guid.NewGuid.ToString("N").Substring(0, 6)
    End Sub

    ''' <summary>
    ''' Searches every folder below the server's ePlay folder for names containing Id, so records
    ''' the program uploads under mfiles and movies are removed too. The list is cleared because
    ''' NUnit keeps one fixture instance for all its tests by default, and a leftover entry would
    ''' make the next teardown delete a folder that is already gone.
    ''' </summary>
    <TearDown>
    Public Sub DropTestFiles()
        For Each Put As String In Directory.GetFiles(FtpRoot & "ePlay", "*" & Id & "*", SearchOption.AllDirectories)
            File.Delete(Put)
        Next
        Made.ForEach(Sub(Dir) Directory.Delete(Dir, True))
        Made.Clear()
    End Sub

    ''' <summary>A folder of small files in the temp folder; "name:MB" makes a file of that size.</summary>
    Private Function Folder(ByVal ParamArray Files() As String) As String
        Dim Dir As String = Path.Combine(Path.GetTempPath, "eplay-movies-" & Guid.NewGuid.ToString("N").Substring(0, 6))
        Directory.CreateDirectory(Dir)
        Made.Add(Dir)
        For Each Name As String In Files
            ' A VB array bound is its last index, so "x.avi:3" gives 3 * 1048576 + 1 = 3145729
            ' bytes, which the grid shows as "3 Mb". Without a ":" ElementAtOrDefault gives
            ' Nothing, Val reads 0, and the file holds one byte.
            File.WriteAllBytes(Path.Combine(Dir, Name.Split(":")(0)), New Byte(CInt(Val(Name.Split(":").ElementAtOrDefault(1))) * 1048576) {})
        Next
        Return Dir
    End Function

    ''' <summary>A movie record as the program writes it (title, genre, length, BBFC, MPAA, OFLC, year, country, director, address, ...).</summary>
    Private Shared Function Rec(ByVal Title As String, Optional ByVal Genre As String = "Drama", Optional ByVal Year As String = "1999", Optional ByVal Url As String = "", Optional ByVal Mark As String = "") As String
        ' Fifteen "^"-separated fields, indexes 0 to 14. The tests read the genre at 1, the upload
        ' mark at 10, field 12 which a play fills, and the title colour at 14.
        Return String.Join("^", {Title, Genre, "1:30:00", "15", "R", "M", Year, "UK", "Dir " & Title, Url, Mark, "", "", "640 x 480", "color.Red"})
    End Function

    ''' <summary>
    ''' The record is keyed by the video's file name, extension included. The Movies folder is
    ''' created first because a fresh profile may lack it, and CreateDirectory does nothing when the
    ''' folder already exists.
    ''' </summary>
    Private Sub LocalRecord(ByVal FileName As String, ByVal Record As String)
        Directory.CreateDirectory(Profile & "Movies")
        File.WriteAllText(Profile & "Movies/" & FileName & ".ePlay", Record)
    End Sub

    ''' <summary>Adds a new folder with one file for each record given, each file with that local record.</summary>
    Private Function AddRecorded(ByVal Form As ePlay, ByVal ParamArray Records() As String) As String
        ' Folder() with no arguments gives an empty folder. Each title becomes a zero-byte video
        ' named by FileOf, plus a local record under the same name, so the program has a record
        ' for every file it finds. Two records with one title in a single call share one file and
        ' one record, and the later record wins.
        Dim Dir As String = Folder()
        For Each Record As String In Records
            File.WriteAllText(Path.Combine(Dir, FileOf(Record.Split("^")(0))), "")
            LocalRecord(FileOf(Record.Split("^")(0)), Record)
        Next
        Add(Form, Dir)
        Return Dir
    End Function

    ''' <summary>
    ''' Keeps only letters and digits: "Play: 1a2b3c" gives "Play1a2b3c.avi", so titles with spaces
    ''' or a colon still give a plain file name.
    ''' </summary>
    Private Shared Function FileOf(ByVal Title As String) As String
        Return New String(Title.Where(AddressOf Char.IsLetterOrDigit).ToArray) & ".avi"
    End Function

    ''' <summary>
    ''' The dialog's SelectedPath is set before the menu click, since the add reads the folder from
    ''' there.
    ''' </summary>
    Private Sub Add(ByVal Form As ePlay, ByVal Dir As String)
        Form.FolderBrowserDialog1.SelectedPath = Dir
        Form.AddMoviesToolStripMenuItem.PerformClick()
        Pump()
    End Sub

    Private Function Fields(ByVal FileName As String) As String()
        Return File.ReadAllText(Profile & "Movies/" & FileName & ".ePlay").Split("^")
    End Function

    ''' <summary>
    ''' Column 5 holds the title. The result is sorted so assertions don't depend on row order, and
    ''' with VisibleOnly False the Or lets hidden rows through too.
    ''' </summary>
    Private Function Titles(ByVal Form As ePlay, Optional ByVal VisibleOnly As Boolean = False) As String()
        Return Form.dgvMovs.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible Or Not VisibleOnly).Select(Function(r) CStr(r.Cells(5).Value)).OrderBy(Function(t) t).ToArray
    End Function

    ''' <summary>
    ''' Five files cover each way a title is found. a.avi gets its title from a local record written
    ''' after Start. b.MKV uses a server record named after its file in mfiles. c.mp4 gets a typed
    ''' title whose record is in the server's movies folder, and d.wmv a typed title the server
    ''' lacks. notes.txt must give no row.
    ''' </summary>
    <Test>
    Public Sub AddMoviesFillsRowsFromLocalRecordServerRecordOrTypedTitleAndRestartReloadsThem()
        Dim Dir As String = Folder(Id & "a.avi:3", Id & "b.MKV", Id & "c.mp4", Id & "d.wmv", "notes.txt")
        File.WriteAllText(FtpRoot & "ePlay/mfiles/" & Id & "b.MKV.ePlay", Rec("Server " & Id))
        File.WriteAllText(FtpRoot & "ePlay/movies/Typed " & Id & ".ePlay", Rec("Typed " & Id, "War", "1970"))
        Dim Form As ePlay = Start()
        LocalRecord(Id & "a.avi", Rec("Local " & Id))
        ' c.mp4 gets a title the server knows, d.wmv one it does not; the first "Okay" is clicked with a blank title.
        Dim Typed As Func(Of String) = Function() If(Form.lblTitAddFile.Text.EndsWith("c.mp4"), "Typed ", "Own ") & Id
        Dim First As String = ""
        ' Three handlers work in turn. The first posts an Okay click with the title box empty.
        ' Once the blank-title message is said, the second remembers the file still being asked
        ' about and answers it. The third answers the next file once the label moves on, so both
        ' files are handled in either order.
        WhenThen(Function() Form.lblTitAddFile.Text.Contains(Id), Sub() Form.BeginInvoke(New Action(AddressOf Form.btnTitAdd.PerformClick)))
        WhenThen(Function() Said.Contains("Title can not be blank !"), Sub()
                                                                           First = Form.lblTitAddFile.Text
                                                                           Form.cmbTitAdd.Text = Typed()
                                                                           Form.btnTitAdd.PerformClick()
                                                                       End Sub)
        WhenThen(Function() Form.lblTitAddFile.Text <> First, Sub()
                                                                 Form.cmbTitAdd.Text = Typed()
                                                                 Form.btnTitAdd.PerformClick()
                                                             End Sub)
        Add(Form, Dir)
        Assert.AreEqual({"Local " & Id, "Own " & Id, "Server " & Id, "Typed " & Id}, Titles(Form))
        Dim a As DataGridViewRow = Form.dgvMovs.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(5).Value = "Local " & Id)
        ' Cells 0 to 2 are full path, folder and size: the 3145729-byte file shows as "3 Mb". Cell
        ' 3 must hold a Date.
        Assert.AreEqual({Path.Combine(Dir, Id & "a.avi"), Dir, "3 Mb"}, {a.Cells(0).Value, a.Cells(1).Value, a.Cells(2).Value})
        Assert.IsInstanceOf(Of Date)(a.Cells(3).Value)
        ' c.mp4's record takes the genre "War" from the server record named by the typed title,
        ' while d.wmv's record holds the typed title.
        Assert.AreEqual("War", Fields(Id & "c.mp4")(1))
        Assert.AreEqual("Own " & Id, Fields(Id & "d.wmv")(0))
        Assert.AreEqual("Server " & Id, Fields(Id & "b.MKV")(0))
        Assert.AreEqual("Total movies: 4", Form.lblMovTot.Text)
        ' The added folder is the only line of mPaths.ref, which the second start below reads
        ' back.
        Assert.AreEqual({Dir}, File.ReadAllLines(Profile & "mPaths.ref"))
        Form.Close()

        ' The second start, passed False, must rebuild the same four rows, and the "color.Red"
        ' stored in field 14 becomes the title cell's ForeColor.
        Form = Start(False)
        Assert.AreEqual({"Local " & Id, "Own " & Id, "Server " & Id, "Typed " & Id}, Titles(Form))
        Assert.AreEqual(Drawing.Color.Red, Form.dgvMovs.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(5).Value = "Local " & Id).Cells(5).Style.ForeColor)
        Form.Close()
    End Sub

    ''' <summary>
    ''' Two records go in first, then fifty in another folder, 52 in all. The grid stops at 50 rows,
    ''' and the last two files of the second folder are each refused with a message starting with
    ''' that folder's path. Distinct must still count two, so each message names its own file.
    ''' </summary>
    <Test>
    Public Sub FreeEditionStopsAtFiftyMoviesInAllWithOneMessagePerFileLeftOut()
        Dim Form As ePlay = Start()
        AddRecorded(Form, Rec("One " & Id), Rec("Two " & Id))
        Dim Many As String = AddRecorded(Form, Enumerable.Range(1, 50).Select(Function(n) Rec("M" & n & " " & Id)).ToArray)
        Assert.AreEqual(50, Form.dgvMovs.Rows.Count)
        Dim Refused = Said.Where(Function(s) s.StartsWith("You can not add: " & Many)).ToList
        Assert.AreEqual(2, Refused.Count)
        Assert.AreEqual(2, Refused.Distinct.Count)
        Form.Close()
    End Sub

    ''' <summary>
    ''' The Forget item's text is the folder path. Clicking it must drop both of that folder's rows,
    ''' its mPaths.ref line and its menu item, and the second start must show the same.
    ''' </summary>
    <Test>
    Public Sub ForgetMovieFolderRemovesItsRowsRefLineAndMenuItemForGood()
        Dim Form As ePlay = Start()
        Dim Gone As String = AddRecorded(Form, Rec("Gone " & Id), Rec("Gone2 " & Id))
        Dim Kept As String = AddRecorded(Form, Rec("Kept " & Id))
        Form.ForgetFolderToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = Gone).PerformClick()
        Assert.AreEqual({"Kept " & Id}, Titles(Form))
        Assert.AreEqual({Kept}, File.ReadAllLines(Profile & "mPaths.ref"))
        Assert.AreEqual({Kept}, Form.ForgetFolderToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray)
        Assert.AreEqual("Total movies: 1", Form.lblMovTot.Text)
        Form.Close()
        Form = Start(False)
        Assert.AreEqual({"Kept " & Id}, Titles(Form))
        Assert.AreEqual({Kept}, Form.ForgetFolderToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray)
        Form.Close()
    End Sub

    ''' <summary>
    ''' The first record carries an address and the upload mark "X" in field 10; the second has
    ''' neither.
    ''' </summary>
    <Test>
    Public Sub SaveWritesEveryRecordAndUploadsTheMarkedOnes()
        Dim Form As ePlay = Start()
        AddRecorded(Form, Rec("Save " & Id, Url:="http://imdb.example/" & Id, Mark:="X"), Rec("Save2 " & Id))
        ' Column 6 is the genre. Which row holds which title is not fixed, so the check below
        ' reads each row's title from column 5 and opens that row's record.
        Form.dgvMovs(6, 0).Value = "Comedy"
        Form.dgvMovs(6, 1).Value = "Horror"
        Form.btnMovSave.PerformClick()
        Assert.AreEqual("Movies saved successfully!", Form.lblStatus.Text)
        Dim Marked As String = FileOf("Save " & Id)
        Assert.AreEqual({"Comedy", "Horror"}, {Fields(FileOf(Form.dgvMovs(5, 0).Value))(1), Fields(FileOf(Form.dgvMovs(5, 1).Value))(1)})
        ' Auto upload is on, and can't be turned off, in the free edition: the marked row goes up and loses its mark.
        Assert.AreEqual("", Fields(Marked)(10))
        ' Only the marked record is uploaded: once under mfiles, keyed by its file name, and once
        ' under movies, keyed by its title. The unmarked record must appear in neither.
        Assert.AreEqual({Marked & ".ePlay"}, Directory.GetFiles(FtpRoot & "ePlay/mfiles", "*" & Id & "*").Select(AddressOf Path.GetFileName))
        Assert.AreEqual({"Save " & Id & ".ePlay"}, Directory.GetFiles(FtpRoot & "ePlay/movies", "*" & Id & "*").Select(AddressOf Path.GetFileName))
        Form.Close()
    End Sub

    <Test>
    Public Sub SearchHidesRowsThatDoNotMatchUnderEachFilter()
        Dim Form As ePlay = Start()
        ' Row 0 differs from row 2 in every field; row 1, right after it, has only a title.
        Dim Dir As String = AddRecorded(Form, String.Join("^", {"Alpha " & Id, "War", "", "18", "NC-17", "R18+", "1970", "France", "Zed", "", "", "", "", "", ""}))
        ' Fourteen carets give fifteen fields, all empty but the title, so every filter must also
        ' hide a row whose fields are all empty.
        AddRecorded(Form, "Blank " & Id & "^^^^^^^^^^^^^^")
        AddRecorded(Form, Rec("Beta " & Id))
        ' TextBox has no PerformClick, so the protected Control.OnClick is invoked through
        ' reflection; a click on the search box must leave it empty.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.txtMovSearch, {EventArgs.Empty})
        Assert.AreEqual("", Form.txtMovSearch.Text)
        ' The texts mix cases ("ALPHA", "war") and parts ("fran", "r18"), so matching must ignore
        ' case and find substrings. Path uses the folder's GUID name, unique to Alpha's folder,
        ' and Filename is FileOf's name without ".avi". The loop takes every filter in the combo,
        ' so a filter with no key here throws KeyNotFoundException.
        Dim Search As New Dictionary(Of String, String) From {{"Filename", "alpha" & Id}, {"Path", Path.GetFileName(Dir)}, {"Title", "ALPHA"}, {"Genre", "war"}, {"BBFC", "18"},
            {"MPAA", "nc-17"}, {"OFLC", "r18"}, {"Year", "1970"}, {"Country", "fran"}, {"Director", "zed"}}
        For Each Filter As String In Form.cmbMovFilt.Items
            Form.cmbMovFilt.Text = Filter
            Form.txtMovSearch.Text = Search(Filter)
            Assert.AreEqual({"Alpha " & Id}, Titles(Form, True), Filter)
            ' With text in the box the label counts matches: one row gives "Found: 1 movies".
            Assert.AreEqual("Found: 1 movies", Form.lblMovTot.Text)
            Form.txtMovSearch.Text = ""
        Next
        ' Id is in all three titles, so every row matches and the label keeps the "Total movies:
        ' 3" wording rather than a found count.
        Form.cmbMovFilt.Text = "Title"
        Form.txtMovSearch.Text = Id
        Assert.AreEqual("Total movies: 3", Form.lblMovTot.Text)
        Form.Close()
    End Sub

    ''' <summary>
    ''' Each menu item maps to the index of the grid column it controls, and each must sit on the
    ''' grid's menu.
    ''' </summary>
    <Test>
    Public Sub ColumnTogglesShowAndHideTheirColumns()
        Dim Form As ePlay = Start()
        Dim Toggles As New Dictionary(Of ToolStripMenuItem, Integer) From {{Form.FilenameToolStripMenuItem, 0}, {Form.PathToolStripMenuItem, 1}, {Form.SizeonDriveToolStripMenuItem, 2},
            {Form.AddedToolStripMenuItem, 3}, {Form.ResolutionToolStripMenuItem, 4}, {Form.IMDBURLToolStripMenuItem, 14}, {Form.LastWatchedToolStripMenuItem, 17}}
        For Each Toggle In Toggles
            Assert.Contains(Toggle.Key, Form.menMovs.Items)
            For Each Shown As Boolean In {True, False}
                ' After this line and the next, the item's Checked equals Shown, whatever its
                ' start. If Checked already equals Shown, a first click flips it away so the
                ' second brings it back; otherwise only the next click runs.
                If Toggle.Key.Checked = Shown Then Toggle.Key.PerformClick()
                Toggle.Key.PerformClick()
                Assert.AreEqual(Shown, Form.dgvMovs.Columns(Toggle.Value).Visible, Toggle.Key.Text)
            Next
        Next
        Form.Close()
    End Sub

    ''' <summary>
    ''' Column 16 plays the row. Month is the year and month number joined by "-", with no zero
    ''' padding, naming the folder of the monthly count.
    ''' </summary>
    <Test>
    Public Sub PlaySavesWatchedStateLogsHistoryWritesPlaylistAndSubtitlesAndCountsCharts()
        Dim Form As ePlay = Start()
        Dim Month As String = FtpRoot & "ePlay/mcharts/" & Now.Year & "-" & Now.Month & "/"
        Dim Title As String = "Play: " & Id
        Dim Dir As String = AddRecorded(Form, Rec(Title))
        Form.mkcWatchColM.SelectedColor = Drawing.Color.Green
        ClickCell(Form.dgvMovs, 16, 0)
        ' That folder must stay empty while no member is logged in.
        Assert.IsEmpty(Directory.GetFiles(FtpRoot & "quaratec/ePlay/playaz"), "Logged out, no profile pages are published")
        ' The play fills field 12, and field 14 takes the colour set on the picker just before.
        Assert.IsNotEmpty(Fields(FileOf(Title))(12))
        Assert.AreEqual("color.Green", Fields(FileOf(Title))(14))
        Assert.AreEqual(Drawing.Color.Green, Form.dgvMovs(5, 0).Style.ForeColor)
        ' History columns 1 to 3 take title, genre and "Movie: User", and the same values sit
        ' between "^" in History.log.
        Assert.AreEqual({Title, "Drama", "Movie: User"}, {Form.dgvHistory(1, 0).Value, Form.dgvHistory(2, 0).Value, Form.dgvHistory(3, 0).Value})
        StringAssert.Contains("^" & Title & "^Drama^Movie: User^", File.ReadAllText(Profile & "History.log"))
        ' The playlist is written beside the program's assembly. It holds a header, then a line
        ' whose last nine characters are "eLogo.wmv", then the movie's full path.
        Dim M3u() As String = File.ReadAllLines(Path.Combine(Path.GetDirectoryName(GetType(ePlay).Assembly.Location), "ePlay.m3u"))
        Assert.AreEqual({"#EXTM3U", "eLogo.wmv", Path.Combine(Dir, FileOf(Title))}, {M3u(0), M3u(1).Substring(M3u(1).Length - 9), M3u(2)})
        Assert.AreSame(Form.tabPlayer, Form.tabs.SelectedTab)
        StringAssert.EndsWith("ePlay.m3u", Form.wmp.URL)
        ' A subtitle file named like the video, but ending ".srt", must exist and contain the
        ' title.
        StringAssert.Contains(Title, File.ReadAllText(Path.Combine(Dir, FileOf(Title).Replace(".avi", ".srt"))))
        ClickCell(Form.dgvMovs, 16, 0)
        ' The second play raises both the all-time count and this month's count, each named by the
        ' title, to 2.
        Assert.AreEqual({"2", "2"}, {File.ReadAllText(FtpRoot & "ePlay/mcharts/" & Title), File.ReadAllText(Month & Title)})
        ' This click turns the built-in player off. The Movies tab is selected again because the
        ' first play switched to the player tab.
        Form.UseEPlayerToolStripMenuItem.PerformClick()
        Form.tabs.SelectTab(Form.tabMovs)
        ' Off, the desktop opener gets the playlist; under Mono it has none and Process.Start throws.
        Assert.IsInstanceOf(Of ComponentModel.Win32Exception)(Assert.Catch(Sub() ClickCell(Form.dgvMovs, 16, 0)).InnerException)
        ' With the built-in player off, the selected tab must not move to the player.
        Assert.AreSame(Form.tabMovs, Form.tabs.SelectedTab)
        Form.Close()
    End Sub

    ''' <summary>
    ''' Column 15 opens the row's address. Row 0 is More, which has an address; row 1, NoUrl, has
    ''' none.
    ''' </summary>
    <Test>
    Public Sub MoreOpensTheRowsAddress()
        Dim Form As ePlay = Start()
        AddRecorded(Form, Rec("More " & Id, Url:="http://imdb.example/" & Id))
        AddRecorded(Form, Rec("NoUrl " & Id))
        ' Under Mono no opener is found for an address, so Process.Start throws; a row without one opens nothing.
        Assert.IsInstanceOf(Of ComponentModel.Win32Exception)(Assert.Catch(Sub() ClickCell(Form.dgvMovs, 15, 0)).InnerException)
        ' Must return without an exception, since the row has no address.
        ClickCell(Form.dgvMovs, 15, 1)
        Form.Close()
    End Sub

    ''' <summary>
    ''' With the search narrowed to RandA only one movie is visible, so a single "No" ends the
    ''' offers after one suggestion.
    ''' </summary>
    <Test>
    Public Sub RandomMovieOffersVisibleMoviesOneByOneAndPlaysTheAcceptedOne()
        Dim Form As ePlay = Start()
        AddRecorded(Form, Rec("RandA " & Id), Rec("Other " & Id))
        Form.txtMovSearch.Text = "randa " & Id
        Answers.Enqueue("No")
        Form.RandomMovieToolStripMenuItem.PerformClick()
        ' Only the first line of each message, up to vbCr, is compared.
        Assert.AreEqual({"May I suggest... RandA " & Id & "?"}, Said.Where(Function(s) s.StartsWith("May I")).Select(Function(s) s.Split(vbCr)(0)).ToArray)
        Form.txtMovSearch.Text = ""
        AddRecorded(Form, Rec("RandB " & Id))
        Said.Clear()
        ' With three visible movies and replies No, No, Yes, every movie must be offered exactly
        ' once, and the third offer is played.
        For Each Reply As String In {"No", "No", "Yes"}
            Answers.Enqueue(Reply)
        Next
        Form.RandomMovieToolStripMenuItem.PerformClick()
        Dim Offered = Said.Where(Function(s) s.StartsWith("May I")).Select(Function(s) s.Split(vbCr)(0).Substring(17).TrimEnd("?")).ToList
        Assert.AreEqual({"Other " & Id, "RandA " & Id, "RandB " & Id}, Offered.OrderBy(Function(t) t).ToArray)
        ' The accepted title, Offered(2), is logged as "Movie: Random" in both the grid and
        ' History.log, and its record's field 12 is filled.
        Assert.AreEqual({Offered(2), "Movie: Random"}, {Form.dgvHistory(1, 0).Value, Form.dgvHistory(3, 0).Value})
        StringAssert.Contains("^" & Offered(2) & "^Drama^Movie: Random^", File.ReadAllText(Profile & "History.log"))
        Assert.IsNotEmpty(Fields(FileOf(Offered(2)))(12))
        Form.Close()
    End Sub

    ''' <summary>
    ''' Dup1 and Dup2 are in both folders and Solo in one. The messages must be exactly the two
    ''' repeated titles, once each, in that order, and nothing for Solo.
    ''' </summary>
    <Test>
    Public Sub FindDuplicatesReportsEachRepeatedTitle()
        Dim Form As ePlay = Start()
        AddRecorded(Form, Rec("Dup1 " & Id), Rec("Solo " & Id), Rec("Dup2 " & Id))
        AddRecorded(Form, Rec("Dup2 " & Id), Rec("Dup1 " & Id))
        Said.Clear()
        Form.FindDuplicatesToolStripMenuItem.PerformClick()
        Assert.AreEqual({"Dup1 " & Id, "Dup2 " & Id}, Said)
        Form.Close()
    End Sub

    ''' <summary>
    ''' Both rows start red from Rec. The Movies tab is selected first so that the menu item acts on
    ''' this tab's grid. Each title must turn black on screen and be saved as "color.Black" in field
    ''' 14.
    ''' </summary>
    <Test>
    Public Sub ClearAllColoursOnTheMoviesTabTurnsTitlesBlackAndSavesIt()
        Dim Form As ePlay = Start()
        AddRecorded(Form, Rec("Red1 " & Id))
        AddRecorded(Form, Rec("Red2 " & Id))
        Form.tabs.SelectTab(Form.tabMovs)
        Form.ClearAllColoursToolStripMenuItem.PerformClick()
        For r As Integer = 0 To 1
            Assert.AreEqual(Drawing.Color.Black, Form.dgvMovs(5, r).Style.ForeColor)
            Assert.AreEqual("color.Black", Fields(FileOf(Form.dgvMovs(5, r).Value))(14))
        Next
        Form.Close()
    End Sub
End Class
