' TV Shows tab and TV playlist (JOBS.md 12-19), driven through the form's own controls.
Public Class TVTests
    ''' <summary>
    ''' "Tvt" plus six hex characters, set by MakeFolder. It names the temp folder, the episode
    ''' files and the shows, and the teardown finds server records and chart files by this prefix.
    ''' </summary>
    Private Id As String
    ''' <summary>
    ''' Root of the temp folder. It is Nothing until MakeFolder runs and again after the teardown,
    ''' which skips a test that made no folder.
    ''' </summary>
    Private Shows As String

    ' A folder with two shows and a text file: show A's episodes have records in the profile
    ' folder, B1 has the server's record under its file name, B2 is untagged unless TagB2.
    Private Sub MakeFolder(Optional ByVal TagB2 As Boolean = False)
        Id = "Tvt" & Guid.NewGuid.ToString("N").Substring(0, 6)
        Shows = Path.Combine(Path.GetTempPath, Id)
        ' Subfolders A and B are the two shows, each with episodes 1 and 2 of season 1.
        For Each Ep As String In {"A/" & Id & "A.S01E01.avi", "A/" & Id & "A.S01E02.avi", "B/" & Id & "B.S01E01.mkv", "B/" & Id & "B.S01E02.mkv"}
            Directory.CreateDirectory(Path.Combine(Shows, Path.GetDirectoryName(Ep)))
            ' Bound 2097152 makes 2097153 bytes, which the grid shows as "2 Mb".
            File.WriteAllBytes(Path.Combine(Shows, Ep), New Byte(2 * 1024 * 1024) {})
        Next
        ' A non-video file in A that must give no row: four episodes are counted, not five.
        File.WriteAllText(Path.Combine(Shows, "A/notes.txt"), "")
        For e As Integer = 1 To 2
            ' Profile records are named by subfolder, " - ", then the full file name with
            ' extension, plus ".ePlay".
            File.WriteAllText(Profile & "A - " & Id & "A.S01E0" & e & ".avi.ePlay", Record(Id & "A", e))
        Next
        ' B1's server record is named by its file name, so B1 is found without asking.
        File.WriteAllText(FtpRoot & "ePlay/shows/" & Id & "B.S01E01.mkv.ePlay", Record(Id & "B", 1))
        ' B2's server record is named by show, episode and title instead, so it is only reached
        ' through the panel's Find list.
        File.WriteAllText(FtpRoot & "ePlay/shows/" & Id & "B - 1x02 Second.ePlay", Record(Id & "B", 2))
        ' With TagB2 a profile record covers B2 too, so adding the folder asks nothing.
        If TagB2 Then File.WriteAllText(Profile & "B - " & Id & "B.S01E02.mkv.ePlay", Record(Id & "B", 2))
    End Sub

    ''' <summary>
    ''' Thirteen fields, indexes 0 to 12: resolution, show, episode, episode title, genre, length,
    ''' air date, country, creator, address, two empty fields, colour. Ep must be 1 to 9 for "1x0"
    ''' and "2001-0" to read right; Ep 2 gives "1x02" and "2001-02-01".
    ''' </summary>
    Private Function Record(ByVal Show As String, ByVal Ep As Integer) As String
        Return "640 x 480^" & Show & "^1x0" & Ep & "^Title " & Ep & "^Comedy^0:30^2001-0" & Ep & "-01^UK^Maker " & Show & "^http://imdb.example/" & Show & Ep & "^^^color.Black"
    End Function

    ' The program started on a clean profile with the folder added (every episode tagged).
    Private Function Loaded() As ePlay
        ' Start comes first, then the folder and its records, then the add, with the dialog's path
        ' set before the menu click.
        Dim Form As ePlay = Start()
        MakeFolder(True)
        Form.FolderBrowserDialog1.SelectedPath = Shows
        Form.AddTVShowsToolStripMenuItem.PerformClick()
        Pump()
        Return Form
    End Function

    ' The row of an episode, by the end of its file name ("B.S01E02.mkv").
    Private Function Row(ByVal Form As ePlay, ByVal Ep As String) As Integer
        ' First throws if no row's path ends with Ep. The suffixes used are unique because each
        ' includes the show letter.
        Return Form.dgvTV.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(0).Value).EndsWith(Ep)).Index
    End Function

    Private Function Visible(ByVal Form As ePlay) As Integer
        ' Counts the rows the current search leaves shown.
        Return Form.dgvTV.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Visible)
    End Function

    Private Function Playlist(ByVal Form As ePlay) As String()
        Return Form.lstTVpl.Items.Cast(Of String).ToArray
    End Function

    <TearDown>
    Public Sub RemoveFolderAndServerFiles()
        ' Deletes the temp tree, then every server show record and chart file whose name starts
        ' with Id.
        If Shows Is Nothing Then Exit Sub
        Directory.Delete(Shows, True)
        For Each Made As String In Directory.GetFiles(FtpRoot & "ePlay/shows", Id & "*").Concat(Directory.GetFiles(FtpRoot & "ePlay/tcharts", Id & "*"))
            File.Delete(Made)
        Next
        Shows = Nothing
    End Sub

    <Test>
    Public Sub AddTVShowsFillsRowsFromRecordsServerAndPanelAndIsReloaded()
        Dim Form As ePlay = Start()
        ' B2 is left untagged here, so the title panel asks about it alone.
        MakeFolder()
        Dim Found As String() = Nothing
        Form.FolderBrowserDialog1.SelectedPath = Shows
        ' When the panel shows B2, the show is typed and found. Index 1 is chosen, past the "not
        ' listed" entry at index 0, and Okay tags the file.
        WhenThen(Function() Form.lblTVfile.Text.EndsWith("B.S01E02.mkv"),
                 Sub()
                     Form.cmbTVtit.Text = Id & "B"
                     Form.btnTVfind.PerformClick()
                     Found = Form.lstEpisodes.Items.Cast(Of String).ToArray
                     Form.lstEpisodes.SelectedIndex = 1
                     Form.btnTVokay.PerformClick()
                 End Sub)
        Form.AddTVShowsToolStripMenuItem.PerformClick()

        ' The Find list holds only the "not listed" entry and B2's server record for the typed
        ' show.
        Assert.AreEqual({"< EPISODE NOT LISTED >", Id & "B - 1x02 Second"}, Found)
        Assert.AreEqual(4, Form.dgvTV.Rows.Count)
        Assert.AreEqual("Total episodes: 4", Form.lblTV.Text)
        ' Column 1 is the folder, 2 the size, 3 the date added, 5 the show, 6 the episode and 7
        ' the episode title.
        Dim A1 As Integer = Row(Form, "A.S01E01.avi"), B1 As Integer = Row(Form, "B.S01E01.mkv"), B2 As Integer = Row(Form, "B.S01E02.mkv")
        Assert.AreEqual(Path.Combine(Shows, "A"), Form.dgvTV(1, A1).Value)
        Assert.AreEqual("2 Mb", Form.dgvTV(2, A1).Value)
        Assert.IsInstanceOf(Of Date)(Form.dgvTV(3, A1).Value)
        Assert.AreEqual({Id & "A", "Title 1"}, {Form.dgvTV(5, A1).Value, Form.dgvTV(7, A1).Value})
        Assert.AreEqual({Id & "B", "Title 1"}, {Form.dgvTV(5, B1).Value, Form.dgvTV(7, B1).Value})
        Assert.AreEqual({Id & "B", "1x02", "Title 2"}, {Form.dgvTV(5, B2).Value, Form.dgvTV(6, B2).Value, Form.dgvTV(7, B2).Value})
        ' The chosen server record is saved to the profile under B2's subfolder and file name.
        StringAssert.StartsWith("640 x 480^" & Id & "B^1x02^Title 2^", File.ReadAllText(Profile & "B - " & Id & "B.S01E02.mkv.ePlay"))
        ' tPaths.ref and the Forget menu hold just the added folder.
        Assert.AreEqual({Shows}, File.ReadAllLines(Profile & "tPaths.ref"))
        Assert.AreEqual({Shows}, Form.ForgetTVFolderToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray)
        Form.Close()

        ' A new untagged video in the saved folder is asked about once the window is on screen.
        File.WriteAllBytes(Path.Combine(Shows, "B/" & Id & "B.S01E03.mkv"), {})
        Dim AskedOnScreen As Boolean = False
        ' The new form is not yet assigned to Form while it loads, so the check searches every
        ' open ePlay. The panel is skipped, so the file gets no record.
        WhenThen(Function() Application.OpenForms.OfType(Of ePlay).Any(Function(f) f.lblTVfile.Text.EndsWith("B.S01E03.mkv")),
                 Sub()
                     Dim Asking As ePlay = Application.OpenForms.OfType(Of ePlay).Single
                     ' Mono puts the window on screen once its Load is done.
                     AskedOnScreen = GetType(Form).GetField("is_loaded", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Asking)
                     Asking.btnTVskip.PerformClick()
                 End Sub)
        Form = Start(False)
        Assert.True(AskedOnScreen)
        ' The skipped file still gets a row, and B2 keeps the title chosen before the restart.
        Assert.AreEqual(5, Form.dgvTV.Rows.Count)
        Assert.AreEqual("Title 2", Form.dgvTV(7, Row(Form, "B.S01E02.mkv")).Value)
        Assert.AreEqual("Total episodes: 5", Form.lblTV.Text)
        Form.Close()
    End Sub

    <Test>
    Public Sub PanelKeepsTypedShowSkipsAFileAndSkipsAll()
        Dim Form As ePlay = Start()
        MakeFolder()
        ' A's profile records and B1's server record are removed and A3 is added, so five files
        ' without a record are asked about, one after another.
        For Each Rec As String In Directory.GetFiles(Profile, "A - " & Id & "*")
            File.Delete(Rec)
        Next
        File.Delete(FtpRoot & "ePlay/shows/" & Id & "B.S01E01.mkv.ePlay")
        File.WriteAllBytes(Path.Combine(Shows, "A/" & Id & "A.S01E03.avi"), {})
        Dim Shown As New List(Of String)
        ' True while the panel shows a file of this test that has not been answered, so each
        ' handler below fires for a new file, in turn.
        Dim Panel = Function() Form.lblTVfile.Text.Contains(Id) AndAlso Not Shown.Contains(Form.lblTVfile.Text)
        Form.FolderBrowserDialog1.SelectedPath = Shows
        ' The answers, in order: pick B's 1x02 from the Find list, type a show without Find, skip,
        ' tick Skip all, and a fifth handler that must never run.
        WhenThen(Panel, Sub()
                            Shown.Add(Form.lblTVfile.Text)
                            Form.cmbTVtit.Text = Id & "B"
                            Form.btnTVfind.PerformClick()
                            Form.lstEpisodes.SelectedIndex = 1
                            Form.btnTVokay.PerformClick()
                        End Sub)
        WhenThen(Panel, Sub()
                            Shown.Add(Form.lblTVfile.Text)
                            Form.cmbTVtit.Text = Id & "Typed"
                            Form.btnTVokay.PerformClick()
                        End Sub)
        WhenThen(Panel, Sub()
                            Shown.Add(Form.lblTVfile.Text)
                            Form.btnTVskip.PerformClick()
                        End Sub)
        WhenThen(Panel, Sub()
                            Shown.Add(Form.lblTVfile.Text)
                            ' Ticking Skip all alone must end the asking, leaving this file and
                            ' the rest untagged.
                            Form.chkSALL.Checked = True
                        End Sub)
        WhenThen(Panel, Sub()
                            Shown.Add(Form.lblTVfile.Text)
                            Form.btnTVskip.PerformClick()
                        End Sub)
        Form.AddTVShowsToolStripMenuItem.PerformClick()

        Assert.AreEqual(4, Shown.Count, "Skip all leaves the rest without asking")
        ' The first answered file shows show B and its server title.
        Assert.AreEqual({Id & "B", "Title 2"}, {Form.dgvTV(5, Row(Form, Path.GetFileName(Shown(0)))).Value, Form.dgvTV(7, Row(Form, Path.GetFileName(Shown(0)))).Value})
        Dim Typed As Integer = Row(Form, Path.GetFileName(Shown(1)))
        ' The typed file keeps the typed show but no episode. & "" turns a Nothing cell into "".
        Assert.AreEqual({Id & "Typed", ""}, {Form.dgvTV(5, Typed).Value, Form.dgvTV(6, Typed).Value & ""}, "The last file's pick is not kept")
        ' Only the two answered files have a show, while all five files have rows.
        Assert.AreEqual(2, Form.dgvTV.Rows.Cast(Of DataGridViewRow).Count(Function(r) CStr(r.Cells(5).Value) <> ""), "Skipped files stay untagged")
        Assert.AreEqual(5, Form.dgvTV.Rows.Count)

        ' A skipped episode plays and is counted for the member like any other.
        Dim Email As String = Id.ToLower & "@playaz.example"
        LogIn(Form, Email, Register(Form, Email, Id & "M"))
        ' Shown(2) is the file skipped with the button, and column 15 plays it.
        ClickCell(Form.dgvTV, 15, Row(Form, Path.GetFileName(Shown(2))))
        ' With show and episode empty, the history title is just " - ".
        Assert.AreEqual({" - ", "TV Show: User"}, {Form.dgvHistory(1, 0).Value, Form.dgvHistory(3, 0).Value})
        Assert.AreEqual(Form.tabPlayer, Form.tabs.SelectedTab)
        ' After one play, both the member's chart file on the server and the enum file in the
        ' member's home read 1.
        Assert.AreEqual({"1", "1"}, {File.ReadAllText(FtpRoot & "ePlay/ucharts/" & Id & "M"), File.ReadAllText(Home(Email) & "enum")})
        Form.Close()
    End Sub

    <Test>
    Public Sub ForgetTVFolderDropsRowsLineAndMenuItem()
        Dim Form As ePlay = Loaded()
        ' Ticking A1 first fills the playlist, so forgetting the only folder must also empty the
        ' list, remove its tab and reset the button text.
        ClickCell(Form.dgvTV, 16, Row(Form, "A.S01E01.avi"))
        ' The only folder added is item 0.
        Form.ForgetTVFolderToolStripMenuItem.DropDownItems(0).PerformClick()
        Assert.IsEmpty(Form.lstTVpl.Items)
        Assert.False(Form.tabs.TabPages.Contains(Form.tabTVPL))
        Assert.AreEqual("Watch now", Form.btnTVwatch.Text)
        Assert.AreEqual(0, Form.dgvTV.Rows.Count)
        Assert.AreEqual("Total episodes: 0", Form.lblTV.Text)
        Assert.IsEmpty(File.ReadAllLines(Profile & "tPaths.ref"))
        Assert.AreEqual(0, Form.ForgetTVFolderToolStripMenuItem.DropDownItems.Count)
        Form.Close()
    End Sub

    <Test>
    Public Sub SaveTVDataWritesEditedRows()
        Dim Form As ePlay = Loaded()
        ' Column 7 is the episode title. After saving, the record's fields 3 to 8 must hold the
        ' edit and the other values unchanged.
        Form.dgvTV(7, Row(Form, "A.S01E02.avi")).Value = "Edited " & Id
        Form.btnTVsave.PerformClick()
        Dim Fields() As String = File.ReadAllText(Profile & "A - " & Id & "A.S01E02.avi.ePlay").Split("^")
        Assert.AreEqual({"Edited " & Id, "Comedy", "0:30", "2001-02-01", "UK", "Maker " & Id & "A"}, Fields.Skip(3).Take(6), "Fields 3-8 are what Build TV Shows reads")
        Form.Close()
    End Sub

    <Test>
    Public Sub SearchFiltersByChosenColumnAndCounts()
        Dim Form As ePlay = Loaded()
        ' A click on the search box, made through OnClick, must empty it with all four rows shown.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.txtTV, {EventArgs.Empty})
        Assert.AreEqual("", Form.txtTV.Text)
        Assert.AreEqual(4, Visible(Form))
        Form.cmbTV.Text = "TV Show"
        ' An upper-case search must still match: both B episodes.
        Form.txtTV.Text = (Id & "b").ToUpper
        Assert.AreEqual(2, Visible(Form))
        Assert.AreEqual("Found: 2 episodes", Form.lblTV.Text)
        Assert.False(Form.dgvTV.Rows(Row(Form, "A.S01E01.avi")).Visible)
        Form.cmbTV.Text = "Episode title"
        ' "title 2" matches episode 2 of both shows.
        Form.txtTV.Text = "title 2"
        Assert.AreEqual(2, Visible(Form))
        Assert.True(Form.dgvTV.Rows(Row(Form, "A.S01E02.avi")).Visible)
        Form.cmbTV.Text = "Creator"
        ' The creator is per show, so both A episodes match.
        Form.txtTV.Text = "maker " & Id & "a"
        Assert.True(Form.dgvTV.Rows(Row(Form, "A.S01E01.avi")).Visible)
        Assert.AreEqual(2, Visible(Form))
        Form.cmbTV.Text = "Year"
        ' The Year filter searches the air date field, so "-02-" picks the episode 2 rows.
        Form.txtTV.Text = "-02-"
        Assert.AreEqual(2, Visible(Form))
        Assert.True(Form.dgvTV.Rows(Row(Form, "B.S01E02.mkv")).Visible)
        Form.Close()
    End Sub

    <Test>
    Public Sub ColumnTogglesShowAndHideTheirColumns()
        Dim Form As ePlay = Loaded()
        ' Items run in column order, item c - 7 for column c. Each is clicked twice and must flip
        ' the column, then restore it, whatever its start.
        Dim Items = {Form.EpisodeTitleToolStripMenuItem, Form.GenreToolStripMenuItem, Form.LengthToolStripMenuItem, Form.AirDateToolStripMenuItem, Form.CountryToolStripMenuItem, Form.CreatorToolStripMenuItem}
        For c As Integer = 7 To 12
            Dim Was As Boolean = Form.dgvTV.Columns(c).Visible
            Items(c - 7).PerformClick()
            Assert.AreEqual(Not Was, Form.dgvTV.Columns(c).Visible, Items(c - 7).Text)
            Items(c - 7).PerformClick()
            Assert.AreEqual(Was, Form.dgvTV.Columns(c).Visible, Items(c - 7).Text)
        Next
        Form.Close()
    End Sub

    <Test>
    Public Sub PlayColoursSavesCountsAndRecordsHistoryAndMoreOpensTheAddress()
        Dim Form As ePlay = Loaded()
        ' In this grid column 15 plays, 14 opens the address and 16 ticks a row for the playlist.
        Dim r As Integer = Row(Form, "B.S01E02.mkv")
        Form.mkcWatchCol.SelectedColor = Drawing.Color.Red
        ' Playing paints the show, episode and title cells with the picked colour and dates column
        ' 17. It saves the colour at the end of the record, switches to the player and counts the
        ' show's chart.
        ClickCell(Form.dgvTV, 15, r)
        For c As Integer = 5 To 7
            Assert.AreEqual(Drawing.Color.Red, Form.dgvTV(c, r).Style.ForeColor)
        Next
        Assert.IsInstanceOf(Of Date)(Form.dgvTV(17, r).Value)
        StringAssert.EndsWith("^color.Red", File.ReadAllText(Profile & "B - " & Id & "B.S01E02.mkv.ePlay"))
        Assert.AreEqual(Form.tabPlayer, Form.tabs.SelectedTab)
        Assert.AreEqual("1", File.ReadAllText(FtpRoot & "ePlay/tcharts/" & Id & "B"))
        ' History column 1 is "show - episode" and column 8 the show. In History.log two empty
        ' fields sit between the source and the show.
        Assert.AreEqual({Id & "B - 1x02", "Comedy", "TV Show: User", Id & "B"}, {Form.dgvHistory(1, 0).Value, Form.dgvHistory(2, 0).Value, Form.dgvHistory(3, 0).Value, Form.dgvHistory(8, 0).Value})
        StringAssert.Contains("^" & Id & "B - 1x02^Comedy^TV Show: User^^^" & Id & "B^", File.ReadAllText(Profile & "History.log"))
        ClickCell(Form.dgvTV, 15, r)
        ' A second play raises the chart to 2.
        Assert.AreEqual("2", File.ReadAllText(FtpRoot & "ePlay/tcharts/" & Id & "B"))

        ' ClickCell's invoke wraps the opener's Win32Exception in a TargetInvocationException.
        Dim Opened = Assert.Throws(Of Reflection.TargetInvocationException)(Sub() ClickCell(Form.dgvTV, 14, r))
        Assert.IsInstanceOf(Of ComponentModel.Win32Exception)(Opened.InnerException)
        Form.Close()
    End Sub

    <Test>
    Public Sub TickedEpisodesFormAPlaylistThatWatchNowPlays()
        Dim Form As ePlay = Loaded()
        Dim A1 As Integer = Row(Form, "A.S01E01.avi"), B2 As Integer = Row(Form, "B.S01E02.mkv")
        Assert.False(Form.tabs.TabPages.Contains(Form.tabTVPL))
        ' Each tick adds the full path to the playlist, shows the playlist tab and counts the
        ' entry on the button.
        ClickCell(Form.dgvTV, 16, A1)
        ClickCell(Form.dgvTV, 16, B2)
        ' The expected paths join folder and file with a literal "\".
        Assert.AreEqual({Path.Combine(Shows, "A") & "\" & Id & "A.S01E01.avi", Path.Combine(Shows, "B") & "\" & Id & "B.S01E02.mkv"}, Playlist(Form))
        Assert.True(Form.tabs.TabPages.Contains(Form.tabTVPL))
        Assert.AreEqual("Watch now (2)", Form.btnTVwatch.Text)
        Form.btnTVwatch.PerformClick()
        ' Watch now writes ePlay.m3u in the program's folder with the ticked entries on
        ' consecutive CRLF lines. It also switches to the player, logs one history row per episode
        ' and counts show A once.
        Dim M3u As String = File.ReadAllText(My.Application.Info.DirectoryPath & "/ePlay.m3u")
        StringAssert.Contains(Id & "A.S01E01.avi" & vbCrLf & Path.Combine(Shows, "B") & "\" & Id & "B.S01E02.mkv", M3u)
        Assert.AreEqual(Form.tabPlayer, Form.tabs.SelectedTab)
        Assert.AreEqual(2, Form.dgvHistory.Rows.Count)
        Assert.AreEqual("1", File.ReadAllText(FtpRoot & "ePlay/tcharts/" & Id & "A"))
        Form.Close()
    End Sub

    <Test>
    Public Sub ClearingAndRemovingKeepTicksTabAndCountInStep()
        Dim Form As ePlay = Loaded()
        Dim A1 As Integer = Row(Form, "A.S01E01.avi"), B1 As Integer = Row(Form, "B.S01E01.mkv")
        ClickCell(Form.dgvTV, 16, A1)
        ClickCell(Form.dgvTV, 16, B1)
        Form.tabs.SelectTab(Form.tabTVPL)
        Form.lstTVpl.SelectedIndex = 0
        ' Removing the selected entry unticks its row. Removing the last entry hides the tab and
        ' disables Watch now.
        Form.btnPLrem.PerformClick()
        Assert.AreEqual(1, Form.lstTVpl.Items.Count, "Removed")
        Assert.AreEqual(False, Form.dgvTV(16, A1).Value)
        Assert.AreEqual("Watch now (1)", Form.btnTVwatch.Text)
        Form.lstTVpl.SelectedIndex = 0
        Form.btnPLrem.Select()
        Form.btnPLrem.PerformClick()
        Assert.False(Form.tabs.TabPages.Contains(Form.tabTVPL))
        Assert.False(Form.btnTVwatch.Enabled)

        ' Both clear paths, the button and the menu item, start from one ticked row. Each must
        ' empty the list, hide the tab, reset the button and disable Watch playlist.
        For Each Clear As Action In {Sub() Form.btnPLclear.PerformClick(), Sub() Form.ClearSelectionToolStripMenuItem.PerformClick()}
            Form.tabs.SelectTab(Form.tabTV)
            ClickCell(Form.dgvTV, 16, A1)
            Assert.True(Form.WatchPlaylistToolStripMenuItem.Enabled)
            Form.tabs.SelectTab(Form.tabTVPL)
            Form.btnPLclear.Select()
            Clear()
            Assert.IsEmpty(Form.lstTVpl.Items)
            Assert.False(Form.tabs.TabPages.Contains(Form.tabTVPL))
            Assert.AreEqual("Watch now", Form.btnTVwatch.Text)
            Assert.False(Form.WatchPlaylistToolStripMenuItem.Enabled)
        Next
        ' Ticking a row again brings the tab back. Watch playlist then plays the one entry, the
        ' test's first history row.
        ClickCell(Form.dgvTV, 16, B1)
        Assert.True(Form.tabs.TabPages.Contains(Form.tabTVPL))
        Assert.AreEqual("Watch now (1)", Form.btnTVwatch.Text)
        Form.WatchPlaylistToolStripMenuItem.PerformClick()
        Assert.AreEqual(1, Form.dgvHistory.Rows.Count)
        Form.Close()
    End Sub

    <Test>
    Public Sub SelectAllTicksShownEpisodesAndShuffleReordersThem()
        Dim Form As ePlay = Loaded()
        ' With the Path filter on A, Select all ticks only the two shown rows. With the filter
        ' cleared, a second Select all ticks all four without adding A's episodes twice.
        Form.cmbTV.Text = "Path"
        Form.txtTV.Text = Path.Combine(Shows, "A")
        Form.SelectAllToolStripMenuItem.PerformClick()
        Assert.AreEqual(2, Form.lstTVpl.Items.Count)
        Assert.True(Form.tabs.TabPages.Contains(Form.tabTVPL))
        Assert.AreEqual("Watch now (2)", Form.btnTVwatch.Text)
        Form.txtTV.Text = ""
        Form.SelectAllToolStripMenuItem.PerformClick()
        Dim Before As String() = Playlist(Form)
        Assert.AreEqual(4, Before.Length)
        Assert.AreEqual(4, Form.dgvTV.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells(16).Value = True))
        Form.tabs.SelectTab(Form.tabTVPL)
        Dim Shuffles As Integer = 0
        ' Shuffle is retried up to 20 times until the order changes. A uniform shuffle of four
        ' entries keeps the order 1 time in 24, and afterwards the same four entries must remain.
        Do
            Form.btnPLshuf.PerformClick()
            Shuffles += 1
        Loop While Playlist(Form).SequenceEqual(Before) And Shuffles < 20
        Assert.False(Playlist(Form).SequenceEqual(Before))
        CollectionAssert.AreEquivalent(Before, Playlist(Form))
        Form.Close()
    End Sub

    <Test>
    Public Sub RandomTVShowOffersShownEpisodesAndPlaysTheAcceptedOne()
        Dim Form As ePlay = Loaded()
        Form.cmbTV.Text = "TV Show"
        ' With the filter hiding every row, the click is made with no answer queued.
        Form.txtTV.Text = "nothing shown"
        Form.RandomShowToolStripMenuItem.PerformClick()
        ' The show not in row 0 is searched, so a row found wrongly is told from the played one.
        Dim Show As String = If(Form.dgvTV(5, 0).Value = Id & "A", Id & "B", Id & "A")
        Form.txtTV.Text = Show
        ' The first offer is declined and the second accepted, and both must come from the
        ' searched show.
        Answers.Enqueue("No")
        Answers.Enqueue("Yes")
        Form.RandomShowToolStripMenuItem.PerformClick()
        Dim Offers = Said.Where(Function(s) s.StartsWith("May I suggest")).ToList
        Assert.AreEqual(2, Offers.Count)
        Assert.True(Offers.All(Function(s) s.Contains(Show & " - ")))
        ' The episode is read from the accepted offer, and its row is found by show and episode.
        Dim Ep As String = If(Offers(1).Contains("1x01"), "1x01", "1x02")
        Dim Played As Integer = Form.dgvTV.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(5).Value = Show And r.Cells(6).Value = Ep).Index
        For r As Integer = 0 To 3
            ' Column 17 must hold a date only on the played row.
            Assert.AreEqual(r = Played, TypeOf Form.dgvTV(17, r).Value Is Date, "Only the accepted row is dated")
        Next
        Assert.AreEqual(Show, Form.dgvHistory(8, 0).Value)
        Assert.AreEqual("1", File.ReadAllText(FtpRoot & "ePlay/tcharts/" & Show))
        Form.Close()

        ' After a restart the history still names the show, and just one record was saved with a
        ' watched date.
        Form = Start(False)
        Assert.AreEqual(Show, Form.dgvHistory(8, 0).Value)
        Assert.AreEqual(1, Form.dgvTV.Rows.Cast(Of DataGridViewRow).Count(Function(r) r.Cells(17).Value <> ""), "Only the accepted record is dated")
        Form.Close()
    End Sub

    <Test>
    Public Sub ClearAllColoursBlackensTVColumnsAndSavesBlack()
        Dim Form As ePlay = Loaded()
        Dim r As Integer = Row(Form, "A.S01E01.avi")
        Form.mkcWatchCol.SelectedColor = Drawing.Color.Blue
        ClickCell(Form.dgvTV, 15, r)
        ' Playing selects the player tab, so the TV tab is selected again before clearing. Columns
        ' 5 to 7 must turn black, and the record must end with "color.Black".
        Form.tabs.SelectTab(Form.tabTV)
        Form.ClearAllColoursToolStripMenuItem.PerformClick()
        For c As Integer = 5 To 7
            Assert.AreEqual(Drawing.Color.Black, Form.dgvTV(c, r).Style.ForeColor)
        Next
        StringAssert.EndsWith("^color.Black", File.ReadAllText(Profile & "A - " & Id & "A.S01E01.avi.ePlay"))
        Form.Close()
    End Sub
End Class
