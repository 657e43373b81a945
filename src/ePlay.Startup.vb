Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

#Region "Start"
    ''' <summary>
    ''' Records the current user name and upper-cased machine name, which the settings file must
    ''' match. Fldr is the per-user data folder and SecFldr the application folder, where the
    ''' playlist and logo live. CreateDirectory also creates Fldr itself if it is missing, and does
    ''' nothing for folders that already exist.
    ''' </summary>
    Private Sub ePlay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Uname = Environment.UserName
        Ucode = Environment.MachineName.ToUpper
        Fldr = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\ePlay\"
        SecFldr = My.Application.Info.DirectoryPath & "\"
        My.Computer.FileSystem.CreateDirectory(Fldr & "cache")
        My.Computer.FileSystem.CreateDirectory(Fldr & "Movies")
        My.Computer.FileSystem.CreateDirectory(Fldr & "subtitles")

        'SETTINGS
        If My.Computer.FileSystem.FileExists(Fldr & "ePlay.dll") Then
            ' The file is decoded with Decrypt_settings and split on "¬" into the fifteen fields
            ' written by SaveSettings.
            DND = My.Computer.FileSystem.ReadAllText(Fldr & "ePlay.dll")
            Decrypt_settings()
            Dim Sets() As String = DND.Split("¬")
            ' A file with fewer than fifteen fields, or one saved under another user name or
            ' machine, ends the program through WrongDLL. OrElse stops at the length test, so
            ' Sets(0) and Sets(2) are never read from a short array.
            If Sets.Length < 15 OrElse Sets(0) <> Uname.ToUpper OrElse Sets(2) <> Ucode Then WrongDLL()
            ' Under Option Strict Off the strings convert implicitly back to Boolean ("True" gives
            ' True). FreeEd is true unless field 4 is exactly "PROF".
            AutUp = Sets(1) : AutDn = Sets(3) : FreeEd = (Sets(4) <> "PROF") : Vcheck = Sets(5)
            Regname = Sets(6) : UseEPL = Sets(7) : EPLful = Sets(8) : EPLogo = Sets(9) : BBFC = Sets(10)
            Transp = Sets(11) : Zuname = Sets(12) : Zpword = Sets(13) : Zautlog = Sets(14)
        Else
            ' On first run the defaults come from the menu items' initial Checked states, and the
            ' rating board defaults to "BBFC". Saving straight away means the next start takes the
            ' branch above.
            FreeEd = True
            AutUp = AutoUploadDataToolStripMenuItem.Checked
            AutDn = AutoDownloadDataToolStripMenuItem.Checked
            Vcheck = AutoCheckForUpdatesToolStripMenuItem.Checked
            UseEPL = UseEPlayerToolStripMenuItem.Checked
            EPLful = StartFullScreenToolStripMenuItem.Checked
            EPLogo = ShowLogoToolStripMenuItem.Checked
            Transp = TransparentModeToolStripMenuItem.Checked
            BBFC = "BBFC"
            SaveSettings()
        End If
        ' Runs on both paths, so the menus always reflect the loaded or default flags.
        AutoDownloadDataToolStripMenuItem.Checked = AutDn
        AutoUploadDataToolStripMenuItem.Checked = AutUp
        AutoCheckForUpdatesToolStripMenuItem.Checked = Vcheck
        UseEPlayerToolStripMenuItem.Checked = UseEPL
        StartFullScreenToolStripMenuItem.Checked = EPLful
        ShowLogoToolStripMenuItem.Checked = EPLogo
        TransparentModeToolStripMenuItem.Checked = Transp
        ' Transparent mode sets the window to 80% opacity; nothing here resets it to full.
        If Transp = True Then Me.Opacity = 0.8
        ' Same registered view that the unlock handler sets, plus the MPAA and OFLC rating items.
        If FreeEd = False Then
            Text = "ePlay - Registered to: " & Regname
            lblRegname.Text = Regname
            lblRted.Text = "PRO EDITION"
            AutoUploadDataToolStripMenuItem.Enabled = True
            BuyUnlockCodeToolStripMenuItem.Visible = False
            ShowLogoToolStripMenuItem.Enabled = True
            AmericanToolStripMenuItem.Enabled = True
            AustralianOFLCToolStripMenuItem.Enabled = True
        End If
        ' Applies the saved rating board by calling its menu handler with Nothing for sender and
        ' arguments. Any value other than these three calls none of them.
        If BBFC = "BBFC" Then BritishBBFCToolStripMenuItem_Click(Nothing, Nothing)
        If BBFC = "MPAA" Then AmericanToolStripMenuItem_Click(Nothing, Nothing)
        If BBFC = "OFLC" Then AustralianOFLCToolStripMenuItem_Click(Nothing, Nothing)

        'LOGGED OUT
        tabs.TabPages.Remove(tabDev)
        ' These tabs start hidden. tabTVPL is added later by a playlist tick in dgvTV, and tabDev
        ' by the developer unlock code.
        tabs.TabPages.Remove(tabReg)
        tabs.TabPages.Remove(tabTVPL)
        tabsPlayaz.TabPages.Remove(tabZacc)
        tabsPlayaz.TabPages.Remove(tabZfriends)
        tabsPlayaz.TabPages.Remove(tabZsets)
        tabsPlayaz.TabPages.Remove(tabZhome)
        tabsPlayaz.TabPages.Remove(tabZRmndr)
        ' Start is True only while the two search boxes receive their initial text.
        Start = True
        txtMovSearch.Text = "--> New Movies -->"
        txtTV.Text = "--> New TV Shows -->"
        Start = False
    End Sub

    ' The saved folders are reloaded once the window is on screen, as a new video in them waits
    ' on the title or episode panel.
    Private Sub ePlay_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        'FOLDERS
        ReDim MovPath(999)
        ' Both arrays hold 1000 folders (indices 0 to 999); mPaths and tPaths count the slots in
        ' use.
        ReDim TVPath(999)
        ' Each non-blank line of mPaths.ref is appended, scanned with Load_mPath and given a
        ' Forget entry wired to ForgetMovFldr_Click. Blank lines do not consume a slot.
        If My.Computer.FileSystem.FileExists(Fldr & "mPaths.ref") Then
            For Each NewPath As String In IO.File.ReadAllLines(Fldr & "mPaths.ref")
                If NewPath <> "" Then
                    MovPath(mPaths) = NewPath
                    mPaths += 1
                    lstmPaths.Items.Add(NewPath)
                    ProcessPath = NewPath
                    Load_mPath()
                    ForgetFolderToolStripMenuItem.DropDownItems.Add(NewPath, Nothing, AddressOf ForgetMovFldr_Click)
                End If
            Next
        End If
        ' Same for TV folders. Load_tPath may stop on the title panel for an unknown episode,
        ' which needs the window already shown.
        If My.Computer.FileSystem.FileExists(Fldr & "tPaths.ref") Then
            For Each tPath As String In IO.File.ReadAllLines(Fldr & "tPaths.ref")
                If tPath <> "" Then
                    TVPath(tPaths) = tPath
                    tPaths += 1
                    lsttPaths.Items.Add(tPath)
                    ProcessPath = tPath
                    Load_tPath()
                    ForgetTVFolderToolStripMenuItem.DropDownItems.Add(tPath, Nothing, AddressOf ForgetTVFldr_Click)
                End If
            Next
        End If
        ' Counts are taken once, after every saved folder has been scanned.
        CountSearchResults()
        CountSearchResultsTV()
        Me.UseWaitCursor = False
        lblStatus.Text = "Ready"

        'HISTORY
        If My.Computer.FileSystem.FileExists(Fldr & "History.log") Then
            ' The log is split on both CR and LF with empty entries dropped, so CRLF and LF line
            ' ends and blank lines all work.
            For Each Played As String In My.Computer.FileSystem.ReadAllText(Fldr & "History.log").Split(New Char() {vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                ' Seven "^" are appended so indices 0 to 7 always exist. For example, "date^Title"
                ' splits into nine fields, and the missing ones read as empty strings. A first
                ' field that is not a date makes CDate throw.
                Dim Hist() As String = (Played & "^^^^^^^").Split("^")
                dgvHistory.Rows.Add(CDate(Hist(0)), Hist(1), Hist(2), Hist(3))
                ' Field 4 becomes that many stars: "4" gives "★★★★", and an empty or non-numeric
                ' value gives Val 0 and no stars.
                dgvHistory.Item(5, dgvHistory.Rows.Count - 1).Value = StrDup(CInt(Val(Hist(4))), "★")
                dgvHistory.Item(7, dgvHistory.Rows.Count - 1).Value = Hist(5)
                dgvHistory.Item(8, dgvHistory.Rows.Count - 1).Value = Hist(6)
                dgvHistory.Item(9, dgvHistory.Rows.Count - 1).Value = Hist(7)
            Next
            dgvHistory.Sort(Column29, System.ComponentModel.ListSortDirection.Descending)
        End If

        ' Auto-login copies the saved name and password into the login boxes and ticks chkLog2
        ' before ProceedLogin runs.
        If Zautlog = True Then
            txtLog1.Text = Zuname
            txtLog2.Text = Zpword
            chkLog2.Checked = True
            ProceedLogin()
        End If
        If Vcheck = True Then VersionCheck()
    End Sub

    Private Sub VersionCheck()
        Try
            My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/version.txt", Fldr & "cache\version.txt", "upload@bravevik.example", "FTP_PASSWORD", False, 10000, True)
            Dim Latest As New Version(My.Computer.FileSystem.ReadAllText(Fldr & "cache\version.txt").Trim)
            ' Kill runs only after a successful parse; if the Version constructor throws, the file
            ' stays in the cache until ClearCache.
            Kill(Fldr & "cache\version.txt")
            If Latest > My.Application.Info.Version Then
                MsgBox("A new version of ePlay is available: " & Latest.ToString & vbCr & "You are running: " & My.Application.Info.Version.ToString, MsgBoxStyle.Information, "ePlay: Updates")
            Else
                MsgBox("You are running the latest version of ePlay: " & My.Application.Info.Version.ToString, MsgBoxStyle.Information, "ePlay: Updates")
            End If
        Catch ex As Exception
            MsgBox("Unable to check for updates !" & vbCr & vbCr & "The ePlay server could not be reached.", MsgBoxStyle.Exclamation, "ePlay: Updates")
        End Try
    End Sub
#End Region

#Region "Server lists"
    ''' <summary>
    ''' Asks the FTP server for a name-only directory listing, one name per line. Only names ending
    ''' in ".ePlay" are kept, with any folder part and ".ePlay" removed, so "Heat.ePlay" gives
    ''' "Heat". The list is sorted ordinally, so capitals sort before lower case. Request and read
    ''' errors propagate to the caller.
    ''' </summary>
    Private Function ListServer(ByVal Address As String) As List(Of String)
        Dim Names As New List(Of String)
        Dim ftpRequest As Net.FtpWebRequest = CType(Net.WebRequest.Create(Address), Net.FtpWebRequest)
        ftpRequest.Method = Net.WebRequestMethods.Ftp.ListDirectory
        ftpRequest.Credentials = New Net.NetworkCredential("upload@bravevik.example", "FTP_PASSWORD")
        Using FTPReader As New IO.StreamReader(ftpRequest.GetResponse().GetResponseStream())
            Dim line As String = FTPReader.ReadLine()
            While line IsNot Nothing
                If line.EndsWith(".ePlay") Then Names.Add(IO.Path.GetFileName(line).Replace(".ePlay", ""))
                line = FTPReader.ReadLine()
            End While
        End Using
        Names.Sort(StringComparer.Ordinal)
        Return Names
    End Function

    ''' <summary>
    ''' Both lists are cleared first so a repeat call does not duplicate titles. If listing fails
    ''' part-way, the names added so far remain. PreCon is set after the attempt either way.
    ''' </summary>
    Private Sub Connect()
        lstTitles.Items.Clear()
        cmbTitAdd.Items.Clear()
        Try
            For Each Title As String In ListServer("ftp://ftp.bravevik.example/ePlay/movies/")
                lstTitles.Items.Add(Title)
                cmbTitAdd.Items.Add(Title)
            Next
        Catch ex As Exception
            lblStatus.Text = "ePlay server could not be reached"
        End Try
        lblTitTot.Text = "Total: " & lstTitles.Items.Count
        PreCon = True
    End Sub

    ''' <summary>
    ''' A show is the text before the first "-" of an episode name, trimmed, so "Lost - S01E01" and
    ''' "Lost - S01E02" add "Lost" once to lstShows and cmbTVtit. Load_tPath calls this only while
    ''' PreConTV is False.
    ''' </summary>
    Private Sub ConnectTV()
        lstEps.Items.Clear()
        lstShows.Items.Clear()
        cmbTVtit.Items.Clear()
        Try
            For Each Episode As String In ListServer("ftp://ftp.bravevik.example/ePlay/shows/")
                lstEps.Items.Add(Episode)
                Dim Show As String = Episode.Split("-")(0).Trim
                If Not lstShows.Items.Contains(Show) Then
                    lstShows.Items.Add(Show)
                    cmbTVtit.Items.Add(Show)
                End If
            Next
        Catch ex As Exception
            lblStatus.Text = "ePlay server could not be reached"
        End Try
        PreConTV = True
    End Sub

    Private Sub ClearCache()
        ' Only files directly in the cache folder are deleted; sub-folders are left alone.
        For Each CacheFile As String In My.Computer.FileSystem.GetFiles(Fldr & "cache")
            My.Computer.FileSystem.DeleteFile(CacheFile)
        Next
    End Sub
#End Region

#Region "Colours"
    Private Sub GetCMBcolorM()
        SelColr = mkcWatchColM.SelectedColor
        ' An empty, transparent or white choice from the picker becomes black.
        If SelColr = Color.Empty Or SelColr = Color.Transparent Or SelColr = Color.White Then SelColr = Color.Black
    End Sub

    Private Sub GetSTRcolr()
        ' The first six characters of StringCol are dropped and the rest is looked up as a colour
        ' name; a name that is not a known colour falls back to black.
        SelColr = Color.FromName(Mid(StringCol, 7))
        If Not SelColr.IsKnownColor Then SelColr = Color.Black
    End Sub
#End Region

#Region "Folders"
    ''' <summary>
    ''' The clicked item's text is the folder path, because every Forget entry is created with the
    ''' path as its text. Count and array are rebuilt from lstmPaths; CopyTo overwrites only the
    ''' front of MovPath, and every loop stops at mPaths. Rows are removed from last to first, so
    ''' RemoveAt never shifts a row not yet visited. Only rows whose folder equals the path exactly
    ''' are removed.
    ''' </summary>
    Private Sub ForgetMovFldr_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim OldPath As String = CType(sender, ToolStripItem).Text
        lstmPaths.Items.Remove(OldPath)
        mPaths = lstmPaths.Items.Count
        lstmPaths.Items.CopyTo(MovPath, 0)
        IO.File.WriteAllLines(Fldr & "mPaths.ref", lstmPaths.Items.Cast(Of String))
        ForgetFolderToolStripMenuItem.DropDownItems.Remove(CType(sender, ToolStripItem))
        For r As Integer = dgvMovs.Rows.Count - 1 To 0 Step -1
            If dgvMovs.Item(1, r).Value = OldPath Then
                dgvMovs.Rows.RemoveAt(r)
                TotalMovs -= 1
            End If
        Next
        CountSearchResults()
    End Sub

    Private Sub ForgetTVFldr_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim OldPath As String = CType(sender, ToolStripItem).Text
        lsttPaths.Items.Remove(OldPath)
        tPaths = lsttPaths.Items.Count
        lsttPaths.Items.CopyTo(TVPath, 0)
        IO.File.WriteAllLines(Fldr & "tPaths.ref", lsttPaths.Items.Cast(Of String))
        ForgetTVFolderToolStripMenuItem.DropDownItems.Remove(CType(sender, ToolStripItem))
        For r As Integer = dgvTV.Rows.Count - 1 To 0 Step -1
            ' TV rows in sub-folders are removed too, because Load_tPath scans sub-folders. Adding
            ' the separator keeps "C:\TV" from matching "C:\TV2". Each removed row's playlist
            ' entry is dropped first, using the same key as the grid's tick handler.
            If dgvTV.Item(1, r).Value = OldPath Or CStr(dgvTV.Item(1, r).Value).StartsWith(OldPath & IO.Path.DirectorySeparatorChar) Then
                lstTVpl.Items.Remove(dgvTV.Item(1, r).Value & "\" & dgvTV.Item(0, r).Value)
                dgvTV.Rows.RemoveAt(r)
                TotalShows -= 1
            End If
        Next
        btnTVwatch.Text = "Watch now (" & lstTVpl.Items.Count & ")"
        ' Once the playlist is empty, the Clear selection handler tidies up the playlist state.
        If lstTVpl.Items.Count = 0 Then ClearSelectionToolStripMenuItem_Click(sender, e)
        CountSearchResultsTV()
    End Sub
#End Region

#Region "TV Shows"
    Private Function ShowRecord(ByVal sr As Integer) As String
        ' Builds the local record path from the last part of the row's folder and the file name.
        ' For example, folder "D:\TV\Lost" and file "ep1.avi" give Fldr & "Lost - ep1.avi.ePlay".
        Return Fldr & IO.Path.GetFileName(dgvTV.Item(1, sr).Value) & " - " & dgvTV.Item(0, sr).Value & ".ePlay"
    End Function

    ' A show record holds columns 4 to 13 (Resolution, TV Show, S x E, Episode title ... Creator,
    ' IMDB URL), then X, Last watched and Colour.
    Private Sub SaveShow()
        ' The row comes from SaveTVNum, which callers set before each call.
        Dim sr As Integer = SaveTVNum
        Dim tDat As String = ""
        ' Values are written in their string form, each followed by "^", giving thirteen fields in
        ' all; a value that contains "^" would shift every later field when FillShow reads it
        ' back.
        For c As Integer = 4 To 13
            tDat = tDat & dgvTV.Item(c, sr).Value & "^"
        Next
        My.Computer.FileSystem.WriteAllText(ShowRecord(sr), tDat & dgvTV.Item(18, sr).Value & "^" & _
                        dgvTV.Item(17, sr).Value & "^" & dgvTV.Item(19, sr).Value, False)
    End Sub

    Private Sub btnTVsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTVsave.Click
        lblStatus.Text = "Saving TV shows..."
        ' Every row is rewritten, not only rows that changed.
        For ctTV As Integer = 0 To dgvTV.Rows.Count - 1
            SaveTVNum = ctTV
            SaveShow()
        Next
        lblStatus.Text = "TV shows saved successfully!"
    End Sub

    ''' <summary>
    ''' Inverse of SaveShow: fields 0 to 9 go to columns 4 to 13, and fields 10, 11 and 12 go to
    ''' columns 18, 17 and 19. A record with fewer than thirteen fields throws on the index.
    ''' </summary>
    Private Sub FillShow(ByVal sr As Integer, ByVal tDat As String)
        Dim Fields() As String = tDat.Split("^")
        For c As Integer = 0 To 9
            dgvTV.Item(c + 4, sr).Value = Fields(c)
        Next
        dgvTV.Item(18, sr).Value = Fields(10)
        dgvTV.Item(17, sr).Value = Fields(11)
        dgvTV.Item(19, sr).Value = Fields(12)
        ' The colour passes through the shared StringCol and SelColr fields into GetSTRcolr, then
        ' colours the text of columns 5 to 7.
        StringCol = Fields(12)
        GetSTRcolr()
        For c As Integer = 5 To 7
            dgvTV.Item(c, sr).Style.ForeColor = SelColr
        Next
    End Sub

    Private Sub TVEditMode()
        TVFilenameToolStripMenuItem.Checked = True
        GenreToolStripMenuItem.Checked = True
        CountryToolStripMenuItem.Checked = True
        CreatorToolStripMenuItem.Checked = True
        dgvTV.Columns(0).Visible = True
        dgvTV.Columns(8).Visible = True
        dgvTV.Columns(11).Visible = True
        dgvTV.Columns(12).Visible = True
    End Sub

    ''' <summary>
    ''' Scans ProcessPath and its sub-folders for video files and appends each to dgvTV. Each row
    ''' is filled from a local record, a downloaded record, or the player plus the show and
    ''' episode chosen on pnlTVtit.
    ''' </summary>
    Private Sub Load_tPath()
        ' New rows are appended after the existing ones, so row sr of the n-th new file is n +
        ' TotalInFolder; this only holds while TotalShows equals dgvTV's row count on entry.
        Dim TotalInFolder = TotalShows
        Dim ct As Integer
        prgStatus.Style = ProgressBarStyle.Marquee
        ' Clearing Skip all here means a Skip all ticked during an earlier scan does not carry
        ' into this one.
        chkSALL.Checked = False
        lstTree.Items.Clear()
        Try
            ProcessTree(ProcessPath)
            For Each tDir As String In lstTree.Items
                For Each foundFile As String In My.Computer.FileSystem.GetFiles(tDir)
                    Dim UpFoundFile = foundFile.ToUpper
                    ' The extension test runs on the upper-cased path, so ".mkv" and ".MKV" both
                    ' match.
                    If UpFoundFile.EndsWith(".AVI") Or UpFoundFile.EndsWith(".DIVX") Or UpFoundFile.EndsWith(".MPG") Or UpFoundFile.EndsWith(".MPEG") Or UpFoundFile.EndsWith(".MKV") Or UpFoundFile.EndsWith(".MOV") Or UpFoundFile.EndsWith(".WMV") Or UpFoundFile.EndsWith(".MP4") Then
                        ' lsttFiles works as a queue alongside the new rows: item 0 is always the
                        ' file being processed, and it is removed at the end of each pass.
                        lsttFiles.Items.Add(foundFile)
                        dgvTV.Rows.Add(IO.Path.GetFileName(foundFile), tDir)
                        TotalShows += 1
                        ct += 1
                    End If
                Next
            Next
            prgStatus.Style = ProgressBarStyle.Continuous
            prgStatus.Maximum = ct
            Dim tCtrlNo As Integer
            Do While tCtrlNo < ct
                Dim sr As Integer = tCtrlNo + TotalInFolder
                Dim seShow As String = lsttFiles.Items(0)
                lblStatus.Text = "Processing TV Shows... " & seShow
                Application.DoEvents()
                ' Each file is filled from its local record if one exists, otherwise from the
                ' server when AutDn is set, otherwise by probing it in the player and asking the
                ' user. Only the last two paths save a new record.
                If My.Computer.FileSystem.FileExists(ShowRecord(sr)) Then
                    FillShow(sr, My.Computer.FileSystem.ReadAllText(ShowRecord(sr)))
                Else
                    Dim Tagged As Boolean = False
                    If AutDn = True Then
                        Try
                            My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/shows/" & dgvTV.Item(0, sr).Value & ".ePlay", ShowRecord(sr), "upload@bravevik.example", "FTP_PASSWORD")
                            FillShow(sr, My.Computer.FileSystem.ReadAllText(ShowRecord(sr)))
                            Tagged = True
                        Catch ex As Exception
                        End Try
                    End If
                    If Tagged = False Then
                        wmp.URL = seShow
                        ' Polls every 100 ms, pumping messages, while the player is still opening
                        ' the file, then reads duration and frame size from the current item.
                        Do While wmp.openState = WMPLib.WMPOpenState.wmposOpeningUnknownURL
                            Threading.Thread.Sleep(100)
                            Application.DoEvents()
                        Loop
                        dgvTV.Item(9, sr).Value = wmp.Ctlcontrols.currentItem.durationString
                        dgvTV.Item(4, sr).Value = wmp.Ctlcontrols.currentItem.imageSourceWidth & " x " & wmp.Ctlcontrols.currentItem.imageSourceHeight
                        dgvTV.Item(18, sr).Value = "X"
                        wmp.Ctlcontrols.stop()
                        If chkSALL.Checked = False Then
                            If PreConTV = False Then ConnectTV()
                            ' Only item 0 of lstEpisodes is kept; SelectedIndex 0 means no episode
                            ' was chosen.
                            While lstEpisodes.Items.Count > 1
                                lstEpisodes.Items.RemoveAt(1)
                            End While
                            lstEpisodes.SelectedIndex = 0
                            lblTVfile.Text = seShow
                            pnlTVtit.BringToFront()
                            cmbTVtit.Focus()
                            Me.UseWaitCursor = False
                            ' Okay sets TVop to 1, Skip file and Skip all to 2.
                            TVop = 0
                            ' A busy wait that keeps the UI responsive; this method does not
                            ' return until a button or Skip all changes TVop, and other UI events
                            ' run inside this loop meanwhile.
                            While TVop = 0
                                Application.DoEvents()
                            End While
                            Me.UseWaitCursor = True
                            pnlTVtit.SendToBack()
                            ' On Okay the typed show name goes to column 5; if a real episode was
                            ' chosen, its server record is downloaded to the local path and fills
                            ' the row. A failed download is ignored and the probed values stay.
                            ' Skip keeps only the probed values.
                            If TVop = 1 Then
                                dgvTV.Item(5, sr).Value = cmbTVtit.Text
                                If lstEpisodes.SelectedIndex > 0 Then
                                    Try
                                        My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/shows/" & lstEpisodes.SelectedItem & ".ePlay", ShowRecord(sr), "upload@bravevik.example", "FTP_PASSWORD", False, 10000, True)
                                        FillShow(sr, My.Computer.FileSystem.ReadAllText(ShowRecord(sr)))
                                    Catch ex As Exception
                                    End Try
                                End If
                            End If
                        End If
                    End If
                    ' The record is saved even for skipped files, so the next scan finds it
                    ' locally and does not ask again.
                    SaveTVNum = sr
                    SaveShow()
                End If
                Dim tFileInfo As New IO.FileInfo(seShow)
                ' Size in MB is rounded by CLng: 734,003,200 bytes is exactly 700, giving "700
                ' Mb".
                Dim lenout As String = CLng(tFileInfo.Length / 1024 / 1024)
                dgvTV.Item(2, sr).Value = lenout & " Mb"
                dgvTV.Item(3, sr).Value = tFileInfo.CreationTime
                tCtrlNo += 1
                lsttFiles.Items.RemoveAt(0)
                prgStatus.Value += 1
            Loop
        Catch ex As Exception
            ' Any exception ends the whole scan, leaving the remaining files of this folder
            ' unprocessed.
            lblStatus.Text = "Bad location: " & ProcessPath
        End Try
        prgStatus.Value = 0
        CountSearchResultsTV()
    End Sub

    Private Sub btnTVfind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTVfind.Click
        ' Rebuilds lstEpisodes after item 0 from the server episodes whose show part matches the
        ' typed title, ignoring case and surrounding spaces, so "lost " matches "Lost - S01E01".
        While lstEpisodes.Items.Count > 1
            lstEpisodes.Items.RemoveAt(1)
        End While
        For Each Episode As String In lstEps.Items
            If Episode.Split("-")(0).Trim.ToLower = cmbTVtit.Text.Trim.ToLower Then lstEpisodes.Items.Add(Episode)
        Next
    End Sub

    Private Sub btnTVokay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTVokay.Click
        ' TVop 1 ends the wait loop in Load_tPath as Okay.
        TVop = 1
    End Sub

    Private Sub btnTVskip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTVskip.Click
        ' TVop 2 ends the wait loop as a skip of this file only.
        TVop = 2
    End Sub

    Private Sub chkSALL_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSALL.CheckedChanged
        ' Ticking Skip all also ends the current wait as a skip, and Load_tPath shows no panel for
        ' the rest of the scan.
        If chkSALL.Checked = True Then TVop = 2
    End Sub

    Private Sub WatchPlaylist()
        Dim UseEPLsaved As Boolean = UseEPL
        Dim Episodes As String = ""
        ' Each episode is recorded and its subtitles and charts done as a single play is, in the
        ' ePlayer; then the whole list goes to the chosen player.
        UseEPL = True
        For Each Episode As String In lstTVpl.Items
            ' Linear search from row 0 for the row whose "folder\file" key equals the playlist
            ' entry.
            Dim sr As Integer = 0
            While dgvTV.Item(1, sr).Value & "\" & dgvTV.Item(0, sr).Value <> Episode
                sr += 1
            End While
            ' Column 15 is passed as though that cell had been clicked, so each episode goes
            ' through the same single-play handling.
            ClickPlayEpisode(New DataGridViewCellEventArgs(15, sr))
            Episodes = Episodes & Episode & vbCrLf
        Next
        ' The saved choice is restored before deciding which player receives the whole list.
        UseEPL = UseEPLsaved
        ' When EPLogo is set, the logo clip becomes the first entry of the playlist.
        If EPLogo = True Then Episodes = SecFldr & "eLogo.wmv" & vbCrLf & Episodes
        ' The playlist is written to the application folder and overwritten each time.
        My.Computer.FileSystem.WriteAllText(SecFldr & "ePlay.m3u", "#EXTM3U" & vbCrLf & Episodes, False)
        If UseEPL = False Then
            ' Process.Start opens the playlist with whatever program is associated with .m3u
            ' files.
            System.Diagnostics.Process.Start(SecFldr & "ePlay.m3u")
        Else
            tabs.SelectTab(tabPlayer)
            wmp.URL = SecFldr & "ePlay.m3u"
            If EPLful = True Then wmp.fullScreen = True
        End If
    End Sub
#End Region

#Region "Friends"
    ''' <summary>
    ''' The friend's address is checked by downloading their reg.dat into the cache and deleting it;
    ''' if that fails, a message is shown and nothing is sent. A one-character file named PlayaEM
    ''' &amp; "^P" is then uploaded into the friend's friends folder. The address is lower-cased in
    ''' both paths. Errors from the upload are not caught here.
    ''' </summary>
    Private Sub Search4Friend()
        Try
            My.Computer.Network.DownloadFile("ftp://ftp.files-host.example/ePlay/playaz/" & txtAddFriend.Text.ToLower & "/reg.dat", Fldr & "cache\friend.dat", "upload@files-host.example", "<ftp-password>", False, 10000, True)
            Kill(Fldr & "cache\friend.dat")
        Catch ex As Exception
            MsgBox(txtAddFriend.Text & " is not an ePlaya !" & vbCr & "Please check the e-mail address.", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        My.Computer.FileSystem.WriteAllText(Fldr & "cache\fc", "P", False)
        My.Computer.Network.UploadFile(Fldr & "cache\fc", "ftp://ftp.files-host.example/ePlay/playaz/" & txtAddFriend.Text.ToLower & "/friends/" & PlayaEM & "^P", "upload@files-host.example", "<ftp-password>")
        Kill(Fldr & "cache\fc")
        lblStatus.Text = "Friend request sent"
        MsgBox("Your friend request was sent to " & txtAddFriend.Text & " !", MsgBoxStyle.Information)
    End Sub
#End Region
End Class
