Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.IO
Imports System.Net
Imports System.Net.Mail

Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Offers random TV episodes from the filtered grid and plays the one the user accepts,
    ''' recolours rows marked as watched, reports duplicate movie titles, toggles display options,
    ''' and registers a new community account over FTP, then mails the password. RandomShow,
    ''' ColourTVbySF and ColourMovBySF all locate a row by comparing the form-level SingleFile path
    ''' with grid cells, so SingleFile must be set before either colour method runs. lstRandom is
    ''' shared scratch space: it holds candidate indexes when picking a show, sorted titles when
    ''' finding duplicates, and the downloaded name list during registration, and each of these
    ''' clears it before or after use. Registration runs in a fixed order: check the screen name
    ''' against the downloaded list, upload the extended list, build and encrypt the account record
    ''' through DND and EncryptSettings, create the remote account folder and upload the record, set
    ''' the Playa fields and call SaveAccount, create subfolders, and finally send the password by
    ''' e-mail.
    ''' </summary>
    Private Sub RandomShow()

        ' RandShow below is sized by FoundShows, so FoundShows must be at least the number of
        ' visible dgvTV rows the copy loop finds, or RandShow(…, MS1) would index past its second
        ' dimension.
        lstRandom.Items.Clear()
        CountSearchResultsTV()

        ' MS1 starts at 0 and counts the visible rows copied so far; it is both the column in
        ' RandShow and the value stored in lstRandom for that row.
        Dim MS1 As Integer
        Dim Tv1 As Integer = 0
        ' Six fields per candidate: 0 is the full path built from column 1, a backslash and column
        ' 0; 1 is the prompt text "col5 - col6: col7"; 2 is column 5, later CurrTitle; 3 is column
        ' 8, the history location; 4 is "col5 - col6" for the history grid; 5 is column 7, copied
        ' into TVsub.
        Dim RandShow(5, FoundShows - 1) As String
        ' Every row up to TotalShows is scanned, but only rows left visible by the current filter
        ' become candidates, so the suggestions follow the search results.
        Do While Tv1 < TotalShows
            If dgvTV.Rows(Tv1).Visible Then
                RandShow(0, MS1) = dgvTV.Item(1, Tv1).Value & "\" & dgvTV.Item(0, Tv1).Value
                RandShow(1, MS1) = dgvTV.Item(5, Tv1).Value & " - " & dgvTV.Item(6, Tv1).Value & ": " & dgvTV.Item(7, Tv1).Value
                RandShow(2, MS1) = dgvTV.Item(5, Tv1).Value
                RandShow(3, MS1) = dgvTV.Item(8, Tv1).Value
                RandShow(4, MS1) = dgvTV.Item(5, Tv1).Value & " - " & dgvTV.Item(6, Tv1).Value
                RandShow(5, MS1) = dgvTV.Item(7, Tv1).Value
                ' lstRandom now holds the candidate indexes still on offer; with three visible
                ' rows it holds 0, 1 and 2, and refused entries are removed from it below.
                lstRandom.Items.Add(MS1)
                MS1 = MS1 + 1
            End If
            Tv1 = Tv1 + 1
        Loop

        ' Tv1 is reused to count refusals, so at most FoundShows suggestions are made before the
        ' loop gives up.
        Tv1 = 0
        Dim RandCount As Integer = FoundShows
        Do While Tv1 < FoundShows
            Dim ShFnd As Integer
            Dim ShNme As String
            Dim ShFile As String
            Dim ShCHEK As String
            Dim ShLoc As String
            ' A new Random is created on each pass; Randomize seeds only the VB Rnd function and
            ' has no effect on ShRNG.
            Dim ShRNG As New Random
            Dim GenRand As Integer
            Randomize()
            ' GenRand is a position in lstRandom, from 0 to RandCount - 1, not a row number; if
            ' lstRandom holds {0, 2} after 1 was refused, RandCount is 2 and GenRand = 1 gives
            ' ShFnd = 2.
            GenRand = ShRNG.Next(0, RandCount)
            ShFnd = lstRandom.Items.Item(GenRand)
            ShNme = RandShow(1, ShFnd)
            ShFile = RandShow(0, ShFnd)
            ShCHEK = RandShow(2, ShFnd)
            ShLoc = RandShow(3, ShFnd)
            TVsub = RandShow(5, ShFnd)
            If MessageBox.Show("May I suggest... " & ShNme & "?" & vbCr & vbCr & "Do you want to watch this TV show??", "ePlay: Random TV shows", MessageBoxButtons.YesNo, _
        MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                ' This linear search has no upper bound and relies on ShFile having come from a
                ' dgvTV row; it stops one row past the match, which is why dgRef is decremented
                ' afterwards.
                dgRef = 0
                Dim tvFnd As Boolean = False
                Do While Not tvFnd
                    If dgvTV.Item(1, dgRef).Value & "\" & dgvTV.Item(0, dgRef).Value = ShFile Then
                        tvFnd = True
                    End If
                    dgRef = dgRef + 1
                Loop
                ' SingleFile must hold the chosen path before ColourTVbySF runs, because that
                ' method finds its row by this value.
                SingleFile = ShFile
                ColourTVbySF()
                CurrTitle = ShCHEK
                dgRef = dgRef - 1

                ' SRCHfnd starts at 0 by default; setting it to TotalShows on a match ends the
                ' loop with TVthisnum holding the matching row.
                Dim TVthisnum As Integer
                Dim SRCHfnd As Integer
                Do While SRCHfnd < TotalShows
                    If SingleFile = dgvTV.Item(1, SRCHfnd).Value & "\" & dgvTV.Item(0, SRCHfnd).Value Then
                        TVthisnum = SRCHfnd
                        SRCHfnd = TotalShows
                    End If
                    SRCHfnd = SRCHfnd + 1
                Loop
                ' Column 17 receives the current time as the last-watched value before the show is
                ' saved and played.
                dgvTV.Item(17, TVthisnum).Value = Now
                Dim TVthisShow As String = SingleFile & ".ePlay"
                TVthisShow = TVthisShow.Replace(dgvTV.Item(1, TVthisnum).Value, "")
                ' ProcessPath and SaveTVNum are assigned before SaveShow and PlayEpisode are
                ' called, so both calls see the chosen row's folder and index.
                ProcessPath = dgvTV.Item(1, TVthisnum).Value
                SaveTVNum = TVthisnum
                SaveShow()
                PlayEpisode()

                ' After an accepted show the candidate list is emptied, so nothing stale is left
                ' in lstRandom for later users.
                RandCount = 0
                lstRandom.Items.Clear()
                ' The new history row takes Now in its first cell and is filled through Rows.Count
                ' - 1, which is that row until the grid is sorted afterwards.
                dgvHistory.Rows.Add(Now)
                dgvHistory.Item(1, dgvHistory.Rows.Count - 1).Value = RandShow(4, ShFnd)
                dgvHistory.Item(2, dgvHistory.Rows.Count - 1).Value = ShLoc
                dgvHistory.Item(3, dgvHistory.Rows.Count - 1).Value = "TV Show: Random"
                dgvHistory.Item(8, dgvHistory.Rows.Count - 1).Value = ShCHEK
                dgvHistory.Sort(Column29, System.ComponentModel.ListSortDirection.Descending)
                ' The log line is appended with caret-separated fields: time, prompt text,
                ' location, the fixed source label, two empty fields, then the title, ending in a
                ' carriage return.
                My.Computer.FileSystem.WriteAllText(Fldr & "History.log", Now() & "^" & ShNme & "^" & ShLoc & "^TV Show: Random^^^" & ShCHEK & vbCr, True)
                ' Setting Tv1 to FoundShows ends the suggestion loop once a show has been
                ' accepted.
                Tv1 = FoundShows
            Else
                ' A refused candidate is removed at its list position and RandCount shrinks with
                ' it, so the next Next call stays within the remaining items and never repeats a
                ' refused show.
                RandCount = RandCount - 1
                Tv1 = Tv1 + 1
                lstRandom.Items.RemoveAt(GenRand)
            End If
        Loop

    End Sub

    ''' <summary>
    ''' Finds the movie row whose column 0 equals SingleFile; if no row matches, SngMovFnd keeps its
    ''' default of 0, so the first row is the one recoloured.
    ''' </summary>
    Private Sub ColourMovBySF()
        Dim SngMovFnd As Integer
        Dim MVsrchfnd As Integer = 0
        Do While MVsrchfnd < TotalMovs
            If SingleFile = dgvMovs.Item(0, MVsrchfnd).Value Then
                SngMovFnd = MVsrchfnd
                MVsrchfnd = TotalMovs
            End If
            MVsrchfnd = MVsrchfnd + 1
        Loop
        ' GetCMBcolorM is called before SelColr is read, so the colour applied to column 5 is the
        ' one it leaves in SelColr.
        GetCMBcolorM()
        dgvMovs.Item(5, SngMovFnd).Style.ForeColor = SelColr
        ' For a named colour, Color.ToString gives "Color [Red]"; taking the part after "[" and
        ' dropping "]" gives "color.Red", which is stored in column 20 as the saved watch colour.
        Dim SelColrX As String = mkcWatchColM.SelectedColor.ToString
        SelColrX = "color." & SelColrX.Split("[")(1)
        SelColrX = SelColrX.Replace("]", "")
        dgvMovs.Item(20, SngMovFnd).Value = SelColrX
    End Sub
    ''' <summary>
    ''' Matches SingleFile against the folder in column 1 joined to the file name in column 0, the
    ''' same path format RandomShow builds; with no match, row 0 is used.
    ''' </summary>
    Private Sub ColourTVbySF()
        Dim SngTVfnd As Integer
        Dim TVsrchfnd As Integer = 0
        Do While TVsrchfnd < TotalShows
            If SingleFile = dgvTV.Item(1, TVsrchfnd).Value & "\" & dgvTV.Item(0, TVsrchfnd).Value Then
                SngTVfnd = TVsrchfnd
                TVsrchfnd = TotalShows
            End If
            TVsrchfnd = TVsrchfnd + 1
        Loop
        GetCMBcolorT()
        ' Columns 5, 6 and 7 are recoloured together because they form the show, season and
        ' episode text shown in the prompt.
        dgvTV.Item(5, SngTVfnd).Style.ForeColor = SelColr
        dgvTV.Item(6, SngTVfnd).Style.ForeColor = SelColr
        dgvTV.Item(7, SngTVfnd).Style.ForeColor = SelColr
        ' Uses the same "Color [Name]" to "color.Name" conversion as ColourMovBySF, but stores the
        ' result in column 19.
        Dim SelColrX As String = mkcWatchCol.SelectedColor.ToString
        SelColrX = "color." & SelColrX.Split("[")(1)
        SelColrX = SelColrX.Replace("]", "")
        dgvTV.Item(19, SngTVfnd).Value = SelColrX
    End Sub
    ''' <summary>
    ''' Copies column 5 of every movie row into lstRandom and sorts it, so equal titles end up next
    ''' to each other and only neighbouring items need comparing.
    ''' </summary>
    Private Sub FindDuplicatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FindDuplicatesToolStripMenuItem.Click
        Dim DupCount As Integer = 0
        Do While DupCount < TotalMovs
            lstRandom.Items.Add(dgvMovs.Item(5, DupCount).Value)
            DupCount = DupCount + 1
        Loop
        lstRandom.Sorted = True
        DupCount = 0
        Dim DupPre As String
        ' Each item is compared with the one before it, so a title that appears three times
        ' produces two messages; the list is cleared afterwards.
        Do While DupCount < TotalMovs
            If DupCount > 0 Then
                DupPre = (lstRandom.Items.Item(DupCount - 1))
            End If
            If DupPre = lstRandom.Items.Item(DupCount) Then
                MsgBox(DupPre)
            End If
            DupCount = DupCount + 1
        Loop
        lstRandom.Items.Clear()
    End Sub

    ''' <summary>
    ''' The Transp flag follows the menu check state and is persisted by SaveSettings, which runs on
    ''' every toggle.
    ''' </summary>
    Private Sub TransparentModeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransparentModeToolStripMenuItem.Click
        If TransparentModeToolStripMenuItem.Checked = True Then
            Me.Opacity = 0.8
            Transp = True
        Else
            Me.Opacity = 1
            Transp = False
        End If
        SaveSettings()
    End Sub

    ''' <summary>
    ''' Menu check state drives column 3 of the movie grid; the next two handlers do the same for
    ''' columns 4 and 17.
    ''' </summary>
    Private Sub AddedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddedToolStripMenuItem.Click
        If AddedToolStripMenuItem.Checked = True Then
            dgvMovs.Columns(3).Visible = True
        Else
            dgvMovs.Columns(3).Visible = False
        End If
    End Sub

    Private Sub ResolutionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResolutionToolStripMenuItem.Click
        If ResolutionToolStripMenuItem.Checked = True Then
            dgvMovs.Columns(4).Visible = True
        Else
            dgvMovs.Columns(4).Visible = False
        End If
    End Sub

    Private Sub LastWatchedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LastWatchedToolStripMenuItem.Click
        If LastWatchedToolStripMenuItem.Checked = True Then
            dgvMovs.Columns(17).Visible = True
        Else
            dgvMovs.Columns(17).Visible = False
        End If
    End Sub

    Private Sub btnReg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReg.Click
        ' DoEvents lets the status label repaint before the blocking network calls below.
        lblStatus.Text = "Checking screen name..."
        Application.DoEvents()
        lstRandom.Items.Clear()
        ' The name is lowercased for matching against the server list, while the empty check uses
        ' the raw text.
        Dim stNME As String = txtReg2.Text.ToLower
        If txtReg2.Text = "" Then
            MsgBox("You must choose a screen name!", MsgBoxStyle.Exclamation)
        Else

            Dim stAVL As Boolean = False
            ' Any cached copy is deleted first so the list read below is the one just downloaded.
            If My.Computer.FileSystem.FileExists(Fldr & "cache\names.txt") = True Then
                Kill(Fldr & "cache\names.txt")
            End If
            Try
                ' Each non-empty line of the downloaded list is kept in lstRandom so the whole
                ' list can be written back later; stAVL ends True when the lowercased screen name
                ' is already in the list.
                My.Computer.Network.DownloadFile("ftp://ftp.mediahub.example/ePlay/names.txt", Fldr & "cache\names.txt", "upload@mediahub.example", "FTP_PASSWORD")
                Dim sr1 As StreamReader = File.OpenText(Fldr & "cache\names.txt")
                Dim nxt1 As String
                Do While sr1.Peek() > -1
                    nxt1 = sr1.ReadLine()
                    If nxt1 <> "" Then
                        lstRandom.Items.Add(nxt1)
                    End If
                    If nxt1 = stNME Then
                        stAVL = True
                    End If
                Loop
                sr1.Close()
            Catch ex As Exception
                MsgBox("Unable to connect to MediaNet servers, try again later!")
                lblStatus.Text = "Registration failed!"
                Exit Sub
            End Try

            ' When the name is free, the list is rebuilt from lstRandom with the new name appended
            ' and uploaded over the server copy.
            If stAVL = False Then
                lblStatus.Text = "Registering new user..."
                Application.DoEvents()
                Kill(Fldr & "cache\names.txt")
                lstRandom.Items.Add(stNME)
                Dim sw1 As StreamWriter = File.CreateText(Fldr & "cache\names.txt")
                Dim NameNo As Integer = 0
                Do While NameNo < lstRandom.Items.Count
                    sw1.WriteLine(lstRandom.Items.Item(NameNo))
                    NameNo = NameNo + 1
                Loop
                sw1.Close()
                Try
                    My.Computer.Network.UploadFile(Fldr & "cache\names.txt", "ftp://ftp.mediahub.example/ePlay/names.txt", "upload@mediahub.example", "FTP_PASSWORD")
                Catch ex As Exception
                    MsgBox("Unable to connect to MediaNet servers, try again later!")
                    lblStatus.Text = "Registration failed!"
                    lstRandom.Items.Clear()
                    Exit Sub
                End Try
                ' FCount reaches 4 only when the address, screen name and txtReg3 are non-empty
                ' and cmbReg holds exactly one of the two accepted choices.
                Dim FCount As Integer
                If txtReg1.Text <> "" Then
                    FCount = FCount + 1
                End If
                If txtReg2.Text <> "" Then
                    FCount = FCount + 1
                End If
                If txtReg3.Text <> "" Then
                    FCount = FCount + 1
                End If
                If cmbReg.Text = "I'm a boy" Or cmbReg.Text = "I'm a girl" Then
                    FCount = FCount + 1
                End If
                If FCount = 4 Then
                    Dim PWRND As New System.Security.Cryptography.RNGCryptoServiceProvider
                    Dim PWBytes(3) As Byte
                    Dim PWGEN As Integer
                    Dim PWRAND As String
                    PWRND.GetBytes(PWBytes)
                    ' Four bytes from the cryptographic generator become an unsigned integer taken
                    ' modulo 50, giving a word index from 0 to 49; for example 1234 mod 50 = 34
                    ' selects "Tentacle".
                    PWGEN = CInt(BitConverter.ToUInt32(PWBytes, 0) Mod 50UI)
                    If PWGEN = 0 Then
                        PWRAND = "Pickle"
                    End If
                    If PWGEN = 1 Then
                        PWRAND = "Sausage"
                    End If
                    If PWGEN = 2 Then
                        PWRAND = "Lemon"
                    End If
                    If PWGEN = 3 Then
                        PWRAND = "Butter"
                    End If

                    If PWGEN = 4 Then
                        PWRAND = "Tomato"
                    End If
                    If PWGEN = 5 Then
                        PWRAND = "Onion"
                    End If
                    If PWGEN = 6 Then
                        PWRAND = "Potato"
                    End If
                    If PWGEN = 7 Then
                        PWRAND = "Jelly"
                    End If

                    If PWGEN = 8 Then
                        PWRAND = "Chicken"
                    End If
                    If PWGEN = 9 Then
                        PWRAND = "Burger"
                    End If
                    If PWGEN = 10 Then
                        PWRAND = "Lettuce"
                    End If
                    If PWGEN = 11 Then
                        PWRAND = "Gravy"
                    End If

                    If PWGEN = 12 Then
                        PWRAND = "Orange"
                    End If
                    If PWGEN = 13 Then
                        PWRAND = "Melon"
                    End If
                    If PWGEN = 14 Then
                        PWRAND = "Bread"
                    End If
                    If PWGEN = 15 Then
                        PWRAND = "Cake"
                    End If

                    If PWGEN = 16 Then
                        PWRAND = "Biscuit"
                    End If
                    If PWGEN = 17 Then
                        PWRAND = "Noodles"
                    End If
                    If PWGEN = 18 Then
                        PWRAND = "Rice"
                    End If
                    If PWGEN = 19 Then
                        PWRAND = "Spaghetti"
                    End If

                    If PWGEN = 20 Then
                        PWRAND = "Pasta"
                    End If
                    If PWGEN = 21 Then
                        PWRAND = "Chocolate"
                    End If
                    If PWGEN = 22 Then
                        PWRAND = "Haggis"
                    End If
                    If PWGEN = 23 Then
                        PWRAND = "Tempura"
                    End If

                    If PWGEN = 24 Then
                        PWRAND = "Fish"
                    End If
                    If PWGEN = 25 Then
                        PWRAND = "Chips"
                    End If
                    If PWGEN = 26 Then
                        PWRAND = "Pizza"
                    End If
                    If PWGEN = 27 Then
                        PWRAND = "Cucumber"
                    End If

                    If PWGEN = 28 Then
                        PWRAND = "Milk"
                    End If
                    If PWGEN = 29 Then
                        PWRAND = "Water"
                    End If
                    If PWGEN = 30 Then
                        PWRAND = "Sushi"
                    End If
                    If PWGEN = 31 Then
                        PWRAND = "Seaweed"
                    End If

                    If PWGEN = 32 Then
                        PWRAND = "Octopus"
                    End If
                    If PWGEN = 33 Then
                        PWRAND = "Squid"
                    End If
                    If PWGEN = 34 Then
                        PWRAND = "Tentacle"
                    End If
                    If PWGEN = 35 Then
                        PWRAND = "Norway"
                    End If

                    If PWGEN = 36 Then
                        PWRAND = "Japan"
                    End If
                    If PWGEN = 37 Then
                        PWRAND = "Geisha"
                    End If
                    If PWGEN = 38 Then
                        PWRAND = "Shoji"
                    End If
                    If PWGEN = 39 Then
                        PWRAND = "Bamboo"
                    End If

                    If PWGEN = 40 Then
                        PWRAND = "Poodle"
                    End If
                    If PWGEN = 41 Then
                        PWRAND = "Husky"
                    End If
                    If PWGEN = 42 Then
                        PWRAND = "Alsation"
                    End If
                    If PWGEN = 43 Then
                        PWRAND = "Whiskers"
                    End If

                    If PWGEN = 44 Then
                        PWRAND = "Vampire"
                    End If
                    If PWGEN = 45 Then
                        PWRAND = "Forest"
                    End If
                    If PWGEN = 46 Then
                        PWRAND = "Woodland"
                    End If
                    If PWGEN = 47 Then
                        PWRAND = "Bush"
                    End If

                    If PWGEN = 48 Then
                        PWRAND = "Fire"
                    End If
                    If PWGEN = 49 Then
                        PWRAND = "Earth"
                    End If
                    If PWGEN = 50 Then
                        PWRAND = "Samurai"
                    End If
                    ' Eight random letters follow the word, so the password is not one of the list.
                    Dim PWTail(7) As Byte
                    PWRND.GetBytes(PWTail)
                    For Each PWByte As Byte In PWTail
                        ' Each byte maps to a lowercase letter through 97 + byte Mod 26; a byte of
                        ' 200 gives 200 mod 26 = 18 and character 115, "s".
                        PWRAND = PWRAND & Chr(97 + PWByte Mod 26)
                    Next
                    ' Because FCount required one of the two exact choices, SexGen is always set
                    ' to "M" or "F" here.
                    Dim SexGen As String
                    If cmbReg.Text = "I'm a boy" Then
                        SexGen = "M"
                    End If
                    If cmbReg.Text = "I'm a girl" Then
                        SexGen = "F"
                    End If

                    Dim strEnc As String
                    ' The record joins the password, screen name, txtReg3, sex, birth date text, a
                    ' literal 0, cmbRegCunt text, Uname and the join time with "¬" separators.
                    strEnc = PWRAND & "¬" & txtReg2.Text & "¬" & txtReg3.Text & "¬" & SexGen & "¬" & dtpReg.Text & "¬0" & "¬" & cmbRegCunt.Text & "¬" & Uname & "¬" & Now
                    ' DND carries the plain record into EncryptSettings, and strEnc reads the
                    ' result back from DND; DND is then left holding the plain password.
                    DND = strEnc
                    EncryptSettings()
                    strEnc = DND
                    DND = PWRAND
                    ' The encrypted record is written to a local file named after the address,
                    ' uploaded as reg.dat inside a new folder named after the lowercased address,
                    ' then deleted.
                    My.Computer.FileSystem.WriteAllText(Fldr & txtReg1.Text, strEnc, False)
                    Try
                        Dim Sysrequest As FtpWebRequest
                        ' Any exception while creating the folder or uploading is reported as an
                        ' existing account; by this point the screen name has already been added
                        ' to the uploaded name list.
                        Sysrequest = FtpWebRequest.Create("ftp://ftp.mediahub.example/ePlay/playaz/" & txtReg1.Text.ToLower)
                        Sysrequest.Method = WebRequestMethods.Ftp.MakeDirectory
                        Sysrequest.Credentials = New System.Net.NetworkCredential("upload@mediahub.example", "FTP_PASSWORD")
                        Dim Systresponse As FtpWebResponse = CType(Sysrequest.GetResponse, System.Net.FtpWebResponse)
                        Systresponse.Close()
                        My.Computer.Network.UploadFile(Fldr & txtReg1.Text, "ftp://ftp.mediahub.example/ePlay/playaz/" & txtReg1.Text.ToLower & "/reg.dat", "upload@mediahub.example", "FTP_PASSWORD")
                        Kill(Fldr & txtReg1.Text)
                    Catch ex As Exception
                        MsgBox("Account already exists!!", MsgBoxStyle.Critical)
                        lblStatus.Text = "Registration failed!"
                        Exit Sub
                    End Try
                    ' The in-memory account fields are filled with the new details, rank 1 and
                    ' default option flags before SaveAccount is called.
                    PlayaEM = txtReg1.Text.ToLower
                    PlayaPW = PWRAND
                    PlayaChEm = PlayaEM
                    PlayaChPw = PlayaPW
                    PlayaSN = txtReg2.Text
                    PlayaRN = txtReg3.Text
                    PlayaSX = SexGen
                    PlayaDB = dtpReg.Text
                    PlayaRK = 1
                    PlayaCT = cmbRegCunt.Text
                    PlayaJN = Now
                    PlayaZA = True
                    PlayaZB = False
                    PlayaZC = True
                    PlayaZD = True
                    PlayaZE = True
                    PlayaZF = True
                    PlayaZG = False
                    PlayaZH = 20
                    SaveAccount()
                    Try
                        ' A file holding "0" is uploaded as the account's enum file; failures here
                        ' are ignored and registration continues.
                        My.Computer.FileSystem.WriteAllText(Fldr & "cache\enum", "0", False)
                        My.Computer.Network.UploadFile(Fldr & "cache\enum", "ftp://ftp.mediahub.example/ePlay/playaz/" & txtReg1.Text.ToLower & "/enum", "upload@mediahub.example", "FTP_PASSWORD")
                        Kill(Fldr & "cache\enum")
                    Catch ex As Exception
                    End Try
                    Try
                        ' Creates the friends and reminders folders and a screen-name folder on a
                        ' second server; failures are ignored, and the first failure skips the
                        ' remaining requests in this block.
                        Dim Sysrequest2 As FtpWebRequest
                        Sysrequest2 = FtpWebRequest.Create("ftp://ftp.mediahub.example/ePlay/playaz/" & txtReg1.Text.ToLower & "/friends")
                        Sysrequest2.Method = WebRequestMethods.Ftp.MakeDirectory
                        Sysrequest2.Credentials = New System.Net.NetworkCredential("upload@mediahub.example", "FTP_PASSWORD")
                        Dim Systresponse2 As FtpWebResponse = CType(Sysrequest2.GetResponse, System.Net.FtpWebResponse)
                        Systresponse2.Close()
                        Dim Sysrequest3 As FtpWebRequest
                        Sysrequest3 = FtpWebRequest.Create("ftp://ftp.mediahub.example/ePlay/playaz/" & txtReg1.Text.ToLower & "/reminders")
                        Sysrequest3.Method = WebRequestMethods.Ftp.MakeDirectory
                        Sysrequest3.Credentials = New System.Net.NetworkCredential("upload@mediahub.example", "FTP_PASSWORD")
                        Dim Systresponse3 As FtpWebResponse = CType(Sysrequest3.GetResponse, System.Net.FtpWebResponse)
                        Systresponse3.Close()
                        Dim Sysrequest4 As FtpWebRequest
                        Sysrequest4 = FtpWebRequest.Create("ftp://ftp.bravevik.example/quaratec/ePlay/playaz/" & txtReg2.Text)
                        Sysrequest4.Method = WebRequestMethods.Ftp.MakeDirectory
                        Sysrequest4.Credentials = New System.Net.NetworkCredential("ftpweb@bravevik.example", "<ftp-password>")
                        Dim Systresponse4 As FtpWebResponse = CType(Sysrequest4.GetResponse, System.Net.FtpWebResponse)
                        Systresponse4.Close()
                    Catch ex As Exception
                    End Try
                    ' Any exception from SendVerifyMail is treated as an invalid address; the
                    ' owner is then notified through SendFailedMail, whose own failure is ignored.
                    Try
                        lblStatus.Text = "Sending verification e-mail..."
                        Application.DoEvents()
                        SendVerifyMail()
                        lblStatus.Text = "Registration complete!"
                        MsgBox("Your password has been sent by e-mail!", MsgBoxStyle.Information)
                        ' On success the registration tab is removed, so it cannot be used again
                        ' in this session.
                        tabs.SelectTab(tabPlayaz)
                        tabs.TabPages.Remove(tabReg)
                    Catch ex As Exception
                        MsgBox("No such e-mail address!!", MsgBoxStyle.Critical)
                        Try
                            SendFailedMail()
                        Catch exFailed As Exception
                        End Try
                        lblStatus.Text = "Registration failed!"
                    End Try
                Else
                    MsgBox("You must complete all fields to register!", MsgBoxStyle.Critical)
                End If
            Else
                MsgBox("Sorry, the screen name: " & txtReg2.Text & " is taken!" & vbCr & vbCr & "Please choose another screen name.", MsgBoxStyle.Exclamation)
            End If
            ' The cached list is removed and lstRandom cleared on every path that reaches this
            ' point; paths that leave through Exit Sub skip this cleanup.
            Kill(Fldr & "cache\names.txt")
            lstRandom.Items.Clear()
        End If

    End Sub
    ''' <summary>
    ''' Reads PlayaPW for the body, so it must run after the password has been assigned; a blind
    ''' copy goes to a fixed address, and exceptions reach the caller, which treats them as a bad
    ''' address.
    ''' </summary>
    Private Sub SendVerifyMail()
        Dim yourMail As New System.Net.Mail.MailMessage("ePlay@mediahub.example", txtReg1.Text)
        Dim fromAddress As New MailAddress("ePlay@mediahub.example")
        Dim toAddress As New MailAddress("owner@mediahub.example")
        With yourMail
            .From = fromAddress
            .Bcc.Add(toAddress)
            .Body = "Dear " & txtReg1.Text & " (aka: " & txtReg2.Text & ")," & vbCr & vbCr & "Thank you for registering with ePlay ! - You are now an official ePlaya !" & vbCr & vbCr & "Your default password is: " & PlayaPW & vbCr & vbCr & "Happy ePlaying," & vbCr & "ePlay MailBot" & vbCr & vbCr & "Please do not reply to this message!  - For support, please visit - www.playercommunity.example" & vbCr & vbCr
            .Subject = "ePlay: Thank you for registering with ePlay !"
        End With

        Dim smtpMail As New System.Net.Mail.SmtpClient("mail.uk2.net")
        Dim smtpUserInfo As New System.Net.NetworkCredential("ePlay@mediahub.example", "SMTP_PASSWORD")
        ' UseDefaultCredentials is turned off before the explicit credentials are assigned, so the
        ' SMTP login uses them rather than the Windows account.
        smtpMail.UseDefaultCredentials = False
        smtpMail.Credentials = smtpUserInfo
        smtpMail.Send(yourMail)
    End Sub
    ''' <summary>
    ''' Sends the owner address the text of txtReg1 as an account to remove; it is called only after
    ''' the verification mail fails.
    ''' </summary>
    Private Sub SendFailedMail()
        Dim yourMail As New System.Net.Mail.MailMessage("ePlay@mediahub.example", "owner@mediahub.example")
        Dim fromAddress As New MailAddress("ePlay@mediahub.example")
        With yourMail
            .From = fromAddress
            .Body = "Dear MediaNet representative," & vbCr & vbCr & "The following e-mail address does not exist and ePlay returned error code: 13." & vbCr & vbCr & "The following account should be removed from the web server immediately :" & vbCr & txtReg1.Text & vbCr & vbCr & "Happy ePlaying," & vbCr & "ePlay MailBot" & vbCr & vbCr & "Please do not reply to this message!  - To be actioned only by an official MediaNet representative" & vbCr & vbCr
            .Subject = "FAKE E-MAIL ADDRESS !! - DELETE ACCOUNT !!"
        End With

        Dim smtpMail As New System.Net.Mail.SmtpClient("mail.uk2.net")
        Dim smtpUserInfo As New System.Net.NetworkCredential("ePlay@mediahub.example", "SMTP_PASSWORD")
        smtpMail.UseDefaultCredentials = False
        smtpMail.Credentials = smtpUserInfo
        smtpMail.Send(yourMail)
    End Sub
    ''' <summary>
    ''' Mails the address in txtLog1B using PlayaRN, PlayaSN and DND, so DND must hold the plain
    ''' password when this is called.
    ''' </summary>
    Private Sub SendPasswordMail()
        Dim yourMail As New System.Net.Mail.MailMessage("ePlay@mediahub.example", txtLog1B.Text)
        Dim fromAddress As New MailAddress("ePlay@mediahub.example")
        With yourMail
            .From = fromAddress
            .Body = "Dear " & PlayaRN & " (aka: " & PlayaSN & ")," & vbCr & vbCr & "A request to e-mail your password for the ePlayaz community has been processed successfully." & vbCr & vbCr & "Your current password is: " & DND & vbCr & vbCr & "Happy ePlaying," & vbCr & "ePlay MailBot" & vbCr & vbCr & "Please do not reply to this message!  - For support, please visit - www.playercommunity.example" & vbCr & vbCr
            .Subject = "ePlay: Password reminder for ePlayaz community !"
        End With

        Dim smtpMail As New System.Net.Mail.SmtpClient("mail.uk2.net")
        Dim smtpUserInfo As New System.Net.NetworkCredential("ePlay@mediahub.example", "SMTP_PASSWORD")
        smtpMail.UseDefaultCredentials = False
        smtpMail.Credentials = smtpUserInfo
        smtpMail.Send(yourMail)
    End Sub
    ''' <summary>
    ''' Mirrors the registration address into the login box, so the login field already holds the
    ''' new account's address after registering.
    ''' </summary>
    Private Sub txtReg1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReg1.TextChanged
        txtLog1.Text = txtReg1.Text
    End Sub
    Private Sub btnLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLog.Click
        ProceedLogin()
    End Sub
End Class
