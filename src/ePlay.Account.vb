Imports WMPLib
Imports System.IO
Imports System.Net
Imports System.Math
Imports Microsoft.VisualBasic.FileIO
Imports System.ComponentModel
Partial Public Class ePlay
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Hold the e-mail and password as they were at the last successful account save.
    ''' btnAcSave_Click compares the text boxes against them to decide which "changed" notices to
    ''' show, then resets them to the newly saved values.
    ''' </summary>
    Dim PlayaChEm As String : Dim PlayaChPw As String

    ''' <summary>
    ''' Password recovery. It downloads the account record for the address in txtLog1B and decrypts
    ''' it through the shared DND buffer. It then checks the typed date of birth against field 4
    ''' and, on a match, sends the password by e-mail. AckBack records any failure so that the later
    ''' steps are skipped.
    ''' </summary>
    Private Sub btnLogB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogB.Click
        Dim AckBack As Boolean = False
        If Not txtLog1B.Text = "" Then
            ' DownloadFile without an overwrite argument throws if the target already exists, so a
            ' leftover copy must be removed first.
            If My.Computer.FileSystem.FileExists(Fldr & txtLog1B.Text) Then Kill(Fldr & txtLog1B.Text)
            Try
                ' The server folder is the lower-cased address, which is the same path SaveAccount
                ' uploads to. Any exception here, not only a missing file, is reported as "Account
                ' not found".
                My.Computer.Network.DownloadFile _
              ("ftp://ftp.streamhub.example/ePlay/playaz/" & LCase(txtLog1B.Text) & "/reg.dat", _
              Fldr & txtLog1B.Text, "upload@streamhub.example", "YOUR_FTP_PASSWORD")
            Catch ex As Exception
                lblPlayaStat.Text = "ePlayaz: Offline"
                lblStatus.Text = "Account fetch failed! - Account not found"
                MsgBox("Unable to retrieve account details !" & vbCr & vbCr & "Account not found on server !", MsgBoxStyle.Critical)
                AckBack = True
            End Try
            If AckBack = False Then
                ' Decrypt_settings works on DND in place. Afterwards DND holds the "¬"-separated
                ' record in SaveAccount's order: 0 password, 1 screen name, 2 real name, 3 sex, 4
                ' date of birth.
                DND = My.Computer.FileSystem.ReadAllText(Fldr & txtLog1B.Text)
                Decrypt_settings()
                ' Both sides go through CDate, so the values are compared as dates rather than as
                ' text. Field 4 was written from dtpAcDOB.Text, so a record saved as "01/02/1990"
                ' matches when the picker shows that same day.
                If CDate(DND.Split("¬")(4)) = CDate(dtpLog.Text) Then
                    lblStatus.Text = "E-mailing your password..."
                    ' DoEvents lets the status label repaint before the blocking mail call.
                    Application.DoEvents()
                    ' DND is overwritten last, after fields 1 and 2 have been read from it.
                    ' SendPasswordMail then runs with DND holding only field 0.
                    PlayaRN = DND.Split("¬")(2) : PlayaSN = DND.Split("¬")(1) : DND = DND.Split("¬")(0)
                    SendPasswordMail()
                    lblStatus.Text = "Password sent by e-mail"
                    MsgBox("Password was sent by e-mail !", MsgBoxStyle.Information)
                Else
                    lblStatus.Text = "Security failure: Access denied!"
                    MsgBox("Date of birth could not be verified !" & vbCr & "DOB entered is incorrect !", MsgBoxStyle.Exclamation)
                    AckBack = True
                End If
            End If
            ' Runs on every path, including a failed download or a wrong date, so the
            ' decrypted-source copy never stays on disk after this handler.
            If My.Computer.FileSystem.FileExists(Fldr & txtLog1B.Text) Then Kill(Fldr & txtLog1B.Text)
        Else
            MsgBox("You must enter your e-mail address !", MsgBoxStyle.Exclamation)
        End If
    End Sub
    Private Sub btnRegGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegGo.Click
        tabs.TabPages.Add(tabReg)
        tabs.SelectTab(tabReg)
    End Sub
    ''' <summary>
    ''' Builds the movie chart once per session, guarded by ChartsLoad. It lists the mcharts FTP
    ''' directory, where each file name is a title and its content is a count. The counts go into
    ''' dgvSYSmov, which is then sorted, and the first ten rows are copied into dgvTop10Mv. The
    ''' row-index pairing below assumes dgvSYSmov starts empty.
    ''' </summary>
    Private Sub tabZcharts_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabZcharts.Enter
        Dim Count, ChartRow As Integer
        Dim line As String
        If ChartsLoad = False Then
            lblStatus.Text = "Analysing usage data: Movies..."
            Application.DoEvents()
            Try

                Dim ftpRequest As Net.FtpWebRequest = _
                CType(Net.WebRequest.Create("ftp://ftp.streamhub.example/ePlay/mcharts/"), Net.FtpWebRequest)
                ' ListDirectory returns bare names, one per line, without sizes or dates.
                ftpRequest.Method = Net.WebRequestMethods.Ftp.ListDirectory
                ftpRequest.Credentials = _
                New Net.NetworkCredential("upload@streamhub.example", "YOUR_FTP_PASSWORD")
                Dim FTPResp As Net.FtpWebResponse = CType(ftpRequest.GetResponse(), Net.FtpWebResponse)
                Dim dirFTPStream As IO.Stream = FTPResp.GetResponseStream()
                Dim FTPReader As New IO.StreamReader(dirFTPStream, True)
                While dirFTPStream.CanRead
                    line = FTPReader.ReadLine()
                    ' In VB a Nothing string equals "", so the Nothing that ReadLine returns at
                    ' the end of the stream is filtered out like "." and "..".
                    If Not line = "." And Not line = ".." And Not line = "" Then
                        lstChtTits.Items.Add(line)
                    End If
                End While
                dirFTPStream.Close()
                FTPReader.Close()
                FTPResp.Close()
            Catch ex As Exception
                ' Titles already added to lstChtTits before a failure are still processed below.
                ' The message appears only when lstTitles has no items.
                If lstTitles.Items.Count = 0 Then
                    MsgBox("Movie charts could not be obtained" & vbCr & "from the StreamHub server !" & vbCr & vbCr & _
                           "Check your internet connection & firewall!", MsgBoxStyle.Exclamation, _
                           "StreamHub server error:")
                End If
            End Try

            ' Each row is added just before its count is set, so the row index equals ChartRow
            ' until the sort. If a download fails, or the file text does not convert to Integer,
            ' the exception is swallowed and that title's count cell stays empty.
            While ChartRow < lstChtTits.Items.Count
                line = lstChtTits.Items(ChartRow)
                dgvSYSmov.Rows.Add(line)
                Try
                    My.Computer.Network.DownloadFile( _
                    "ftp://ftp.streamhub.example/ePlay/mcharts/" & line, _
                    Fldr & "cache\" & line, "upload@streamhub.example", "YOUR_FTP_PASSWORD")
                    Count = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & line)
                    dgvSYSmov.Item(1, ChartRow).Value = Count
                Catch ex As Exception
                End Try

                ' Deleting the cached file keeps the next DownloadFile to this path from failing
                ' on an existing file.
                If My.Computer.FileSystem.FileExists(Fldr & "cache\" & line) Then Kill(Fldr & "cache\" & line)
                ChartRow += 1
            End While
            ' Sorting by Column28 in descending order puts the highest values first, ready for the
            ' top-ten copy.
            dgvSYSmov.Sort(Column28, ComponentModel.ListSortDirection.Descending)

            ' Copies at most ten rows. With four titles, ranks 1 to 4 are written and the loop
            ' stops at the row count.
            ChartRow = 0 : While ChartRow < 10 And ChartRow < dgvSYSmov.Rows.Count
                Dim Rank As String = ChartRow + 1
                dgvTop10Mv.Rows.Add(Rank)
                dgvTop10Mv.Item(1, ChartRow).Value = dgvSYSmov.Item(0, ChartRow).Value
                dgvTop10Mv.Item(2, ChartRow).Value = dgvSYSmov.Item(1, ChartRow).Value
                ChartRow += 1
            End While
            ' Set even when the listing failed, so re-entering the tab does not retry.
            ChartsLoad = True
        End If
    End Sub
    Private Sub ShowLogoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowLogoToolStripMenuItem.Click
        ' The menu item's check state is copied into EPLogo and persisted at once through
        ' SaveSettings.
        If ShowLogoToolStripMenuItem.CheckState = CheckState.Checked Then
            EPLogo = True
        Else
            EPLogo = False
        End If
        SaveSettings()
    End Sub
    Private Sub chkLog2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLog2.CheckedChanged
        If chkLog2.CheckState = CheckState.Checked Then
            Zautlog = True
        Else
            Zautlog = False
        End If
        ' Whatever is typed in the login boxes at the moment of the toggle is stored along with
        ' the auto-login flag.
        Zuname = txtLog1.Text
        Zpword = txtLog2.Text
        SaveSettings()
    End Sub
    ''' <summary>
    ''' Writes one dgvMovs row, chosen through SaveMovNum rather than a parameter, to
    ''' Fldr\Movies\&lt;name&gt;.ePlay, overwriting any existing file. Columns 5–14, 18, 19, 17, 4
    ''' and 20 are joined with "^" in exactly that order, so whatever reads these files must split
    ''' them in the same order.
    ''' </summary>
    Private Sub SaveMovie()
        Dim sr As Integer = SaveMovNum
        Dim MovFile As String = dgvMovs.Item(0, sr).Value & ".ePlay"
        ' Removes every occurrence of ProcessPath. With ProcessPath "D:\Films\" and column 0
        ' holding "D:\Films\Alien.avi", the file becomes "Alien.avi.ePlay".
        MovFile = MovFile.Replace(ProcessPath, "")
        My.Computer.FileSystem.WriteAllText(Fldr & "Movies\" & MovFile, _
                        dgvMovs.Item(5, sr).Value & "^" & dgvMovs.Item(6, sr).Value & "^" & _
                        dgvMovs.Item(7, sr).Value & "^" & dgvMovs.Item(8, sr).Value & "^" & _
                        dgvMovs.Item(9, sr).Value & "^" & dgvMovs.Item(10, sr).Value & "^" & _
                        dgvMovs.Item(11, sr).Value & "^" & dgvMovs.Item(12, sr).Value & "^" & _
                        dgvMovs.Item(13, sr).Value & "^" & dgvMovs.Item(14, sr).Value & "^" & _
                        dgvMovs.Item(18, sr).Value & "^" & dgvMovs.Item(19, sr).Value & "^" & _
                        dgvMovs.Item(17, sr).Value & "^" & dgvMovs.Item(4, sr).Value & "^" & _
                        dgvMovs.Item(20, sr).Value, False)
    End Sub
    ''' <summary>
    ''' Read-modify-write of a remote counter: download enum, add one, publish the result in
    ''' WatchCount, write it locally, upload it back, then call CalculateRank. A stored 41 becomes
    ''' 42. It does nothing unless PlayaOL is True. Any failure ends the attempt silently, and
    ''' CalculateRank is skipped.
    ''' </summary>
    Private Sub IncrementUser()
        If PlayaOL = True Then
            If My.Computer.FileSystem.FileExists(Fldr & "cache\enum") Then _
                Kill(Fldr & "cache\enum")
            Try
                My.Computer.Network.DownloadFile _
              ("ftp://ftp.streamhub.example/ePlay/playaz/" & PlayaEM & "/enum", _
              Fldr & "cache\enum", "upload@streamhub.example", "YOUR_FTP_PASSWORD")
                Dim increment As Integer
                increment = My.Computer.FileSystem.ReadAllText(Fldr & "cache\enum")
                increment += 1 : WatchCount = increment
                My.Computer.FileSystem.WriteAllText(Fldr & "cache\enum", increment, False)
                My.Computer.Network.UploadFile _
                (Fldr & "cache\enum", "ftp://ftp.streamhub.example/ePlay/playaz/" & PlayaEM & "/enum", _
                "upload@streamhub.example", "YOUR_FTP_PASSWORD")
                CalculateRank()
            Catch ex As Exception
            End Try
        End If
    End Sub
    Private Sub btnAcSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAcSave.Click
        PlayaEM = txtAcEmail.Text
        PlayaPW = txtAcPword.Text
        PlayaSN = txtAcSname.Text
        PlayaRN = txtAcRname.Text
        If cmbAcSex.Text = "I'm a boy" Then PlayaSX = "M" Else PlayaSX = "F"
        PlayaDB = dtpAcDOB.Text
        PlayaCT = cmbAcCunt.Text
        ' After a failed upload the Playa* fields keep the new values, but the baseline is not
        ' reset, so the change notices appear on the next successful save.
        If Not SaveAccount() Then Exit Sub
        If Not PlayaChEm = txtAcEmail.Text Then MsgBox _
        ("Your e-mail address was changed!", MsgBoxStyle.Information)
        If Not PlayaChPw = txtAcPword.Text Then MsgBox _
        ("Your password was changed!", MsgBoxStyle.Information)
        PlayaChEm = PlayaEM : PlayaChPw = PlayaPW
        lblStatus.Text = "Account details saved"
    End Sub
    ''' <summary>
    ''' Writes the account to reg.dat on the server. False, with a message, when the upload fails.
    ''' </summary>
    Private Function SaveAccount() As Boolean
        Dim Pset As String
        ' The field order is a contract. btnLogB_Click reads indices 0, 1, 2 and 4 by position, so
        ' inserting or reordering fields breaks password recovery.
        Pset = PlayaPW & "¬" & PlayaSN & "¬" & PlayaRN & "¬" & PlayaSX & "¬" & PlayaDB & "¬" & PlayaRK & "¬" & PlayaCT & "¬" & Uname & "¬" & PlayaJN & "¬" & PlayaZA & "¬" & PlayaZB & "¬" & PlayaZC & "¬" & PlayaZD & "¬" & PlayaZE & "¬" & PlayaZF & "¬" & PlayaZG & "¬" & PlayaZH
        DND = Pset
        ' EncryptSettings transforms DND in place, which is why the plaintext is placed in DND
        ' first and read back afterwards.
        EncryptSettings()
        Pset = DND
        ' The local file is named after the address as typed. The upload target uses the
        ' lower-cased address.
        My.Computer.FileSystem.WriteAllText(Fldr & PlayaEM, Pset, False)
        Try
            My.Computer.Network.UploadFile _
              (Fldr & PlayaEM, "ftp://ftp.streamhub.example/ePlay/playaz/" & LCase(PlayaEM) & "/reg.dat", _
              "upload@streamhub.example", "YOUR_FTP_PASSWORD")
            Kill(Fldr & PlayaEM)
            Return True
        Catch ex As Exception
            Kill(Fldr & PlayaEM)
            lblStatus.Text = "Account save failed!"
            MsgBox("Unable to save account details !" & vbCr & vbCr & "Check your internet connection & firewall!", MsgBoxStyle.Critical)
        End Try
    End Function
    Private Sub btnACSsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnACSsave.Click
        lblStatus.Text = "Saving changes to profile"
        Application.DoEvents()
        ' Checkbox-to-flag pairing is not in numeric order: chkACS2 sets PlayaZD and chkACS5 sets
        ' PlayaZC. Match the record positions in SaveAccount when changing this.
        If chkACS0.CheckState = CheckState.Checked Then PlayaZA = True Else PlayaZA = False
        If chkACS1.CheckState = CheckState.Checked Then PlayaZB = True Else PlayaZB = False
        If chkACS2.CheckState = CheckState.Checked Then PlayaZD = True Else PlayaZD = False
        If chkACS3.CheckState = CheckState.Checked Then PlayaZE = True Else PlayaZE = False
        If chkACS4.CheckState = CheckState.Checked Then PlayaZF = True Else PlayaZF = False
        If chkACS5.CheckState = CheckState.Checked Then PlayaZC = True Else PlayaZC = False
        If chkACS6.CheckState = CheckState.Checked Then PlayaZG = True Else PlayaZG = False
        PlayaZH = numACS.Value
        ' The result is ignored. A failure is still reported by SaveAccount's own message box, and
        ' the status goes to "Ready" regardless.
        SaveAccount()
        lblStatus.Text = "Ready"
    End Sub
    Private Sub TVFilenameToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TVFilenameToolStripMenuItem.Click
        ' The menu items use CheckOnClick, so CheckState has already flipped when Click runs and
        ' the column simply follows it. These handlers address dgvTV columns by position in
        ' Columns.AddRange: 0 filename, 1 path, 2 size, 3 added, 4 resolution. User reordering
        ' changes only DisplayIndex, not these indices.
        If TVFilenameToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(0).Visible = True
        Else
            dgvTV.Columns(0).Visible = False
        End If
    End Sub
    Private Sub TVPathToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TVPathToolStripMenuItem.Click
        If TVPathToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(1).Visible = True
        Else
            dgvTV.Columns(1).Visible = False
        End If
    End Sub
    Private Sub TVSizeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TVSizeToolStripMenuItem.Click
        If TVSizeToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(2).Visible = True
        Else
            dgvTV.Columns(2).Visible = False
        End If
    End Sub
    Private Sub TVAddedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TVAddedToolStripMenuItem.Click
        If TVAddedToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(3).Visible = True
        Else
            dgvTV.Columns(3).Visible = False
        End If
    End Sub
    Private Sub TVResolutionToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TVResolutionToolStripMenuItem.Click
        If TVResolutionToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(4).Visible = True
        Else
            dgvTV.Columns(4).Visible = False
        End If
    End Sub
    Private Sub TVIMDBURLToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TVIMDBURLToolStripMenuItem.Click
        ' Index 13 is the TV IMDB URL column.
        If TVIMDBURLToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(13).Visible = True
        Else
            dgvTV.Columns(13).Visible = False
        End If
    End Sub
    Private Sub TVLastWatchedToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TVLastWatchedToolStripMenuItem.Click
        ' Index 17 is the TV "Last watched" column. Index 16 is the unnamed narrow column.
        If TVLastWatchedToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(17).Visible = True
        Else
            dgvTV.Columns(17).Visible = False
        End If
    End Sub
    Private Sub EpisodeTitleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EpisodeTitleToolStripMenuItem.Click
        ' Indices 7 to 12 are episode title, genre, length, air date, country and creator.
        If EpisodeTitleToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(7).Visible = True
        Else
            dgvTV.Columns(7).Visible = False
        End If
    End Sub
    Private Sub GenreToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GenreToolStripMenuItem.Click
        If GenreToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(8).Visible = True
        Else
            dgvTV.Columns(8).Visible = False
        End If
    End Sub
    Private Sub LengthToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LengthToolStripMenuItem.Click
        If LengthToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(9).Visible = True
        Else
            dgvTV.Columns(9).Visible = False
        End If
    End Sub
    Private Sub AirDateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AirDateToolStripMenuItem.Click
        If AirDateToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(10).Visible = True
        Else
            dgvTV.Columns(10).Visible = False
        End If
    End Sub
    Private Sub CountryToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CountryToolStripMenuItem.Click
        If CountryToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(11).Visible = True
        Else
            dgvTV.Columns(11).Visible = False
        End If
    End Sub
    Private Sub CreatorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CreatorToolStripMenuItem.Click
        If CreatorToolStripMenuItem.CheckState = CheckState.Checked Then
            dgvTV.Columns(12).Visible = True
        Else
            dgvTV.Columns(12).Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Registers a new TV folder. The path goes into TVPath at index tPaths, the count grows, and
    ''' tPaths.ref is rewritten. The folder is then loaded through ProcessPath and Load_tPath, and
    ''' every show is saved by setting SaveTVNum and calling SaveShow, the same index-through-field
    ''' pattern SaveMovie uses. Finally a "forget" menu entry is added.
    ''' </summary>
    Private Sub AddTVShowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddTVShowsToolStripMenuItem.Click
        If FolderBrowserDialog1.ShowDialog = DialogResult.OK Then
            tabs.SelectTab(tabTV)
            Dim tPath As String = FolderBrowserDialog1.SelectedPath
            TVPath(tPaths) = tPath
            tPaths += 1
            lsttPaths.Items.Add(tPath)
            ' CreateText truncates the file, so after this loop it lists exactly the first tPaths
            ' entries, one per line.
            Dim sr As StreamWriter = File.CreateText(Fldr & "tPaths.ref")
            Dim cntr As Integer
            While cntr < tPaths
                sr.WriteLine(TVPath(cntr))
                cntr += 1
            End While
            sr.Close()
            ProcessPath = tPath
            Load_tPath()
            TVEditMode()
            tabs.SelectTab(tabTV)
            cntr = 0 : While cntr < TotalShows
                SaveTVNum = cntr
                SaveShow()
                cntr += 1
            End While

            ' tPaths has already been incremented, so tPaths - 1 is the slot just filled.
            Dim LatestTV As Integer = tPaths - 1
            ForgetTVFolderToolStripMenuItem.DropDownItems.Add(TVPath(LatestTV), Nothing, AddressOf ForgetTVFldr_Click)
        End If

        ' Runs on cancel too, clearing any wait cursor and progress left by loading.
        Me.UseWaitCursor = False
        prgStatus.Value = 0
        lblStatus.Text = "Ready"
    End Sub
    ''' <summary>
    ''' Recursively lists Dir and its subfolders into lstTree in pre-order: each parent before its
    ''' children. A path containing "RECYCLE" (case-sensitive) is not listed but is still descended
    ''' into. Subfolders named exactly "RECYCLER" or "System Volume Information" are skipped
    ''' entirely.
    ''' </summary>
    Private Sub ProcessTree(ByVal Dir As String)
        If Not Dir.Contains("RECYCLE") Then lstTree.Items.Add(Dir)
        ' An exception from GetDirectories on the top-level Dir reaches the caller. For deeper
        ' levels it is caught by the parent's Try below, which shows a message and continues with
        ' the next sibling.
        Dim SubDirs As IO.DirectoryInfo() = New IO.DirectoryInfo(Dir).GetDirectories("*.*")
        Dim SubDir As IO.DirectoryInfo
        For Each SubDir In SubDirs
            If Not SubDir.Name = "System Volume Information" And Not SubDir.Name = "RECYCLER" Then
                Try
                    ProcessTree(SubDir.FullName)
                Catch ex As Exception
                    MsgBox("Error accessing " & SubDir.FullName, MsgBoxStyle.Critical)
                End Try
            End If
        Next SubDir
    End Sub
End Class
