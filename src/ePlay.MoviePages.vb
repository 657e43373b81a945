' Builds and publishes a static movie website from the titles in lstTitles. A first pass downloads
' each title's caret-separated tag file over FTP into the cache folder and copies its fields into
' the dgvCentM grid. A second pass reads the grid back row by row, writes one HTML page per movie,
' appends a line to a pipe-delimited database file and uploads both the page and the database. A
' final pass writes 27 alphabetical index pages linking to those movie pages. Row x of the grid
' must always hold the data for item x of lstTitles, and the progress bar is reused for each of
' the first two passes.
Imports System.IO

Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

#Region " Menu bar "

#Region " Tools "

    ''' <summary>
    ''' Runs three passes in a fixed order, because each depends on the previous one: tag download
    ''' into the grid, page generation from the grid, then index pages from the title list.
    ''' </summary>
    Private Sub BuildMoviesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuildMoviesToolStripMenuItem.Click
        ' FirstPass receives the list position of the first title starting with "A", and the "#"
        ' index page lists every title before it. Index holds the letter of the index page
        ' currently being built.
        Dim FirstPass As Integer, Index As String, x As Integer, MovName As String, MovURL As String, MovFuncInd As String
        Dim MovRate As String, MovGnre As String, MovLen As String, MovYear As String, MovCountry As String, MovDirector As String
        Dim PgWriter As System.IO.StreamWriter

        ClearCache()

        ' Overwrites any previous database file with only the header row. Lines end in a bare
        ' carriage return, and the file is ASCII, so any non-ASCII character in a title becomes
        ' "?".
        My.Computer.FileSystem.WriteAllText(Fldr & "cache\dbmovies.txt", "Movie|Year|URL" & vbCr, False, System.Text.Encoding.ASCII)

        ' Connect is skipped once PreCon is already True, and PreCon is set straight after the
        ' call.
        If PreCon = False Then
            Connect()
            PreCon = True
        End If

        ' The bar counts one step per title. It is filled by the download pass, reset, and then
        ' filled again by the page pass.
        prgStatus.Maximum = lstTitles.Items.Count()

        lblStatus.Text = "Building movies..."

        Dim TagData As String

        x = 0

        While x < lstTitles.Items.Count

            ' Drops ":" and "?" from the local cache name because Windows file names cannot
            ' contain them. For example, "Alien: Resurrection" becomes "Alien Resurrection.ePlay",
            ' and the cache file is then saved as "Alien Resurrection.ePlay.ePlay". The remote
            ' name keeps the original characters.
            TagData = lstTitles.Items.Item(x) & ".ePlay"
            TagData = TagData.Replace(":", "")
            TagData = TagData.Replace("?", "")

            ' The download, the read and the Kill below must all build the same local name, or the
            ' read fails or the file is left behind.
            My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/movies/" & lstTitles.Items.Item(x) & ".ePlay", Fldr & "cache\" & TagData & ".ePlay", "upload@bravevik.example", "<ftp-password>")

            Dim Tags As String = My.Computer.FileSystem.ReadAllText(Fldr & "\cache\" & TagData & ".ePlay")

            ' Appends a row and then addresses it as row x. This only lines up if the grid has no
            ' rows when the pass starts.
            dgvCentM.Rows.Add(lstTitles.Items.Item(x))

            ' Field 0 of the tag file is not read, because the title comes from the list. Fields 1
            ' to 8 are genre, length, three ratings, year, country and director, in the order the
            ' second pass reads them back. A tag file with fewer than nine fields throws here.
            dgvCentM.Item(1, x).Value = Tags.Split("^")(1)
            dgvCentM.Item(2, x).Value = Tags.Split("^")(2)
            dgvCentM.Item(3, x).Value = Tags.Split("^")(3)
            dgvCentM.Item(4, x).Value = Tags.Split("^")(4)
            dgvCentM.Item(5, x).Value = Tags.Split("^")(5)
            dgvCentM.Item(6, x).Value = Tags.Split("^")(6)
            dgvCentM.Item(7, x).Value = Tags.Split("^")(7)
            dgvCentM.Item(8, x).Value = Tags.Split("^")(8)

            prgStatus.Value = prgStatus.Value + 1

            ' DoEvents lets the form repaint the label and progress bar between the blocking
            ' downloads. The tag file is deleted once its fields are in the grid.
            Application.DoEvents()
            Kill(Fldr & "cache\" & TagData & ".ePlay")

            x += 1
        End While


        ' Resets the bar so the page pass can count from zero to the title count again.
        prgStatus.Value = 0
        x = 0

        While x < lstTitles.Items.Count
            lblStatus.Text = "Generating: " & lstTitles.Items.Item(x)
            Application.DoEvents()

            ' Here ":" and "?" are swapped for placeholders instead of being dropped, so the
            ' upload step can turn them back into the real title. For example, "Alien:
            ' Resurrection" is cached as "Alien{colon} Resurrection.html".
            MovURL = lstTitles.Items.Item(x) & ".html"
            MovURL = MovURL.Replace(":", "{colon}")
            MovURL = MovURL.Replace("?", "{question}")

            MovName = lstTitles.Items.Item(x)
            MovGnre = dgvCentM.Item(1, x).Value
            MovLen = dgvCentM.Item(2, x).Value
            ' Merges grid columns 3 to 5 into one display string. For example, 15, R and MA15+
            ' give "BBFC: 15, MPAA: R, OFLC: MA15+".
            MovRate = "BBFC: " & dgvCentM.Item(3, x).Value & ", MPAA: " & dgvCentM.Item(4, x).Value & ", OFLC: " & dgvCentM.Item(5, x).Value
            MovYear = dgvCentM.Item(6, x).Value
            MovCountry = dgvCentM.Item(7, x).Value
            MovDirector = dgvCentM.Item(8, x).Value

            ' CreateText replaces any page of the same name left in the cache from an earlier run.
            PgWriter = File.CreateText(Fldr & "cache\" & MovURL)

            PgWriter.WriteLine("            <!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">")
            PgWriter.WriteLine("<html xmlns=""http://www.w3.org/1999/xhtml"">")
            PgWriter.WriteLine("<head>")
            ' Every title and tag value is HTML-encoded before it goes into the page. This stops
            ' characters such as "&" or "<" from breaking the markup.
            PgWriter.WriteLine("<META NAME=""Keywords"" CONTENT=""ePlay,ePlayaz,movies,movie," & System.Net.WebUtility.HtmlEncode(MovName) & ",dvd-rip,dvd rip,home theatre,home cinema,movie manager,video manager,download manager,hd,high definition,720p,1024p,torrents"">")
            PgWriter.WriteLine("<META NAME=""Description"" CONTENT=""ePlay video file data for movie: " & System.Net.WebUtility.HtmlEncode(MovName) & """>")
            PgWriter.WriteLine("<META NAME=""Author"" CONTENT=""QuaraTec"">")
            PgWriter.WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
            PgWriter.WriteLine("<title>ePlay - Movies: " & System.Net.WebUtility.HtmlEncode(MovName) & "</title>")
            PgWriter.WriteLine("<style type=""text/css"">")
            PgWriter.WriteLine("<!--")
            PgWriter.WriteLine(".THIN {")
            PgWriter.WriteLine("	line-height: 18px;")
            PgWriter.WriteLine("	font-size: 16px;")
            PgWriter.WriteLine("}")
            PgWriter.WriteLine("body {")
            PgWriter.WriteLine("	background-color: #FFFFFF;")
            PgWriter.WriteLine("	background-image: url(../bluback.jpg);")
            PgWriter.WriteLine("}")
            PgWriter.WriteLine(".style2 {font-size: 9}")
            PgWriter.WriteLine(".style3 {font-family: Arial, Helvetica, sans-serif}")
            PgWriter.WriteLine(".style4 {line-height: 18px; font-size: 16px; font-family: Arial, Helvetica, sans-serif; }")
            PgWriter.WriteLine(".style5 {line-height: 18px; font-size: 16px; font-family: Arial, Helvetica, sans-serif; font-weight: bold; }")
            PgWriter.WriteLine(".style6 {font-family: Arial, Helvetica, sans-serif; font-size: 9px; font-weight: bold; }")
            PgWriter.WriteLine(".style7 {")
            PgWriter.WriteLine("	line-height: 18px;")
            PgWriter.WriteLine("	font-size: 14px;")
            PgWriter.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            PgWriter.WriteLine("	color: #FF0000;")
            PgWriter.WriteLine("}")
            PgWriter.WriteLine("-->")
            PgWriter.WriteLine("</style>")
            PgWriter.WriteLine("</head>")
            PgWriter.WriteLine("<body>")
            PgWriter.WriteLine("<div align=""center"">")
            PgWriter.WriteLine("  <p><img src=""../ePlay.gif"" alt=""ePlay: Movies"" width=""200"" height=""104"" /></p>")
            PgWriter.WriteLine("  <table width=""100%"" border=""0"">")
            PgWriter.WriteLine("      <td width=""100%""><table width=""100%"" border=""2"">")
            PgWriter.WriteLine("        <tr>")
            PgWriter.WriteLine("          <td width=""32%"" height=""37"" class=""THIN""><div align=""right"" class=""style3"">Movie title:</div></td>")
            PgWriter.WriteLine("          <td width=""68%"" class=""style5"">" & System.Net.WebUtility.HtmlEncode(MovName) & "</td>")
            PgWriter.WriteLine("        </tr>")
            PgWriter.WriteLine("        <tr>")
            PgWriter.WriteLine("          <td class=""THIN""><div align=""right"" class=""style3"">Movie genre:</div></td>")
            PgWriter.WriteLine("          <td class=""style4"">" & System.Net.WebUtility.HtmlEncode(MovGnre) & "</td>")
            PgWriter.WriteLine("        </tr>")
            PgWriter.WriteLine("        <tr>")
            PgWriter.WriteLine("          <td class=""THIN""><div align=""right"" class=""style3"">Length of movie:</div></td>")
            PgWriter.WriteLine("          <td class=""style4"">" & System.Net.WebUtility.HtmlEncode(MovLen) & "</td>")
            PgWriter.WriteLine("        </tr>")
            PgWriter.WriteLine("        <tr>")
            PgWriter.WriteLine("          <td class=""THIN""><div align=""right"" class=""style3"">Classification(s):</div></td>")
            PgWriter.WriteLine("          <td class=""style4"">" & System.Net.WebUtility.HtmlEncode(MovRate) & "</td>")
            PgWriter.WriteLine("        </tr>")
            PgWriter.WriteLine("        <tr>")
            PgWriter.WriteLine("          <td class=""THIN""><div align=""right"" class=""style3"">Year of release:</div></td>")
            PgWriter.WriteLine("          <td class=""style4"">" & System.Net.WebUtility.HtmlEncode(MovYear) & "</td>")
            PgWriter.WriteLine("        </tr>")
            PgWriter.WriteLine("        <tr>")
            PgWriter.WriteLine("          <td class=""THIN""><div align=""right"" class=""style3"">Country:</div></td>")
            PgWriter.WriteLine("          <td class=""style4"">" & System.Net.WebUtility.HtmlEncode(MovCountry) & "</td>")
            PgWriter.WriteLine("        </tr>")
            PgWriter.WriteLine("        <tr>")
            PgWriter.WriteLine("          <td class=""style4""><div align=""right"">Director:</div></td>")
            PgWriter.WriteLine("          <td class=""style4"">" & System.Net.WebUtility.HtmlEncode(MovDirector) & "</td>")
            PgWriter.WriteLine("        </tr>")
            PgWriter.WriteLine("        <tr>")
            PgWriter.WriteLine("          <td class=""THIN""><div align=""right"" class=""style3"">Last updated:</div></td>")
            ' The timestamp is formatted with the current culture's date and time settings.
            PgWriter.WriteLine("          <td class=""style4"">" & Now() & "</td>")
            PgWriter.WriteLine("        </tr>")
            PgWriter.WriteLine("      </table></td>")
            PgWriter.WriteLine("    </tr>")
            PgWriter.WriteLine("  </table>")
            PgWriter.WriteLine("  <p class=""style5"">&nbsp;</p>")
            PgWriter.WriteLine("  <p class=""style4""><strong>About this page:</strong> ePlay keeps your downloaded videos organised by downloading data directly from QuaraTec servers. The above movie has been successfully added to the database to avoid users from having to tag it manually.</p>")
            PgWriter.WriteLine("  <p class=""style7"">QuaraTec DOES NOT host any video files and is not responsible for the files it's users process. Please use ePlay responsibly and avoid downloading copyrighted material</p>")
            PgWriter.WriteLine("  <p class=""style6"">ePlay and ePlayaz are registered trademarks - ©2009  QuaraTec Software</p>")
            PgWriter.WriteLine("</div>")
            PgWriter.WriteLine("</body>")
            PgWriter.WriteLine("</html>")
            ' Closing flushes the page to disk. This must happen before the upload below reads the
            ' file.
            PgWriter.Close()

            ' Appends one database row per movie in the form Title|Year|"url", with the URL in
            ' double quotes. The URL uses the raw title, so "Alien: Resurrection" produces
            ' "…/movies/Alien: Resurrection.html".
            My.Computer.FileSystem.WriteAllText(Fldr & "cache\dbmovies.txt", MovName & "|" & MovYear & "|" & Chr(34) & "http://www.eplayaz.example/movies/" & MovName & ".html" & Chr(34) & vbCr, True, System.Text.Encoding.ASCII)

            Try
                Dim UploadURL As String
                ' Restores the placeholders so the remote file name matches the title.
                ' "Alien{colon} Resurrection.html" is uploaded as "Alien: Resurrection.html".
                UploadURL = MovURL
                UploadURL = UploadURL.Replace("{colon}", ":")
                UploadURL = UploadURL.Replace("{question}", "?")
                My.Computer.Network.UploadFile(Fldr & "cache\" & MovURL, "ftp://ftp.bravevik.example/quaratec/ePlay/movies/" & UploadURL, "ftpweb@bravevik.example", "<ftp-password>")
            Catch ex As Exception
                ' A failed page upload only shows the exception text. The loop then goes on to the
                ' next title, and that movie's database row has already been written.
                MsgBox(ex.ToString)
            End Try

            x += 1
            ' Unlike the first pass, the counter here moves before the bar is advanced, but both
            ' still advance once per title.
            prgStatus.Value = prgStatus.Value + 1

        End While

        x = 0

        'Upload our generated database
        My.Computer.Network.UploadFile(Fldr & "cache\dbmovies.txt", "ftp://ftp.bravevik.example/quaratec/ePlay/cgi-bin/dbmovies.txt", "ftpweb@bravevik.example", "<ftp-password>")
        ' Reached only when the database upload above succeeds. That upload has no Try block, so
        ' an exception there leaves the handler before any index page is built.
        Kill(Fldr & "cache\dbmovies.txt")

        ' 27 passes: pass 0 builds the "#" page for titles before the first "A" title, and passes
        ' 1 to 26 build one page each for A to Z.
        While x < 27


            ' Maps the pass number to its heading letter. For example, x = 13 gives "M", whose
            ' page is written as "m.html" by the branch below.
            If x = 0 Then Index = "#"
            If x = 1 Then Index = "A"
            If x = 2 Then Index = "B"
            If x = 3 Then Index = "C"
            If x = 4 Then Index = "D"
            If x = 5 Then Index = "E"
            If x = 6 Then Index = "F"
            If x = 7 Then Index = "G"
            If x = 8 Then Index = "H"
            If x = 9 Then Index = "I"
            If x = 10 Then Index = "J"
            If x = 11 Then Index = "K"
            If x = 12 Then Index = "L"
            If x = 13 Then Index = "M"
            If x = 14 Then Index = "N"
            If x = 15 Then Index = "O"
            If x = 16 Then Index = "P"
            If x = 17 Then Index = "Q"
            If x = 18 Then Index = "R"
            If x = 19 Then Index = "S"
            If x = 20 Then Index = "T"
            If x = 21 Then Index = "U"
            If x = 22 Then Index = "V"
            If x = 23 Then Index = "W"
            If x = 24 Then Index = "X"
            If x = 25 Then Index = "Y"
            If x = 26 Then Index = "Z"

            lblStatus.Text = "Generating alphabetical indexes: " & Index
            Application.DoEvents()

            ' The "#" page cannot be named after its heading character, so it is given the fixed
            ' name nums.html.
            If x = 0 Then
                MovFuncInd = "nums.html"
            Else
                MovFuncInd = Index.ToLower & ".html"
            End If

            ' Each index page is written to the cache under the same name it is uploaded with.
            PgWriter = File.CreateText(Fldr & "cache\" & MovFuncInd)

            PgWriter.WriteLine("<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">")
            PgWriter.WriteLine("<html xmlns=""http://www.w3.org/1999/xhtml"">")
            PgWriter.WriteLine("<head>")
            PgWriter.WriteLine("<META NAME=""Keywords"" CONTENT=""ePlay,ePlayaz,movies,movie,dvd-rip,dvd rip,home theatre,home cinema,movie manager,video manager,download manager,hd,high definition,720p,1024p,torrents"">")
            PgWriter.WriteLine("<META NAME=""Description"" CONTENT=""ePlay Movies: All movies starting with [" & Index & "]..."">")
            PgWriter.WriteLine("<META NAME=""Author"" CONTENT=""QuaraTec"">")
            PgWriter.WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
            PgWriter.WriteLine("<title>ePlay: Movies</title>")
            PgWriter.WriteLine("<style type=""text/css"">")
            PgWriter.WriteLine("<!--")
            PgWriter.WriteLine(".THIN {")
            PgWriter.WriteLine("	line-height: 18px;")
            PgWriter.WriteLine("	font-size: 16px;")
            PgWriter.WriteLine("}")
            PgWriter.WriteLine("body {")
            PgWriter.WriteLine("	background-color: #FFFFFF;")
            PgWriter.WriteLine("	background-image: url(../bluback.jpg);")
            PgWriter.WriteLine("}")
            PgWriter.WriteLine(".style4 {line-height: 18px; font-size: 16px; font-family: Arial, Helvetica, sans-serif; }")
            PgWriter.WriteLine(".style6 {font-family: Arial, Helvetica, sans-serif; font-size: 9px; font-weight: bold; }")
            PgWriter.WriteLine(".style7 {font-family: Arial, Helvetica, sans-serif}")
            PgWriter.WriteLine(".style8 {")
            PgWriter.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            PgWriter.WriteLine("	font-weight: bold;")
            PgWriter.WriteLine("	font-size: 36px;")
            PgWriter.WriteLine("	margin-bottom: 2px;")
            PgWriter.WriteLine("	line-height: 26pt;")
            PgWriter.WriteLine("}")
            PgWriter.WriteLine(".style9 {font-family: Arial, Helvetica, sans-serif; font-weight: bold; }")
            PgWriter.WriteLine("-->")
            PgWriter.WriteLine("</style>")
            PgWriter.WriteLine("</head>")
            PgWriter.WriteLine("<body>")
            PgWriter.WriteLine("<div align=""center"">")
            PgWriter.WriteLine("  <table width=""100%"" border=""0"">")
            PgWriter.WriteLine("    <tr>")
            PgWriter.WriteLine("      <td width=""187"" height=""100"" valign=""top""><p><img src=""../ePlay.gif"" alt=""ePlay: Movies"" width=""181"" height=""93"" align=""top"" /></p>      </td>")
            PgWriter.WriteLine("      <td width=""100%""><div align=""left"" class=""style8"">")
            PgWriter.WriteLine("        <p align=""center"">ePlay: MOVIES</p>")
            PgWriter.WriteLine("        <p align=""center"" class=""style6"">Find all movies which have been previously tagged with ePlay:</p>")
            PgWriter.WriteLine("      </div></td>")
            PgWriter.WriteLine("    </tr>")
            PgWriter.WriteLine("  </table>")
            ' The heading shows the letter in brackets, such as "[M...]", or "[#...]" on pass 0.
            PgWriter.WriteLine("  <p class=""style9"">[" & Index & "...]</p>")

            ' CounterAA walks the title list. IndexAA scans for the first "A" title.
            ' CounterTotalAA counts the links written, so an empty page can be detected.
            Dim CounterAA As Integer = 0, IndexAA As Integer = 0, TempAA As String
            Dim CounterTotalAA As Integer = 0
            Dim CounterAB As Integer

            While CounterAA < lstTitles.Items.Count

                TempAA = lstTitles.Items.Item(CounterAA)

                If x > 0 Then
                    ' StartsWith is case-sensitive, so a title starting with a lowercase letter
                    ' appears on no letter page.
                    If TempAA.StartsWith(Index) Then
                        MovURL = TempAA & ".html"
                        ' Encode "?" as %3f so the browser does not read the rest of the link as a
                        ' query string, and ":" as %3a so a leading word is not read as a scheme.
                        MovURL = MovURL.Replace("?", "%3f").Replace(":", "%3a")
                        ' The link is relative, so it resolves to the movie page uploaded to the
                        ' same movies folder.
                        PgWriter.WriteLine("  <p align=""center"" class=""style4""><span class=""style7""><a href=""" & System.Net.WebUtility.HtmlEncode(MovURL) & """>" & System.Net.WebUtility.HtmlEncode(TempAA) & "</a></span></p>")
                        CounterTotalAA += 1
                    End If
                Else
                    ' Finds the first title starting with "A" and stores its position in
                    ' FirstPass. If no title starts with "A", FirstPass keeps its starting value
                    ' of 0.
                    While IndexAA < lstTitles.Items.Count
                        Dim TempAA2 As String = lstTitles.Items.Item(IndexAA)
                        If TempAA2.StartsWith("A") Then
                            FirstPass = IndexAA
                            ' Setting IndexAA to the count ends the scan at the first match, and
                            ' the increment below then carries it past the end. IndexAA is reset
                            ' afterwards, so the scan gives the same result each time it runs.
                            IndexAA = lstTitles.Items.Count
                        End If
                        IndexAA += 1
                    End While
                    IndexAA = 0

                End If

                CounterAA += 1
            End While


            If x = 0 Then

                ' Lists titles 0 to FirstPass - 1 on the "#" page. This only gathers every
                ' non-letter title if lstTitles is sorted so that they all come before the "A"
                ' titles. For example, if item 3 is the first "A" title, items 0 to 2 are listed
                ' here.
                While CounterAB < FirstPass

                    TempAA = lstTitles.Items.Item(CounterAB)

                    MovURL = TempAA & ".html"
                    MovURL = MovURL.Replace("?", "%3f").Replace(":", "%3a")
                    PgWriter.WriteLine("  <p align=""center"" class=""style4""><span class=""style7""><a href=""" & System.Net.WebUtility.HtmlEncode(MovURL) & """>" & System.Net.WebUtility.HtmlEncode(TempAA) & "</a></span></p>")
                    CounterAB += 1
                    CounterTotalAA += 1

                End While

            End If

            ' With no matching titles, the page still gets its header and footer, plus a
            ' plain-text notice in place of links.
            If CounterTotalAA = 0 Then PgWriter.WriteLine("No movies currently start with: " & Index)

            PgWriter.WriteLine("<br>")
            PgWriter.WriteLine("  <p class=""style4""></p>")
            PgWriter.WriteLine("  <p class=""style6"">ePlay and ePlayaz are registered trademarks - ©2009  QuaraTec Software</p>")
            PgWriter.WriteLine("</div>")
            PgWriter.WriteLine("</body>")
            PgWriter.WriteLine("</html>")
            PgWriter.Close()

            CounterTotalAA = 0

            ' As with the movie pages, an upload failure is only reported in a message box, and
            ' the next index page is still built.
            Try
                My.Computer.Network.UploadFile(Fldr & "cache\" & MovFuncInd, "ftp://ftp.bravevik.example/quaratec/ePlay/movies/" & MovFuncInd, "ftpweb@bravevik.example", "<ftp-password>")
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            x += 1
        End While

        ' The bar is already back at zero after this pass, because the index loop never advanced
        ' it. This line just confirms the idle state.
        lblStatus.Text = "Ready"
        prgStatus.Value = 0

    End Sub

#End Region

#End Region

End Class
