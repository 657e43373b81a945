Imports System.Net
Imports System.IO

Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

#Region "Post Data"
    ''' <summary>
    ''' Walks every row of dgvHistory in order, posts any rating not yet sent to the shared ratings
    ''' folder, and rebuilds History.log from the grid with one line per row. PlayaOL picks between
    ''' two branches. The signed-in branch also uploads comments and personal ratings under the
    ''' PlayaEM folder. The other branch only handles global ratings. Both branches end by resetting
    ''' the status label and progress bar.
    ''' </summary>
    Private Sub btnPost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPost.Click
        Dim intS As Integer
        If PlayaOL = True Then
            Dim swHistory As StreamWriter
            'First: Comments / Ratings

            lblStatus.Text = "Posting your comments and ratings..."
            ' Lets the form repaint the new status text before the blocking network calls begin.
            Application.DoEvents()
            ' The maximum is the row count, but the value set in the loop only reaches Count - 1,
            ' because each row reports its own zero-based index.
            prgStatus.Maximum = dgvHistory.Rows.Count
            ' History.log is deleted and then recreated empty, so the grid is the only source for
            ' the rebuilt log. A row that is not written in this loop is lost from the log.
            Kill(Fldr & "History.log")
            swHistory = File.CreateText(Fldr & "History.log")
            Dim Play As String
            Dim Epi As String
            Dim Rating As Integer
            Dim Dte As Date
            Dim StRating As String
            Dim Comments As String
            Dim gRate As String
            Dim lRate As String
            Dim WatchType As String
            Dim SID As String
            'save array to history
            While intS < dgvHistory.Rows.Count
                ' The cells are read by fixed column position: 0 date, 1 title, 2 episode, 3 watch
                ' type, 5 star text, 7 comments, 8 SID, 9 global-rating flag, 10 personal-rating
                ' flag. Columns 4 and 6 are not used here.
                Dte = dgvHistory.Item(0, intS).Value
                Play = dgvHistory.Item(1, intS).Value
                Epi = dgvHistory.Item(2, intS).Value
                WatchType = dgvHistory.Item(3, intS).Value
                StRating = dgvHistory.Item(5, intS).Value
                ' Converts the star text to a number by exact match, so "★★★" gives 3. Any other
                ' text, including an empty cell, leaves Rating at 0, and a row with Rating 0
                ' uploads no rating.
                Rating = 0
                If StRating = "★" Then Rating = 1
                If StRating = "★★" Then Rating = 2
                If StRating = "★★★" Then Rating = 3
                If StRating = "★★★★" Then Rating = 4
                If StRating = "★★★★★" Then Rating = 5
                Comments = dgvHistory.Item(7, intS).Value
                SID = dgvHistory.Item(8, intS).Value
                gRate = dgvHistory.Item(9, intS).Value
                lRate = dgvHistory.Item(10, intS).Value
                ' An empty gRate means this row's rating has not yet reached the shared ratings
                ' folder. A row already marked "X" skips all the FTP work and is only copied into
                ' the history line.
                If gRate = "" Then
                    Dim boolExists As Boolean = False
                    Dim intT As Integer = 0
                    Dim Listed As Boolean = False

                    'do an NLST on the ratings folder

                    Try
                        Dim strURI As String = "ftp://ftp.ratings-host.example/ePlay/ratings"
                        Dim ftpReq As FtpWebRequest = DirectCast(WebRequest.Create(strURI), FtpWebRequest)
                        'Files List  
                        ftpReq.Method = WebRequestMethods.Ftp.ListDirectory
                        ftpReq.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                        ' The directory listing returns bare file names, one per line. Each name
                        ' is read into lstTemp, which serves as a scratch list here and is cleared
                        ' again before each row finishes.
                        Dim response As FtpWebResponse = DirectCast(ftpReq.GetResponse(), FtpWebResponse)
                        Dim responseStream As Stream = response.GetResponseStream()
                        Dim reader As New StreamReader(responseStream, True)

                        'check for rec of 'movie name'.rat file and read into lstTemp.Item  
                        lstTemp.Items.Clear()
                        Dim line As String
                        While responseStream.CanRead
                            line = reader.ReadLine
                            ' Skips the "." and ".." entries and blank lines. Every ".rat" in a
                            ' name is removed, so "Film.rat" becomes "Film" and can be compared
                            ' with the title in Play.
                            If line <> "." And line <> ".." And line <> "" Then
                                line = line.Replace(".rat", "")
                                lstTemp.Items.Add(line)
                            End If
                        End While
                        responseStream.Close()
                        reader.Close()
                        response.Close()
                        ' Linear search for an exact title match. On a hit, intT is set to the
                        ' item count, which ends the loop after the increment that follows.
                        While intT < lstTemp.Items.Count
                            If Play = lstTemp.Items.Item(intT) Then
                                boolExists = True
                                intT = lstTemp.Items.Count
                            Else
                            End If
                            intT = intT + 1
                        End While
                        ' Listed is set only when the listing and the search finish without an
                        ' exception. A failed listing leaves gRate empty, so the row is tried
                        ' again on the next post.
                        Listed = True
                    Catch ex As Exception
                        Listed = False
                    End Try
                    lstTemp.Items.Clear()
                    If Listed = True Then
                        ' The title already has a ratings file on the server. The whole file is
                        ' downloaded, this rating is added as a new last line, and the file is
                        ' uploaded again. The server file therefore holds one rating per line, one
                        ' line per post.
                        If boolExists = True And Rating > 0 Then
                            'get cached value from server
                            Try
                                My.Computer.Network.DownloadFile("ftp://ftp.ratings-host.example/ePlay/ratings/" & Play & ".rat", Fldr & "cache\rate", "YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                                Dim RateReader As StreamReader = File.OpenText(Fldr & "cache\rate")
                                Do While RateReader.Peek > -1
                                    Dim gVRates As String = RateReader.ReadLine()
                                    lstTemp.Items.Add(gVRates)
                                Loop
                                RateReader.Close()
                                ' The new rating goes in after all existing lines, so a file
                                ' holding "4" and "2" becomes "4", "2", "3" when Rating is 3.
                                lstTemp.Items.Add(Rating)
                                Kill(Fldr & "cache\rate")
                                Dim swRate As StreamWriter = File.CreateText(Fldr & "cache\rate")
                                intT = 0
                                While intT < lstTemp.Items.Count
                                    swRate.WriteLine(lstTemp.Items.Item(intT))
                                    intT = intT + 1
                                End While
                                swRate.Close()
                                ' Uploading to the same remote name replaces the server copy with
                                ' the extended list.
                                My.Computer.Network.UploadFile(Fldr & "cache\rate", "ftp://ftp.ratings-host.example/ePlay/ratings/" & Play & ".rat", "YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                                ' "X" records that the global rating has been sent. Through the
                                ' history line below, this flag keeps the rating from being added
                                ' again on a later post.
                                gRate = "X"
                                Kill(Fldr & "cache\rate")
                            Catch ex As Exception
                                ' Any failure while downloading, rewriting or uploading leaves
                                ' gRate empty, so the row stays pending and is retried next time.
                                gRate = ""
                            End Try
                        ElseIf boolExists = False And Rating > 0 Then
                            ' This is the first rating for the title: a new ratings file is
                            ' created that holds only this rating.
                            Try
                                My.Computer.FileSystem.WriteAllText(Fldr & "cache\rate", Rating, False)
                                My.Computer.Network.UploadFile(Fldr & "cache\rate", "ftp://ftp.ratings-host.example/ePlay/ratings/" & Play & ".rat", "YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                                gRate = "X"
                                Kill(Fldr & "cache\rate")
                            Catch ex As Exception
                                gRate = ""
                            End Try
                        End If
                    End If
                End If
                ' Empties the scratch list so that entries from this row cannot carry over into
                ' the next row's search or rewrite.
                lstTemp.Items.Clear()
                ' Writes one history record with eight "^"-separated fields: date, title, episode,
                ' watch type, numeric rating, comments, SID and global flag. A field that itself
                ' contains "^" would add an extra separator to the record.
                swHistory.WriteLine(Dte & "^" & Play & "^" & Epi & "^" & WatchType & "^" & Rating & "^" & Comments & "^" & SID & "^" & gRate)
                If Comments <> "" Then
                    ' Colons are replaced with "{colon}" only in the local cache file name, since
                    ' Windows file names cannot contain ":". The remote name uses the title
                    ' unchanged.
                    My.Computer.FileSystem.WriteAllText(Fldr & "cache\" & Play.Replace(":", "{colon}") & ".cmt", Comments, False)
                    ' Upload failures are ignored here. Comments are not flagged in the history
                    ' line, so they are sent again on every post while the comment cell is
                    ' non-empty.
                    Try
                        My.Computer.Network.UploadFile(Fldr & "cache\" & Play.Replace(":", "{colon}") & ".cmt", "ftp://ftp.ratings-host.example/ePlay/playaz/" & PlayaEM & "/" & Play & ".cmt", "YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                        Kill(Fldr & "cache\" & Play.Replace(":", "{colon}") & ".cmt")
                    Catch ex As Exception
                    End Try
                End If
                ' A personal rating is uploaded only when there is a rating and column 10 holds
                ' "X". That cell is read but never changed here, so the same personal rating is
                ' sent on every post while both conditions hold.
                If Rating > 0 And lRate = "X" Then
                    My.Computer.FileSystem.WriteAllText(Fldr & "cache\" & Play.Replace(":", "{colon}") & ".rat", Rating, False)
                    Try
                        My.Computer.Network.UploadFile(Fldr & "cache\" & Play.Replace(":", "{colon}") & ".rat", "ftp://ftp.ratings-host.example/ePlay/playaz/" & PlayaEM & "/" & Play & ".rat", "YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                        Kill(Fldr & "cache\" & Play.Replace(":", "{colon}") & ".rat")
                    Catch ex As Exception
                    End Try
                End If
                ' DoEvents after each row keeps the form responsive. It also lets other UI events
                ' run while the loop is still in progress.
                prgStatus.Value = intS
                Application.DoEvents()
                intS = intS + 1
            End While
            ' Closing the writer flushes the rebuilt History.log to disk.
            swHistory.Close()
        Else
            ' The user is warned first. This branch then runs the same per-row global-rating logic
            ' as above, without any comment or personal-rating uploads.
            MsgBox("You are not signed in to ePlayaz!" & vbCr & vbCr & "Your personal comments / ratings can not be posted" & vbCr & _
                   "until you sign in, but global ratings will be logged now!", MsgBoxStyle.Exclamation)
            Dim swHistory As StreamWriter
            'First: Comments / Ratings

            lblStatus.Text = "Posting your ratings..."
            Application.DoEvents()
            prgStatus.Maximum = dgvHistory.Rows.Count
            Kill(Fldr & "History.log")
            swHistory = File.CreateText(Fldr & "History.log")
            Dim Play As String
            Dim Epi As String
            Dim Rating As Integer
            Dim Dte As Date
            Dim StRating As String
            Dim Comments As String
            Dim gRate As String
            Dim lRate As String
            Dim WatchType As String
            Dim SID As String
            'save array to history
            While intS < dgvHistory.Rows.Count
                Dte = dgvHistory.Item(0, intS).Value
                Play = dgvHistory.Item(1, intS).Value
                Epi = dgvHistory.Item(2, intS).Value
                WatchType = dgvHistory.Item(3, intS).Value
                StRating = dgvHistory.Item(5, intS).Value
                Rating = 0
                If StRating = "★" Then Rating = 1
                If StRating = "★★" Then Rating = 2
                If StRating = "★★★" Then Rating = 3
                If StRating = "★★★★" Then Rating = 4
                If StRating = "★★★★★" Then Rating = 5
                Comments = dgvHistory.Item(7, intS).Value
                SID = dgvHistory.Item(8, intS).Value
                gRate = dgvHistory.Item(9, intS).Value
                lRate = dgvHistory.Item(10, intS).Value
                ' Same rule as in the signed-in branch: only rows whose global flag is empty
                ' contact the server.
                If gRate = "" Then
                    Dim boolExists As Boolean = False
                    Dim intT As Integer = 0
                    Dim Listed As Boolean = False

                    'do an NLST on the ratings folder

                    Try
                        Dim strURI As String = "ftp://ftp.ratings-host.example/ePlay/ratings"
                        Dim ftpReq As FtpWebRequest = DirectCast(WebRequest.Create(strURI), FtpWebRequest)
                        'Files List  
                        ftpReq.Method = WebRequestMethods.Ftp.ListDirectory
                        ftpReq.Credentials = New NetworkCredential("YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                        Dim response As FtpWebResponse = DirectCast(ftpReq.GetResponse(), FtpWebResponse)
                        Dim responseStream As Stream = response.GetResponseStream()
                        Dim reader As New StreamReader(responseStream, True)

                        'check for rec of 'movie name'.rat file and read into lstTemp.Item  
                        lstTemp.Items.Clear()
                        Dim line As String
                        While responseStream.CanRead
                            line = reader.ReadLine
                            If line <> "." And line <> ".." And line <> "" Then
                                line = line.Replace(".rat", "")
                                lstTemp.Items.Add(line)
                            End If
                        End While
                        responseStream.Close()
                        reader.Close()
                        response.Close()
                        While intT < lstTemp.Items.Count
                            If Play = lstTemp.Items.Item(intT) Then
                                boolExists = True
                                intT = lstTemp.Items.Count
                            Else
                            End If
                            intT = intT + 1
                        End While
                        Listed = True
                    Catch ex As Exception
                        Listed = False
                    End Try
                    lstTemp.Items.Clear()
                    If Listed = True Then
                        If boolExists = True And Rating > 0 Then
                            'get cached value from server
                            Try
                                My.Computer.Network.DownloadFile("ftp://ftp.ratings-host.example/ePlay/ratings/" & Play & ".rat", Fldr & "cache\rate", "YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                                Dim RateReader As StreamReader = File.OpenText(Fldr & "cache\rate")
                                Do While RateReader.Peek > -1
                                    Dim gVRates As String = RateReader.ReadLine()
                                    lstTemp.Items.Add(gVRates)
                                Loop
                                RateReader.Close()
                                lstTemp.Items.Add(Rating)
                                Kill(Fldr & "cache\rate")
                                Dim swRate As StreamWriter = File.CreateText(Fldr & "cache\rate")
                                intT = 0
                                While intT < lstTemp.Items.Count
                                    swRate.WriteLine(lstTemp.Items.Item(intT))
                                    intT = intT + 1
                                End While
                                swRate.Close()
                                My.Computer.Network.UploadFile(Fldr & "cache\rate", "ftp://ftp.ratings-host.example/ePlay/ratings/" & Play & ".rat", "YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                                gRate = "X"
                                Kill(Fldr & "cache\rate")
                            Catch ex As Exception
                                gRate = ""
                            End Try
                        ElseIf boolExists = False And Rating > 0 Then
                            Try
                                My.Computer.FileSystem.WriteAllText(Fldr & "cache\rate", Rating, False)
                                My.Computer.Network.UploadFile(Fldr & "cache\rate", "ftp://ftp.ratings-host.example/ePlay/ratings/" & Play & ".rat", "YOUR_FTP_USER", "YOUR_FTP_PASSWORD")
                                gRate = "X"
                                Kill(Fldr & "cache\rate")
                            Catch ex As Exception
                                gRate = ""
                            End Try
                        End If
                    End If
                End If
                lstTemp.Items.Clear()
                ' The history record has the same eight-field layout, so the log format does not
                ' depend on whether the user was signed in.
                swHistory.WriteLine(Dte & "^" & Play & "^" & Epi & "^" & WatchType & "^" & Rating & "^" & Comments & "^" & SID & "^" & gRate)
                prgStatus.Value = intS
                Application.DoEvents()
                intS = intS + 1
            End While
            swHistory.Close()
        End If

        ' Runs after either branch and puts the status label and progress bar back to their idle
        ' state.
        lblStatus.Text = "Ready"
        prgStatus.Value = 0

    End Sub
#End Region

    ''' <summary>
    ''' Resets the highlight colour on every visible row of the active tab and saves each changed
    ''' row.
    ''' </summary>
    Private Sub ClearAllColoursToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearAllColoursToolStripMenuItem.Click
        Dim intT As Integer
        ' TabPage.ToString returns "TabPage: {" followed by the tab text and "}", so these cases
        ' match on the tab captions. Any other tab matches no case and nothing changes.
        Select Case tabs.SelectedTab.ToString
            Case "TabPage: {TV Shows}"
                intT = 0
                ' Loops over TotalShows rather than the grid's row count, so TotalShows must not
                ' exceed the number of rows in dgvTV.
                While intT < TotalShows
                    If dgvTV.Rows(intT).Visible = True Then
                        ' The stored text "color.Black" in column 19 records the colour with the
                        ' row. The ForeColor changes below only recolour the cells that are on
                        ' screen.
                        dgvTV.Item(19, intT).Value = "color.Black"
                        dgvTV.Item(5, intT).Style.ForeColor = System.Drawing.Color.Black
                        dgvTV.Item(6, intT).Style.ForeColor = System.Drawing.Color.Black
                        dgvTV.Item(7, intT).Style.ForeColor = System.Drawing.Color.Black
                        ' SaveShow takes the row to save from SaveTVNum, so this field has to be
                        ' set before each call.
                        SaveTVNum = intT
                        SaveShow()
                    End If
                    intT = intT + 1
                End While
            Case "TabPage: {Movies}"
                intT = 0
                While intT < TotalMovs
                    If dgvMovs.Rows(intT).Visible = True Then
                        ' Movies keep their colour text in column 20 and recolour only column 5.
                        dgvMovs.Item(20, intT).Value = "color.Black"
                        dgvMovs.Item(5, intT).Style.ForeColor = System.Drawing.Color.Black
                        ' SaveMovie is called with ProcessPath set from column 1 and SaveMovNum
                        ' set to the row index. Both fields are assigned just before each call.
                        ProcessPath = dgvMovs.Item(1, intT).Value
                        SaveMovNum = intT
                        SaveMovie()
                    End If
                    intT = intT + 1
                End While
        End Select
    End Sub

    Private Sub CalculateGlobalRating()


    End Sub

End Class
