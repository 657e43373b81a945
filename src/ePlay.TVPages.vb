Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

#Region "TVshows"
    ''' <summary>
    ''' Builds the TV show pages in three passes. First it downloads each episode record listed in
    ''' lstEps and copies its fields into dgvCentT. Then it writes and uploads one HTML page per
    ''' show in lstShows, appending a row per show to dbshows.txt. Finally it writes and uploads 27
    ''' alphabetical index pages. Pass two reads dgvCentT by the same row index used for lstEps, so
    ''' the grid must be filled before any page is written.
    ''' </summary>
    Private Sub BuildTVShowsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuildTVShowsToolStripMenuItem.Click
        ClearCache()
        ' Starts dbshows.txt afresh with its pipe-separated header, overwriting any earlier copy
        ' because append is False. Each show then appends one row after its page is written, and
        ' every line ends with a bare carriage return.
        My.Computer.FileSystem.WriteAllText(Fldr & "cache\dbshows.txt", "Show|Creator|URL" & vbCr, False, System.Text.Encoding.ASCII)
        ' The PreConTV flag makes ConnectTV run once; later builds in the same run skip it.
        If PreConTV = False Then
            ConnectTV()
            PreConTV = True
        End If
        ' The progress bar counts one step per episode record in this pass and is reset to count
        ' shows in the next.
        prgStatus.Maximum = lstEps.Items.Count
        lblStatus.Text = "Building TV shows..."
        Dim i As Integer
        ' Each episode record is caret-separated text. Fields 3 to 8 become columns 1 to 6 of
        ' dgvCentT, beside the episode name in column 0.
        For i = 0 To lstEps.Items.Count - 1
            Dim EpID As String = lstEps.Items(i) & ".ePlay"
            ' Colons and question marks are removed so the episode name works as a local file
            ' name; the download path still uses the unchanged name.
            EpID = EpID.Replace(":", "")
            EpID = EpID.Replace("?", "")
            ' CachePath keeps the downloaded file inside the cache folder and throws if the name
            ' resolves elsewhere. Nothing here catches that, so it ends the whole build.
            Dim EpPath As String = CachePath(EpID & ".ePlay")
            My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/shows/" & lstEps.Items(i) & ".ePlay", EpPath, "upload@bravevik.example", "YOUR_FTP_PASSWORD")
            Dim BuildT As String = My.Computer.FileSystem.ReadAllText(EpPath)
            ' The values below go to row i, which is the row just added only while dgvCentT had no
            ' rows when this loop started.
            dgvCentT.Rows.Add(lstEps.Items(i))
            ' Example: the record "a^b^c^Pilot^Drama^45 min^1999^UK^Someone" puts Pilot, Drama, 45
            ' min, 1999, UK and Someone in columns 1 to 6, and fields 0 to 2 are not used. A
            ' record with fewer than nine fields throws an index error here.
            dgvCentT.Item(1, i).Value = BuildT.Split("^")(3)
            dgvCentT.Item(2, i).Value = BuildT.Split("^")(4)
            dgvCentT.Item(3, i).Value = BuildT.Split("^")(5)
            dgvCentT.Item(4, i).Value = BuildT.Split("^")(6)
            dgvCentT.Item(5, i).Value = BuildT.Split("^")(7)
            dgvCentT.Item(6, i).Value = BuildT.Split("^")(8)
            prgStatus.Value = prgStatus.Value + 1
            ' DoEvents lets the status label and progress bar repaint during the long download
            ' loop.
            Application.DoEvents()
            ' The downloaded record is deleted once its fields are in the grid, so the cache holds
            ' at most one episode file at a time.
            Kill(EpPath)
        Next
        prgStatus.Value = 0
        Dim q As Integer = 0
        prgStatus.Maximum = lstShows.Items.Count
        While q < lstShows.Items.Count
            lblStatus.Text = "Generating: " & lstShows.Items(q)
            Application.DoEvents()
            ' The local page name swaps ":" for "{colon}" and "?" for "{question}", since Windows
            ' file names cannot contain those characters; the upload below turns them back so the
            ' server copy has the real show name. Example: "Who?: Two" becomes
            ' "Who{question}{colon} Two.html" locally.
            Dim Show As String = lstShows.Items(q) & ".html"
            Show = Show.Replace(":", "{colon}")
            Show = Show.Replace("?", "{question}")
            Dim TVshow As String = lstShows.Items(q)
            Dim ShowPath As String = CachePath(Show)
            ' CreateText replaces any page of the same name left from an earlier build.
            Dim Newfile2 As System.IO.StreamWriter = System.IO.File.CreateText(ShowPath)
            Newfile2.WriteLine("            <!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">")
            Newfile2.WriteLine("<html xmlns=""http://www.w3.org/1999/xhtml"">")
            Newfile2.WriteLine("<head>")
            ' Show and episode text is HtmlEncoded wherever it enters the page, so an ampersand or
            ' quote in a name cannot break the markup or an attribute value.
            Newfile2.WriteLine("<META NAME=""Keywords"" CONTENT=""ePlay,ePlayaz,tv show,tv shows,dvd-rip,torrent," & System.Net.WebUtility.HtmlEncode(TVshow) & ",dvd rip,home theatre,home cinema,movie manager,video manager,download manager,hd,high definition,720p,1024p,torrents"">")
            Newfile2.WriteLine("<META NAME=""Description"" CONTENT=""ePlay: Video file details for TV Show: " & System.Net.WebUtility.HtmlEncode(TVshow) & """>")
            Newfile2.WriteLine("<META NAME=""Author"" CONTENT=""QuaraTec"">")
            Newfile2.WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
            Newfile2.WriteLine("<title>ePlay - TV Shows: " & System.Net.WebUtility.HtmlEncode(TVshow) & "</title>")
            Newfile2.WriteLine("<style type=""text/css"">")
            Newfile2.WriteLine("<!--")
            Newfile2.WriteLine(".THIN {")
            Newfile2.WriteLine("	line-height: 18px;")
            Newfile2.WriteLine("	font-size: 16px;")
            Newfile2.WriteLine("}")
            Newfile2.WriteLine("body {")
            Newfile2.WriteLine("	background-color: #FFFFFF;")
            Newfile2.WriteLine("	background-image: url(../bluback.jpg);")
            Newfile2.WriteLine("}")
            Newfile2.WriteLine(".style2 {font-size: 9}")
            Newfile2.WriteLine(".style3 {font-family: Arial, Helvetica, sans-serif}")
            Newfile2.WriteLine(".style4 {line-height: 18px; font-size: 16px; font-family: Arial, Helvetica, sans-serif; }")
            Newfile2.WriteLine(".style5 {line-height: 18px; font-size: 16px; font-family: Arial, Helvetica, sans-serif; font-weight: bold; }")
            Newfile2.WriteLine(".style6 {font-family: Arial, Helvetica, sans-serif; font-size: 9px; font-weight: bold; }")
            Newfile2.WriteLine(".style7 {")
            Newfile2.WriteLine("	line-height: 22px;")
            Newfile2.WriteLine("	font-size: 18px;")
            Newfile2.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            Newfile2.WriteLine("	color: #FF0000;")
            Newfile2.WriteLine("}")
            Newfile2.WriteLine(".style9 {font-family: Arial, Helvetica, sans-serif; font-size: 18px; }")
            Newfile2.WriteLine("-->")
            Newfile2.WriteLine("</style>")
            Newfile2.WriteLine("</head>")
            Newfile2.WriteLine("<body>")
            Newfile2.WriteLine("<div align=""center"">")
            Newfile2.WriteLine("  <p><img src=""../ePlay.gif"" alt=""ePlay: Movies"" width=""200"" height=""104"" /></p>")
            Newfile2.WriteLine("  <p align=""center"" class=""style7"">" & System.Net.WebUtility.HtmlEncode(TVshow))
            ' h has no initializer, and a Visual Basic local declared inside a loop keeps its
            ' value from one pass to the next. So each show starts at the first episode after
            ' those written for the previous show. Example: lstEps "Alpha-1", "Alpha-2", "Beta-1"
            ' with lstShows "Alpha", "Beta": Alpha writes rows 0 and 1 and stops at h = 2, then
            ' Beta starts at row 2. This holds only while lstEps is grouped by show in the same
            ' order as lstShows.
            Dim h As Integer
            Dim epi As String
            Dim SF As String
            ' creator likewise keeps its last value. After the inner loop it holds the creator
            ' from the show's last written episode, and that value goes into dbshows.txt.
            Dim creator As String
            Dim SameShow As Boolean = True
            ' One table is written per episode. Episodes belong together when their text before
            ' the first hyphen matches, so grouping comes from consecutive episode names, never
            ' from comparing with TVshow.
            While SameShow = True And h < lstEps.Items.Count
                epi = lstEps.Items(h)
                Dim Show2 = epi.Split("-")(0)
                Dim EpTitle As String = dgvCentT.Item(1, h).Value
                Dim Genre As String = dgvCentT.Item(2, h).Value
                Dim length As String = dgvCentT.Item(3, h).Value
                Dim AirD As String = dgvCentT.Item(4, h).Value
                Dim country As String = dgvCentT.Item(5, h).Value
                creator = dgvCentT.Item(6, h).Value
                SF = Show2
                Newfile2.WriteLine("  <div align=""left"">")
                Newfile2.WriteLine("    <table width=""530"" border=""2"" align=""center"">")
                Newfile2.WriteLine("      <tr>")
                Newfile2.WriteLine("        <td width=""165"" height=""37"" class=""THIN""><div align=""right"" class=""style3"">Show &amp; episode:</div></td>")
                Newfile2.WriteLine("        <td width=""365"" class=""style5"">" & System.Net.WebUtility.HtmlEncode(epi) & "</td>")
                Newfile2.WriteLine("</tr>")
                Newfile2.WriteLine("      <tr>")
                Newfile2.WriteLine("        <td class=""THIN""><div align=""right"" class=""style3"">Episode title:</div></td>")
                Newfile2.WriteLine("        <td class=""style4"">" & System.Net.WebUtility.HtmlEncode(EpTitle) & "</td>")
                Newfile2.WriteLine("      </tr>")
                Newfile2.WriteLine("      <tr>")
                Newfile2.WriteLine("        <td class=""THIN""><div align=""right"" class=""style3"">Genre:</div></td>")
                Newfile2.WriteLine("        <td class=""style4"">" & System.Net.WebUtility.HtmlEncode(Genre) & "</td>")
                Newfile2.WriteLine("      </tr>")
                Newfile2.WriteLine("      <tr>")
                Newfile2.WriteLine("        <td class=""THIN""><div align=""right"" class=""style3"">Length:</div></td>")
                Newfile2.WriteLine("        <td class=""style4"">" & System.Net.WebUtility.HtmlEncode(length) & "</td>")
                Newfile2.WriteLine("      </tr>")
                Newfile2.WriteLine("      <tr>")
                Newfile2.WriteLine("        <td class=""THIN""><div align=""right"" class=""style3"">Original air date:</div></td>")
                Newfile2.WriteLine("        <td class=""style4"">" & System.Net.WebUtility.HtmlEncode(AirD) & "</td>")
                Newfile2.WriteLine("      </tr>")
                Newfile2.WriteLine("      <tr>")
                Newfile2.WriteLine("        <td class=""THIN""><div align=""right"" class=""style3"">Country:</div></td>")
                Newfile2.WriteLine("        <td class=""style4"">" & System.Net.WebUtility.HtmlEncode(country) & "</td>")
                Newfile2.WriteLine("      </tr>")
                Newfile2.WriteLine("      <tr>")
                Newfile2.WriteLine("        <td class=""style4""><div align=""right"">Creator:</div></td>")
                Newfile2.WriteLine("        <td class=""style4"">" & System.Net.WebUtility.HtmlEncode(creator) & "</td>")
                Newfile2.WriteLine("      </tr>")
                Newfile2.WriteLine("      </table>")
                Newfile2.WriteLine("      <br> <br>")

                h = h + 1

                ' At the last episode h reaches the count and epi keeps its current value. Show2
                ' then equals SF and SameShow stays True, so the h < Count test in the While ends
                ' the loop.
                If h < lstEps.Items.Count Then
                    epi = lstEps.Items(h)
                End If

                Show2 = epi.Split("-")(0)

                If SF <> Show2 Then
                    SameShow = False
                End If
                If h > lstEps.Items.Count Then
                    SameShow = False
                End If
            End While
            Newfile2.WriteLine("  </div>")
            Newfile2.WriteLine("  <p align=""left"" class=""style5"">&nbsp;</p>")
            Newfile2.WriteLine("  <p class=""style4""><strong>About this page:</strong> ePlay keeps your downloaded videos organised by downloading data directly from QuaraTec servers. The above TV episodes have been successfully added to the database to avoid users from having to tag them manually.</p>")
            Newfile2.WriteLine("  <p class=""style7"">QuaraTec DOES NOT host any video files and is not responsible for the files it's users process. Please use ePlay responsibly and avoid downloading copyrighted material</p>")
            Newfile2.WriteLine("  <p align=""center"" class=""style6"">ePlay and ePlayaz are registered trademarks - ©2009  QuaraTec Software</p>")
            Newfile2.WriteLine("</div>")
            Newfile2.WriteLine("</body>")
            Newfile2.WriteLine("</html>")
            Newfile2.Close()
            ' Each show row is Show|Creator|"URL", with the URL built from the raw show name and
            ' wrapped in double quotes.
            My.Computer.FileSystem.WriteAllText(Fldr & "cache\dbshows.txt", TVshow & "|" & creator & "|" & """http://www.eplayaz.example/shows/" & TVshow & ".html""" & vbCr, True, System.Text.Encoding.ASCII)

            ' A failed page upload is reported in a message box, and the build continues with the
            ' next show.
            Try
                Dim UploadName As String = Show
                UploadName = UploadName.Replace("{colon}", ":")
                UploadName = UploadName.Replace("{question}", "?")
                My.Computer.Network.UploadFile(ShowPath, "ftp://ftp.bravevik.example/quaratec/ePlay/shows/" & UploadName, "ftpweb@bravevik.example", "YOUR_FTP_PASSWORD")
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

            q = q + 1
            prgStatus.Value = prgStatus.Value + 1
        End While
        q = 0
        ' The finished index is uploaded only after every show has been appended. This upload has
        ' no Try, so a failure here leaves the handler before any alphabetical page is built.
        My.Computer.Network.UploadFile(Fldr & "cache\dbshows.txt", "ftp://ftp.bravevik.example/quaratec/ePlay/cgi-bin/dbshows.txt", "ftpweb@bravevik.example", "YOUR_FTP_PASSWORD")
        ' q runs from 0 to 26. Page 0 is the "#" page for names sorted before the first A, and q 1
        ' to 26 select the letters A to Z in order through the matching If below.
        While q < 27
            Dim z As String
            If q = 0 Then
                z = "#"
            End If
            If q = 1 Then
                z = "A"
            End If
            If q = 2 Then
                z = "B"
            End If
            If q = 3 Then
                z = "C"
            End If
            If q = 4 Then
                z = "D"
            End If
            If q = 5 Then
                z = "E"
            End If
            If q = 6 Then
                z = "F"
            End If
            If q = 7 Then
                z = "G"
            End If
            If q = 8 Then
                z = "H"
            End If
            If q = 9 Then
                z = "I"
            End If
            If q = 10 Then
                z = "J"
            End If
            If q = 11 Then
                z = "K"
            End If
            If q = 12 Then
                z = "L"
            End If
            If q = 13 Then
                z = "M"
            End If
            If q = 14 Then
                z = "N"
            End If
            If q = 15 Then
                z = "O"
            End If
            If q = 16 Then
                z = "P"
            End If
            If q = 17 Then
                z = "Q"
            End If
            If q = 18 Then
                z = "R"
            End If
            If q = 19 Then
                z = "S"
            End If
            If q = 20 Then
                z = "T"
            End If
            If q = 21 Then
                z = "U"
            End If
            If q = 22 Then
                z = "V"
            End If
            If q = 23 Then
                z = "W"
            End If
            If q = 24 Then
                z = "X"
            End If
            If q = 25 Then
                z = "Y"
            End If
            If q = 26 Then
                z = "Z"
            End If
            lblStatus.Text = "Generating alphabetical indexes: " & z
            Application.DoEvents()
            Dim FileNm As String
            ' The "#" page is saved as nums.html and each letter page as its lower-case letter;
            ' for example, q = 3 gives c.html.
            If q = 0 Then
                FileNm = "nums.html"
            Else
                FileNm = z.ToLower & ".html"
            End If
            Dim mov As Integer = 0
            ' Index pages have fixed names and are written straight under the cache folder,
            ' replacing the previous build's copies.
            Dim Newmov As System.IO.StreamWriter = System.IO.File.CreateText(Fldr & "cache\" & FileNm)
            Newmov.WriteLine("<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">")
            Newmov.WriteLine("<html xmlns=""http://www.w3.org/1999/xhtml"">")
            Newmov.WriteLine("<head>")
            Newmov.WriteLine("<META NAME=""Keywords"" CONTENT=""ePlay,ePlayaz,tv show,tv shows,dvd-rip,torrent,dvd rip,home theatre,home cinema,movie manager,video manager,download manager,hd,high definition,720p,1024p,torrents"">")
            Newmov.WriteLine("<META NAME=""Description"" CONTENT=""ePlay TV Shows: TV shows starting with [" & z & "]..."">")
            Newmov.WriteLine("<META NAME=""Author"" CONTENT=""QuaraTec"">")
            Newmov.WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
            Newmov.WriteLine("<title>ePlay: TV Shows</title>")
            Newmov.WriteLine("<style type=""text/css"">")
            Newmov.WriteLine("<!--")
            Newmov.WriteLine(".THIN {")
            Newmov.WriteLine("	line-height: 18px;")
            Newmov.WriteLine("	font-size: 16px;")
            Newmov.WriteLine("}")
            Newmov.WriteLine("body {")
            Newmov.WriteLine("	background-color: #FFFFFF;")
            Newmov.WriteLine("	background-image: url(../bluback.jpg);")
            Newmov.WriteLine("}")
            Newmov.WriteLine(".style4 {line-height: 18px; font-size: 16px; font-family: Arial, Helvetica, sans-serif; }")
            Newmov.WriteLine(".style6 {font-family: Arial, Helvetica, sans-serif; font-size: 9px; font-weight: bold; }")
            Newmov.WriteLine(".style7 {font-family: Arial, Helvetica, sans-serif}")
            Newmov.WriteLine(".style8 {")
            Newmov.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            Newmov.WriteLine("	font-weight: bold;")
            Newmov.WriteLine("	font-size: 36px;")
            Newmov.WriteLine("	margin-bottom: 2px;")
            Newmov.WriteLine("	line-height: 26pt;")
            Newmov.WriteLine("}")
            Newmov.WriteLine(".style9 {font-family: Arial, Helvetica, sans-serif; font-weight: bold; }")
            Newmov.WriteLine("-->")
            Newmov.WriteLine("</style>")
            Newmov.WriteLine("</head>")
            Newmov.WriteLine("<body>")
            Newmov.WriteLine("<div align=""center"">")
            Newmov.WriteLine("  <table width=""100%"" border=""0"">")
            Newmov.WriteLine("    <tr>")
            Newmov.WriteLine("      <td width=""187"" height=""100"" valign=""top""><p><img src=""../ePlay.gif"" alt=""ePlay: TV Shows"" width=""181"" height=""93"" align=""top"" /></p>      </td>")
            Newmov.WriteLine("      <td width=""100%""><div align=""left"" class=""style8"">")
            Newmov.WriteLine("        <p align=""center"">ePlay: TV SHOWS</p>")
            Newmov.WriteLine("        <p align=""center"" class=""style6"">Find all TV shows which have been previously tagged with ePlay:</p>")
            Newmov.WriteLine("      </div></td>")
            Newmov.WriteLine("    </tr>")
            Newmov.WriteLine("  </table>")
            Newmov.WriteLine("  <p class=""style9"">[" & z & "...]</p>")
            Dim d As Integer = 0
            Dim c As Integer = 0
            ' On letter pages each show whose name starts with z gets a link. The test is
            ' case-sensitive, so a show beginning with a lower-case letter appears on no letter
            ' page.
            While d < lstShows.Items.Count
                Dim tvshow As String = lstShows.Items(d) 'Variable equals each movie to write
                If q > 0 Then   'If it isnt the number page
                    If tvshow.StartsWith(z) = True Then     'And the movie starts with the like-start
                        Dim mvURL As String = tvshow & ".html"  'Edit the movie url
                        ' The link escapes "?" as %3f and ":" as %3a so the browser requests the
                        ' literal file name uploaded earlier, rather than reading ? as a query or
                        ' : as a scheme. The result is then HtmlEncoded for the attribute.
                        mvURL = mvURL.Replace("?", "%3f").Replace(":", "%3a")
                        Newmov.WriteLine("  <p align=""center"" class=""style4""><span class=""style7""><a href=""" _
                                         & System.Net.WebUtility.HtmlEncode(mvURL) & """>" & System.Net.WebUtility.HtmlEncode(tvshow) & "</a></span></p>")     'Write the movie
                        c = c + 1
                    End If
                Else
                    ' On the "#" page this scan finds the index of the first show starting with
                    ' "A" and stops by pushing n past the end. The result is the same for every d.
                    ' If no show starts with "A", mov stays 0 and the page lists nothing.
                    Dim n As Integer = 0
                    While n < lstShows.Items.Count
                        Dim tvs As String = lstShows.Items(n)
                        If tvs.StartsWith("A") = True Then
                            mov = n
                            n = lstShows.Items.Count
                        End If
                        n = n + 1
                    End While
                    n = 0
                End If
                d = d + 1
            End While
            Dim cwrite As Integer = 0
            If q = 0 Then
                ' Every show before the first "A" is listed, which relies on lstShows being sorted
                ' so digits and symbols come first. Example: "24", "300", "Alias", "Bones" gives
                ' mov = 2, so "24" and "300" are linked.
                While cwrite < mov 'While we are less than the first movie that starts with 'A'
                    Dim movie As String = lstShows.Items(cwrite)   'Variable equals a movie to be written
                    Dim mvURI As String = movie & ".html"  'Edit the movie url
                    mvURI = mvURI.Replace("?", "%3f").Replace(":", "%3a")
                    Newmov.WriteLine("  <p align=""center"" class=""style4""><span class=""style7""><a href=""" _
                                     & System.Net.WebUtility.HtmlEncode(mvURI) & """>" & System.Net.WebUtility.HtmlEncode(movie) & "</a></span></p>")     'Write the movie
                    c = c + 1
                    cwrite = cwrite + 1
                End While
            End If
            ' c counts the links written on this page; when there are none, a plain notice is
            ' written instead.
            If c = 0 Then
                Newmov.WriteLine("No TV shows currently start with: " & z)
            End If
            Newmov.WriteLine("<br>")
            Newmov.WriteLine("  <p class=""style4""></p>")
            Newmov.WriteLine("  <p class=""style6"">ePlay and ePlayaz are registered trademarks - ©2009  QuaraTec Software</p>")
            Newmov.WriteLine("</div>")
            Newmov.WriteLine("</body>")
            Newmov.WriteLine("</html>")
            Newmov.Close()
            c = 0
            ' As with show pages, a failed index upload shows a message and the loop moves on to
            ' the next letter.
            Try
                My.Computer.Network.UploadFile(Fldr & "cache\" & FileNm, "ftp://ftp.bravevik.example/quaratec/ePlay/shows/" & FileNm, "ftpweb@bravevik.example", "YOUR_FTP_PASSWORD")
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            q = q + 1
        End While
        lblStatus.Text = "Ready"
        prgStatus.Value = 0
    End Sub

    ''' <summary>
    ''' Resolves a name to a full path in the cache folder and throws IOException when the result
    ''' falls outside it. For example, "..\x.txt" climbs above the folder and is rejected. The
    ''' prefix test ignores case, matching how Windows compares paths.
    ''' </summary>
    Private Function CachePath(ByVal name As String) As String
        Dim cacheDir As String = System.IO.Path.GetFullPath(Fldr & "cache\")
        Dim full As String = System.IO.Path.GetFullPath(Fldr & "cache\" & name)
        If Not full.StartsWith(cacheDir, StringComparison.OrdinalIgnoreCase) Then
            Throw New System.IO.IOException("Invalid file name: " & name)
        End If
        Return full
    End Function
#End Region

#Region "Playaz"
    Private Sub OpenInBrowserToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenInBrowserToolStripMenuItem.Click
        ' The profile address is the fixed base with PlayaSN appended, and Process.Start hands it
        ' to the default handler for web addresses.
        Dim PlayaURL As String = "http://www.bravevik.example/quaratec/ePlay/playaz/" & PlayaSN
        Process.Start(PlayaURL)
    End Sub
    Private Sub UpdateMyProfileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateMyProfileToolStripMenuItem.Click
        ' Profile update runs only while PlayaOL is True. All four ReqProUp flags are set before
        ' BuildPlaya is called, so they are in place when it runs.
        If PlayaOL = True Then
            ReqProUpC = True
            ReqProUpM = True
            ReqProUpT = True
            ReqProUpW = True
            BuildPlaya()
        Else
            MsgBox("You must be logged on to do that!", MsgBoxStyle.Critical)
        End If
    End Sub

#End Region

#Region "History"
    Private Sub dgvHistory_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvHistory.CellContentClick
        ' The grid-specific check decides whether the click reaches ClickHistory. The three grids
        ' below follow the same pattern, each with its own check and handler.
        If IsANonHeaderButtonCellHist(e) Then
            'A1 Perform button functionality
            ClickHistory(e)
        End If
    End Sub
    Private Sub dgvRemndrs_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvRemndrs.CellContentClick
        If IsANonHeaderButtonCellrmnd(e) Then
            'A1 Perform button functionality
            ClickRmndr(e)
        End If
    End Sub
    Private Sub dgvPendFrnd_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvPendFrnd.CellContentClick
        If IsANonHeaderButtonCellPF(e) Then
            'A1 Perform button functionality
            ClickPendFriend(e)
        End If
    End Sub
    Private Sub dgvFriends_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvFriends.CellContentClick
        If IsANonHeaderButtonCellF(e) Then
            'A1 Perform button functionality
            ClickFriend(e)
        End If
    End Sub
    ''' <summary>
    ''' Column 4 lowers and column 6 raises the star rating held as text in column 5, between zero
    ''' and five stars. The new rating is then copied to every row with the same column 1 value so
    ''' duplicate entries agree. Both buttons set column 10 of the clicked row to "X".
    ''' </summary>
    Private Sub ClickHistory(ByVal buttonClick As System.Windows.Forms.DataGridViewCellEventArgs)
        'Handle the selection wherever this grid is displayed!

        If buttonClick.ColumnIndex = 4 Then
            dgvHistory.Item(10, buttonClick.RowIndex).Value = "X"
            Dim Stars As String = dgvHistory.Item(5, buttonClick.RowIndex).Value
            ' Stars is read before any change, so only one of these If lines can match even though
            ' they are not ElseIf. An empty rating matches none and stays empty.
            If Stars = "★" Then dgvHistory.Item(5, buttonClick.RowIndex).Value = ""
            If Stars = "★★" Then dgvHistory.Item(5, buttonClick.RowIndex).Value = "★"
            If Stars = "★★★" Then dgvHistory.Item(5, buttonClick.RowIndex).Value = "★★"
            If Stars = "★★★★" Then dgvHistory.Item(5, buttonClick.RowIndex).Value = "★★★"
            If Stars = "★★★★★" Then dgvHistory.Item(5, buttonClick.RowIndex).Value = "★★★★"
            Dim z As Integer = 0
            ' The scan covers every row, including the clicked one, which just gets its own value
            ' again.
            While z < dgvHistory.Rows.Count
                If dgvHistory.Item(1, z).Value = dgvHistory.Item(1, buttonClick.RowIndex).Value Then
                    dgvHistory.Item(5, z).Value = dgvHistory.Item(5, buttonClick.RowIndex).Value
                End If
                z = z + 1
            End While
        End If
        If buttonClick.ColumnIndex = 6 Then
            dgvHistory.Item(10, buttonClick.RowIndex).Value = "X"
            Dim Stars As String = dgvHistory.Item(5, buttonClick.RowIndex).Value
            ' In Visual Basic, comparing a Nothing string with "" gives True, so an empty or unset
            ' rating becomes one star. Five stars matches nothing and stays at five. Example: "★★"
            ' becomes "★★★".
            If Stars = "" Then dgvHistory.Item(5, buttonClick.RowIndex).Value = "★"
            If Stars = "★" Then dgvHistory.Item(5, buttonClick.RowIndex).Value = "★★"
            If Stars = "★★" Then dgvHistory.Item(5, buttonClick.RowIndex).Value = "★★★"
            If Stars = "★★★" Then dgvHistory.Item(5, buttonClick.RowIndex).Value = "★★★★"
            If Stars = "★★★★" Then dgvHistory.Item(5, buttonClick.RowIndex).Value = "★★★★★"
            Dim v As Integer = 0
            While v < dgvHistory.Rows.Count
                If dgvHistory.Item(1, v).Value = dgvHistory.Item(1, buttonClick.RowIndex).Value Then
                    dgvHistory.Item(5, v).Value = dgvHistory.Item(5, buttonClick.RowIndex).Value
                End If
                v = v + 1
            End While
        End If
    End Sub
#End Region

End Class
