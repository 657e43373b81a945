' Scans a folder for video files, adds each one as a row in the movie grid and fills the row from
' a local ".ePlay" metadata file, from the FTP server, or by probing the video and asking the user
' for a title. Load_mPath runs in two passes: it first queues the matching paths in lstmFiles and
' appends their rows, then consumes that queue from the front while writing into those new rows.
' Rows are found by their offset past the TotalMovs value from before the scan. The menu handlers
' only show or hide grid columns. btnMovSave writes every row back through SaveMovie and, when
' AutUp is set, uploads flagged rows.
Imports System.IO

Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

    Private Sub Load_mPath()
        ' Snapshot of the row count before this scan; each new row is then addressed as mCtrlNo +
        ' TotalInFolder, so a scan of 3 files with 10 movies already listed writes rows 10, 11 and
        ' 12.
        Dim TotalInFolder = TotalMovs
        ' The number of matching files is unknown until enumeration ends, so the bar spins and
        ' only gets a real Maximum afterwards.
        prgStatus.Style = ProgressBarStyle.Marquee
        Dim VidIn As Boolean = False
        Try
            Dim ct As Integer
            ' If the folder can't be listed, the exception skips both passes and lands in the
            ' outer handler, which shows the bad-location message.
            For Each foundFile As String In My.Computer.FileSystem.GetFiles(ProcessPath)
                Dim UpFoundFile = foundFile.ToUpper
                ' The match is on the upper-cased path, so ".avi" and ".Avi" are both accepted;
                ' other files are silently skipped.
                If UpFoundFile.EndsWith(".AVI") Or UpFoundFile.EndsWith(".DIVX") Or UpFoundFile.EndsWith(".MPG") Or UpFoundFile.EndsWith(".MPEG") Or UpFoundFile.EndsWith(".MKV") Or UpFoundFile.EndsWith(".MOV") Or UpFoundFile.EndsWith(".MKV") Or UpFoundFile.EndsWith(".WMV") Or UpFoundFile.EndsWith(".MP4") Then
                    VidIn = True
                End If
                If VidIn = True Then
                    If FreeEd = False Then
                        lstmFiles.Items.Add(foundFile)
                        dgvMovs.Rows.Add(foundFile)
                        TotalMovs += 1
                        ct += 1
                    Else
                        ' In the free edition the cap counts every movie in the grid, not just
                        ' this folder, and each file beyond 50 raises its own message box.
                        If TotalMovs < 50 Then
                            lstmFiles.Items.Add(foundFile)
                            dgvMovs.Rows.Add(foundFile)
                            TotalMovs += 1
                            ct += 1
                        Else
                            MsgBox("You can not add: " & foundFile & vbCr & "as you have reached your limit of 50 Movies!" & vbCr & vbCr & "Please consider buying an unlock code!", MsgBoxStyle.Critical, "ePlay - Free edition limitation!")
                        End If
                    End If
                End If
                ' Reset for the next file, since VidIn is only ever set to True inside the loop.
                VidIn = False
            Next
            prgStatus.Style = ProgressBarStyle.Continuous
            prgStatus.Maximum = ct
            Dim mCtrlNo As Integer
            ' Second pass: ct is the number of rows added above, and lstmFiles is used as a queue
            ' whose item 0 is always the next unprocessed file, so it must hold only this scan's
            ' files for the row offsets to line up.
            Do While mCtrlNo < ct
                Dim seMovie As String = lstmFiles.Items(0)
                lblStatus.Text = "Processing Movies... " & seMovie
                ' Lets the status label repaint during a long scan; it also lets other UI events
                ' run while the loop is in progress.
                Application.DoEvents()
                Dim se2Movie As String = seMovie & ".ePlay"
                ' Metadata name is the file name relative to ProcessPath plus ".ePlay", e.g.
                ' ProcessPath "D:\Films\" and "D:\Films\Alien.avi" give "Alien.avi.ePlay" under
                ' Fldr's Movies folder.
                se2Movie = se2Movie.Replace(ProcessPath, "")
                If My.Computer.FileSystem.FileExists(Fldr & "Movies\" & se2Movie) Then
                    ' The metadata is one "^"-separated line; fields 0 to 9 go to columns 5 to 14,
                    ' then 10→18, 11→19, 12→17, 13→4 and 14→20.
                    Dim mDat = My.Computer.FileSystem.ReadAllText(Fldr & "Movies\" & se2Movie)
                    dgvMovs.Item(5, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(0)
                    dgvMovs.Item(6, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(1)
                    dgvMovs.Item(7, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(2)
                    dgvMovs.Item(8, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(3)
                    dgvMovs.Item(9, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(4)
                    dgvMovs.Item(10, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(5)
                    dgvMovs.Item(11, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(6)
                    dgvMovs.Item(12, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(7)
                    dgvMovs.Item(13, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(8)
                    dgvMovs.Item(14, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(9)
                    dgvMovs.Item(18, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(10)
                    dgvMovs.Item(19, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(11)
                    dgvMovs.Item(17, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(12)
                    dgvMovs.Item(4, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(13)
                    dgvMovs.Item(20, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(14)
                    ' Field 14 is also turned into a colour through StringCol, GetSTRcolr and
                    ' SelColr for the title cell; a failure here only resets SelColr to black and
                    ' does not stop the scan.
                    Try
                        StringCol = mDat.Split("^")(14)
                        GetSTRcolr()
                        dgvMovs.Item(5, mCtrlNo + TotalInFolder).Style.ForeColor = SelColr
                    Catch ex As Exception
                        SelColr = Color.Black
                    End Try
                Else
                    'Get the movie duration, set the title etc, then get the data from ftp is possible...

                    ReqProUpM = True
                    Try
                        ' With AutDn on, the metadata is fetched from the server's mfiles folder
                        ' into the local Movies folder, then read with the same field layout;
                        ' column 17 is cleared rather than taken from field 12, and field 14 is
                        ' not used.
                        If AutDn = True Then
                            ' A failed download throws into the catch below, which falls back to
                            ' probing the file and asking the user for a title.
                            My.Computer.Network.DownloadFile("ftp://ftp.mediavault.example/ePlay/mfiles/" & se2Movie, Fldr & "Movies\" & se2Movie, "upload@mediavault.example", "FTP_PASSWORD_PLACEHOLDER")
                            Dim mDat = My.Computer.FileSystem.ReadAllText(Fldr & "Movies\" & se2Movie)
                            dgvMovs.Item(5, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(0)
                            dgvMovs.Item(6, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(1)
                            dgvMovs.Item(7, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(2)
                            dgvMovs.Item(8, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(3)
                            dgvMovs.Item(9, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(4)
                            dgvMovs.Item(10, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(5)
                            dgvMovs.Item(11, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(6)
                            dgvMovs.Item(12, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(7)
                            dgvMovs.Item(13, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(8)
                            dgvMovs.Item(14, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(9)
                            dgvMovs.Item(18, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(10)
                            dgvMovs.Item(19, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(11)
                            dgvMovs.Item(17, mCtrlNo + TotalInFolder).Value = ""
                            dgvMovs.Item(4, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(13)
                        Else
                            wmp.URL = seMovie
                            ' Polls the player every 100 ms until it has left the opening state,
                            ' so duration and frame size can be read from the current item.
                            Do While wmp.openState = WMPLib.WMPOpenState.wmposOpeningUnknownURL
                                Threading.Thread.Sleep(100)
                                Application.DoEvents()
                            Loop
                            dgvMovs.Item(7, mCtrlNo + TotalInFolder).Value = wmp.Ctlcontrols.currentItem.durationString
                            dgvMovs.Item(4, mCtrlNo + TotalInFolder).Value = wmp.Ctlcontrols.currentItem.imageSourceWidth & " x " & wmp.Ctlcontrols.currentItem.imageSourceHeight
                            wmp.Ctlcontrols.stop()
                            ' Column 18 is the upload flag: "X" marks a row whose metadata should
                            ' be sent to the server when saving with AutUp on.
                            dgvMovs.Item(18, mCtrlNo + TotalInFolder).Value = "X" 'File does not exist on FTP, mark as needing upload...
                        End If
                    Catch ex As Exception
                        wmp.URL = seMovie
                        Do While wmp.openState = WMPLib.WMPOpenState.wmposOpeningUnknownURL
                            Threading.Thread.Sleep(100)
                            Application.DoEvents()
                        Loop
                        dgvMovs.Item(7, mCtrlNo + TotalInFolder).Value = wmp.Ctlcontrols.currentItem.durationString
                        dgvMovs.Item(4, mCtrlNo + TotalInFolder).Value = wmp.Ctlcontrols.currentItem.imageSourceWidth & " x " & wmp.Ctlcontrols.currentItem.imageSourceHeight
                        dgvMovs.Item(18, mCtrlNo + TotalInFolder).Value = "X" 'File does not exist on FTP, mark as needing upload...
                        wmp.Ctlcontrols.stop()
                        'Check for conectivity...
                        If PreCon = False Then
                            Connect()
                        End If
                        cmbTitAdd.Focus()
                        wmpTitAdd.URL = seMovie
                        lblTitAddFile.Text = seMovie
                        pnlTitle.BringToFront()
                        Me.UseWaitCursor = False
                        ' Modal wait without a dialog: the title panel is shown with a preview,
                        ' and the loop spins on DoEvents until other code sets Await back to
                        ' False.
                        Await = True
                        While Await = True
                            Application.DoEvents()
                        End While
                        Me.UseWaitCursor = True
                        pnlTitle.SendToBack()
                        cmbTitAdd.Focus()
                        wmpTitAdd.Ctlcontrols.stop()
                        ' Strips characters that cannot appear in Windows file names and replaces
                        ' é with e, because the title becomes part of the server file name below.
                        cmbTitAdd.Text = cmbTitAdd.Text.Replace("é", "e")
                        cmbTitAdd.Text = cmbTitAdd.Text.Replace("*", "")
                        cmbTitAdd.Text = cmbTitAdd.Text.Replace("/", "")
                        cmbTitAdd.Text = cmbTitAdd.Text.Replace("\", "")
                        cmbTitAdd.Text = cmbTitAdd.Text.Replace("?", "")
                        cmbTitAdd.Text = cmbTitAdd.Text.Replace("<", "")
                        cmbTitAdd.Text = cmbTitAdd.Text.Replace(">", "")
                        cmbTitAdd.Text = cmbTitAdd.Text.Replace("""", "")
                        dgvMovs.Item(5, mCtrlNo + TotalInFolder).Value = cmbTitAdd.Text
                        cmbTitAdd.Text = ""
                        Try
                            ' Looks the title up in the server's movies folder and saves it under
                            ' this file's local metadata name; if that fails, the empty catch
                            ' keeps the probed duration, size and typed title.
                            My.Computer.Network.DownloadFile("ftp://ftp.mediavault.example/ePlay/movies/" & dgvMovs.Item(5, mCtrlNo + TotalInFolder).Value & ".ePlay", Fldr & "Movies\" & se2Movie, "upload@mediavault.example", "FTP_PASSWORD_PLACEHOLDER")
                            Dim mDat = My.Computer.FileSystem.ReadAllText(Fldr & "Movies\" & se2Movie)
                            dgvMovs.Item(5, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(0)
                            dgvMovs.Item(6, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(1)
                            ' Field 2 (duration, column 7) is not taken from the shared title
                            ' file, so the value probed from this file is kept.
                            dgvMovs.Item(8, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(3)
                            dgvMovs.Item(9, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(4)
                            dgvMovs.Item(10, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(5)
                            dgvMovs.Item(11, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(6)
                            dgvMovs.Item(12, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(7)
                            dgvMovs.Item(13, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(8)
                            dgvMovs.Item(14, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(9)
                            dgvMovs.Item(18, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(10)
                            dgvMovs.Item(19, mCtrlNo + TotalInFolder).Value = mDat.Split("^")(11)
                            dgvMovs.Item(17, mCtrlNo + TotalInFolder).Value = ""
                        Catch ex2 As Exception
                        End Try
                        ' SaveMovie gets its row through the shared SaveMovNum field, so that
                        ' field must be set just before the call.
                        SaveMovNum = mCtrlNo + TotalInFolder
                        SaveMovie()
                    End Try
                End If
                dgvMovs.Item(1, mCtrlNo + TotalInFolder).Value = ProcessPath
                ' Runs for every file, whatever path filled its metadata, to set the folder, size
                ' and creation time columns.
                Dim mFileInfo As FileInfo = New FileInfo(seMovie)
                Dim fileLen As Long = mFileInfo.Length
                ' Whole megabytes: the division yields a Double that VB rounds on assignment to
                ' Long, so 1,572,864 bytes (1.5) becomes 2 and gives "2 Mb".
                fileLen = (fileLen / 1024 / 1024)
                Dim lenout As String = fileLen
                ' fileLen is already whole, so the split on "." just keeps the whole string before
                ' " Mb" is added.
                lenout = lenout.Split(".")(0) & " Mb"
                dgvMovs.Item(2, mCtrlNo + TotalInFolder).Value = lenout
                dgvMovs.Item(3, mCtrlNo + TotalInFolder).Value = mFileInfo.CreationTime
                mCtrlNo += 1
                ' Dequeues the file just handled so that item 0 is the next one on the following
                ' pass.
                lstmFiles.Items.RemoveAt(0)
                prgStatus.Value += 1
            Loop
        Catch ex As Exception
            lblStatus.Text = "Bad location: " & ProcessPath
        End Try
        prgStatus.Value = 0
        ' TotalMovs was raised in the first pass, so this count includes files queued before any
        ' abort in the second pass.
        lblMovTot.Text = "Total movies: " & TotalMovs
    End Sub

    ''' <summary>
    ''' Column 0 holds the full file path added by Load_mPath; visibility simply follows the menu
    ''' item's Checked state.
    ''' </summary>
    Private Sub FilenameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FilenameToolStripMenuItem.Click
        If FilenameToolStripMenuItem.Checked = True Then
            dgvMovs.Columns(0).Visible = True
        End If
        If FilenameToolStripMenuItem.Checked = False Then
            dgvMovs.Columns(0).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Column 1 holds the scanned folder, which btnMovSave also uses to strip the path from the
    ''' metadata file name.
    ''' </summary>
    Private Sub PathToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PathToolStripMenuItem.Click
        If PathToolStripMenuItem.Checked = True Then
            dgvMovs.Columns(1).Visible = True
        End If
        If PathToolStripMenuItem.Checked = False Then
            dgvMovs.Columns(1).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Column 2 holds the rounded "N Mb" size text set by Load_mPath.
    ''' </summary>
    Private Sub SizeonDriveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SizeonDriveToolStripMenuItem.Click
        If SizeonDriveToolStripMenuItem.Checked = True Then
            dgvMovs.Columns(2).Visible = True
        End If
        If SizeonDriveToolStripMenuItem.Checked = False Then
            dgvMovs.Columns(2).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Column 14 holds metadata field 9; btnMovSave only uploads rows where this column is
    ''' non-empty.
    ''' </summary>
    Private Sub IMDBURLToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMDBURLToolStripMenuItem.Click
        If IMDBURLToolStripMenuItem.Checked = True Then
            dgvMovs.Columns(14).Visible = True
        End If
        If IMDBURLToolStripMenuItem.Checked = False Then
            dgvMovs.Columns(14).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Saves every grid row in order and, with AutUp on, uploads the metadata of rows whose column
    ''' 18 flag is "X" or "M".
    ''' </summary>
    Private Sub btnMovSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMovSave.Click
        Dim ctMovs As Integer
        Do While ctMovs < dgvMovs.Rows.Count
            lblStatus.Text = "Saving movies..."
            Application.DoEvents()
            Dim saveFilename As String
            ' The flag is captured before any save, so both upload checks below use the row's
            ' original flag even after the cell is cleared.
            Dim saveFL As String = dgvMovs.Item(18, ctMovs).Value
            Dim saveFP As String = dgvMovs.Item(1, ctMovs).Value
            ' Rebuilds the same relative name Load_mPath used, e.g. "D:\Films\Alien.avi" with
            ' folder "D:\Films\" gives "Alien.avi.ePlay".
            saveFilename = dgvMovs.Item(0, ctMovs).Value & ".ePlay"
            saveFilename = saveFilename.Replace(saveFP, "")
            SaveMovNum = ctMovs
            ' SaveMovNum and ProcessPath are both set before every SaveMovie call in this method.
            ProcessPath = dgvMovs.Item(1, ctMovs).Value
            SaveMovie()
            'Upload changes then... 
            'If ok then update FTP if required.....
            If AutUp = True Then
                ' In VB an unset cell compares equal to "", so rows with no column 14 value are
                ' never uploaded.
                If dgvMovs.Item(14, ctMovs).Value <> "" And saveFL = "X" Then
                    ' The flag is cleared and saved before uploading so the uploaded file carries
                    ' an empty flag; each failed upload puts "X" back and saves again so the row
                    ' is retried on the next save.
                    dgvMovs.Item(18, ctMovs).Value = ""
                    SaveMovNum = ctMovs
                    ProcessPath = dgvMovs.Item(1, ctMovs).Value
                    SaveMovie()
                    lblStatus.Text = "Uploading data for: " & dgvMovs.Item(5, ctMovs).Value
                    Application.DoEvents()
                    Try
                        My.Computer.Network.UploadFile(Fldr & "Movies\" & saveFilename, "ftp://ftp.mediavault.example/ePlay/mfiles/" & saveFilename, "upload@mediavault.example", "FTP_PASSWORD_PLACEHOLDER")
                    Catch ex As Exception
                        dgvMovs.Item(18, ctMovs).Value = "X"
                        SaveMovNum = ctMovs
                        ProcessPath = dgvMovs.Item(1, ctMovs).Value
                        SaveMovie()
                    End Try
                    ' The title is added to lstTitles before the second upload, so it is listed
                    ' even if that upload fails.
                    lstTitles.Items.Add(dgvMovs.Item(5, ctMovs).Value)
                    lblTitTot.Text = "Total: " & lstTitles.Items.Count
                    Try
                        ' Second copy is stored in the movies folder under the title, which is the
                        ' name Load_mPath's fallback lookup downloads by.
                        My.Computer.Network.UploadFile(Fldr & "Movies\" & saveFilename, "ftp://ftp.mediavault.example/ePlay/movies/" & dgvMovs.Item(5, ctMovs).Value & ".ePlay", "upload@mediavault.example", "FTP_PASSWORD_PLACEHOLDER")
                    Catch ex As Exception
                        dgvMovs.Item(18, ctMovs).Value = "X"
                        SaveMovNum = ctMovs
                        ProcessPath = dgvMovs.Item(1, ctMovs).Value
                        SaveMovie()
                    End Try
                End If
                'Upload movie...
                If dgvMovs.Item(14, ctMovs).Value <> "" And saveFL = "M" Then
                    dgvMovs.Item(18, ctMovs).Value = ""
                    SaveMovNum = ctMovs
                    ProcessPath = dgvMovs.Item(1, ctMovs).Value
                    SaveMovie()
                    lblStatus.Text = "Uploading data for: " & dgvMovs.Item(5, ctMovs).Value
                    Application.DoEvents()
                    Try
                        My.Computer.Network.UploadFile(Fldr & "Movies\" & saveFilename, "ftp://ftp.mediavault.example/ePlay/mfiles/" & saveFilename, "upload@mediavault.example", "FTP_PASSWORD_PLACEHOLDER")
                    Catch ex As Exception
                        dgvMovs.Item(18, ctMovs).Value = "M"
                        SaveMovNum = ctMovs
                        ProcessPath = dgvMovs.Item(1, ctMovs).Value
                        SaveMovie()
                    End Try
                End If
            End If
            ctMovs += 1
        Loop
        ' This message is shown after the loop however many uploads failed, since upload errors
        ' are only recorded in column 18.
        lblStatus.Text = "Movies saved successfully!"
    End Sub
End Class
