' Builds the user's public profile as up to five static HTML pages: profile, movies, TV shows,
' recently watched and charts. Each page is written into the cache folder under Fldr, uploaded
' over FTP into a folder named after PlayaSN, and its local copy is deleted once the upload
' succeeds. A request flag gates each page, and ReqProUpW gates both the profile page and the
' watched page. A flag is cleared only after its own upload goes through, so a page whose upload
' fails is built again on the next call. The lstTemp list box is shared scratch space, filled and
' cleared in turn to sort titles and to hold the chart entries from AnalyseHist.
Imports System.Runtime.InteropServices
Imports System.ComponentModel

Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread and blocks while it writes and uploads. The caller sets one or more of
    ''' ReqProUpW, ReqProUpM, ReqProUpT and ReqProUpC first. The sections then run in a fixed order:
    ''' profile, movies, TV shows, watched, charts. Only the upload step of each section is inside a
    ''' Try. An exception while creating or writing a page leaves BuildPlaya at that point, skips
    ''' the later sections and does not set the status label back to Ready.
    ''' </summary>
    Private Sub BuildPlaya()
        ' Starts True, so the watched section may clear ReqProUpW when the profile page is not
        ' requested or its upload succeeds; only a failed profile upload sets it False.
        Dim ProfileSent As Boolean = True
        If ReqProUpW Then
            lblStatus.Text = "Updating profile: Profile page"
            ' Lets the form repaint the new status text before the long synchronous work below;
            ' any other queued UI events also run at this point.
            Application.DoEvents()
            ' Removes any copy left in the cache by an earlier failed upload, so the page is
            ' always written from scratch.
            If My.Computer.FileSystem.FileExists(Fldr + "cache\index.html") Then Kill(Fldr + "cache\index.html")
            Dim s1 As IO.StreamWriter = System.IO.File.CreateText(Fldr + "cache\index.html")
            s1.WriteLine("        <!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">")
            s1.WriteLine("<html xmlns=""http://www.w3.org/1999/xhtml"">")
            s1.WriteLine("<head>")
            s1.WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
            ' HtmlText stops characters such as < or & in the screen name from being read as
            ' markup, here and in the other places the name appears.
            s1.WriteLine("<title>ePlay - Playaz: " + HtmlText(PlayaSN) + "</title>")
            s1.WriteLine("<style type=""text/css"">")
            s1.WriteLine("<!--")
            s1.WriteLine(".THIN {")
            s1.WriteLine("	line-height: 18px;")
            s1.WriteLine("	font-size: 16px;")
            s1.WriteLine("}")
            s1.WriteLine("body {")
            ' Only the codes M and F pick a background colour. Any other value leaves the body
            ' rule empty and the browser default applies. Every page repeats this test.
            If PlayaSX = "M" Then s1.WriteLine("	background-color: #C5ECF3;")
            If PlayaSX = "F" Then s1.WriteLine("	background-color: #FFD2D2;")
            s1.WriteLine("}")
            s1.WriteLine(".style1 {")
            s1.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            s1.WriteLine("	font-size: 9px;")
            s1.WriteLine("}")
            s1.WriteLine(".style3 {")
            s1.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            s1.WriteLine("	line-height: 1;")
            s1.WriteLine("}")
            s1.WriteLine(".style4 {line-height: 18px; font-size: 16px; font-family: Arial, Helvetica, sans-serif; }")
            s1.WriteLine(".style5 {line-height: 18px; font-size: 16px; font-family: Arial, Helvetica, sans-serif; font-weight: bold; }")
            s1.WriteLine(".style9 {font-family: Arial, Helvetica, sans-serif; line-height: 1; color: #006600; }")
            s1.WriteLine(".style10 {color: #006600; }")
            s1.WriteLine(".style11 {color: #660000; }")
            s1.WriteLine(".style12 {font-family: Arial, Helvetica, sans-serif; line-height: 1; color: #660000; }")
            s1.WriteLine("-->")
            s1.WriteLine("</style>")
            s1.WriteLine("</head>")
            s1.WriteLine("<body>")
            s1.WriteLine("<div align=""center"">")
            s1.WriteLine("  <table width=""100%"" border=""0"">")
            s1.WriteLine("    <tr>")
            ' The left column is the navigation block repeated on each page. The links are
            ' relative file names, which resolve because all pages are uploaded into the same
            ' per-user folder.
            s1.WriteLine("      <td width=""21%"" valign=""top""><p class=""style5"">" + HtmlText(PlayaSN) + "'s profile:</p>")
            s1.WriteLine("        <p class=""style3""><a href=""charts.html"">Charts</a></p>")
            s1.WriteLine("        <p class=""style3""><a href=""movies.html"">Movies</a></p>")
            s1.WriteLine("        <p class=""style3""><a href=""shows.html"">TV Shows</a></p>")
            s1.WriteLine("      <p class=""style3""><a href=""watched.html"">Watched</a></p></td>")
            s1.WriteLine("      <td width=""79%"" valign=""top""><img src=""../ePlayaz.gif"" alt=""ePlay: ePlayaz"" width=""399"" height=""179"" /></td>")
            s1.WriteLine("    </tr>")
            s1.WriteLine("  </table>")
            s1.WriteLine("  <hr />")
            s1.WriteLine("  <table width=""100%"" border=""0"">")
            s1.WriteLine("    <tr>")
            s1.WriteLine("      <td width=""21%"" height=""187"" valign=""top""><p class=""style5"">" + HtmlText(PlayaSN) + "'s friends:</p>")
            ' Friend names come from column 0 of dgvFriends, rows 0 through PlayaFRNDS - 1, so
            ' PlayaFRNDS must not exceed that grid's row count. Each name links to ../name, the
            ' sibling folder for that friend's uploaded pages.
            Dim FriendRow As Integer = 0
            ' With no friends, a single placeholder line is written, linking back to this same
            ' page.
            If PlayaFRNDS = 0 Then s1.WriteLine("        <p><a href=""index.html"" class=""style3"">None added yet</a></p>")
            While FriendRow < PlayaFRNDS
                s1.WriteLine("        <p><a href=""../" & HtmlText(dgvFriends.Item(0, FriendRow).Value) & """ class=" & """style3""" & ">" & HtmlText(dgvFriends.Item(0, FriendRow).Value) & "</a></p>")
                FriendRow = FriendRow + 1
            End While
            s1.WriteLine("      </td>")
            ' The right column holds a bordered two-column table with one row per profile field: a
            ' right-aligned label cell and a value cell.
            s1.WriteLine("      <td width=""79%"" valign=""top""><table width=""100%"" border=""2"">")
            s1.WriteLine("        <tr>")
            s1.WriteLine("          <td width=""32%"" height=""37"" class=""THIN""><div align=""right"" class=""style9"">Screen name </div></td>")
            s1.WriteLine("          <td width=""68%"" class=""style5"">" + HtmlText(PlayaSN) + "</td>")
            s1.WriteLine("        </tr>")
            s1.WriteLine("        <tr>")
            Dim SexText As String = ""
            ' Any value other than M gives the second text.
            If PlayaSX = "M" Then SexText = "I'm a boy!" Else SexText = "I'm a girl!"
            s1.WriteLine("          <td class=""style3""><div align=""right"" class=""style10"">Sex:</div></td>")
            s1.WriteLine("          <td class=""style3"">" + SexText + "</td>")
            s1.WriteLine("        </tr>")
            s1.WriteLine("        <tr>")
            ' DOB is first moved into the current calendar year so its day can be compared with
            ' today. A birth year already at or after the current year is left unchanged. Per
            ' Date.AddYears, a 29 February birthday becomes the 28th in a year that is not a leap
            ' year.
            Dim DOB As Date = PlayaDB
            Dim years As Integer = Nothing
            Dim solved As Boolean
            While DOB.Year < Now.Year
                DOB = DOB.AddYears(1)
            End While
            ' DateDiff counts the days from today to this year's birthday. If the birthday is
            ' still 30 days off, it returns 30, solved stays False and the age is the year
            ' difference minus one. If the birthday was 5 days ago it returns -5, and if it is
            ' today it returns 0; either way solved becomes True and the age is the plain year
            ' difference.
            years = DateDiff(DateInterval.Day, My.Computer.Clock.LocalTime.Date, DOB)
            If years < 1 Then solved = True
            If solved = True Then years = Now.Year - PlayaDB.Year
            If solved = False Then years = Now.Year - PlayaDB.Year - 1
            s1.WriteLine("          <td class=""THIN""><div align=""right"" class=""style9"">Age (at last log on):</div></td>")
            s1.WriteLine("          <td class=""style4"">" & years & "</td>")
            s1.WriteLine("        </tr>")
            s1.WriteLine("        <tr>")
            Dim StarSign As String = ""
            ' The sign is taken from DOB, which now holds the birth month and day in the current
            ' year. Each month is split at one day, and each pair of rules covers that month
            ' without overlap, so every day matches exactly one rule. For example, in month 4,
            ' days 1 to 19 give Aries and day 20 onward gives Taurus.
            If DOB.Month = 3 And DOB.Day > 20 Then StarSign = "Aries"
            If DOB.Month = 4 And DOB.Day < 20 Then StarSign = "Aries"
            If DOB.Month = 4 And DOB.Day > 19 Then StarSign = "Taurus"
            If DOB.Month = 5 And DOB.Day < 22 Then StarSign = "Taurus"
            If DOB.Month = 5 And DOB.Day > 21 Then StarSign = "Gemini"
            If DOB.Month = 6 And DOB.Day < 21 Then StarSign = "Gemini"
            If DOB.Month = 6 And DOB.Day > 20 Then StarSign = "Cancer"
            If DOB.Month = 7 And DOB.Day < 24 Then StarSign = "Cancer"
            If DOB.Month = 7 And DOB.Day > 23 Then StarSign = "Leo"
            If DOB.Month = 8 And DOB.Day < 24 Then StarSign = "Leo"
            If DOB.Month = 8 And DOB.Day > 23 Then StarSign = "Virgo"
            If DOB.Month = 9 And DOB.Day < 24 Then StarSign = "Virgo"
            If DOB.Month = 9 And DOB.Day > 23 Then StarSign = "Libra"
            If DOB.Month = 10 And DOB.Day < 24 Then StarSign = "Libra"
            If DOB.Month = 10 And DOB.Day > 23 Then StarSign = "Scorpio"
            If DOB.Month = 11 And DOB.Day < 23 Then StarSign = "Scorpio"
            If DOB.Month = 11 And DOB.Day > 22 Then StarSign = "Saggitarius"
            If DOB.Month = 12 And DOB.Day < 22 Then StarSign = "Saggitarius"
            If DOB.Month = 12 And DOB.Day > 21 Then StarSign = "Capricorn"
            If DOB.Month = 1 And DOB.Day < 21 Then StarSign = "Capricorn"
            If DOB.Month = 1 And DOB.Day > 20 Then StarSign = "Aquarius"
            If DOB.Month = 2 And DOB.Day < 20 Then StarSign = "Aquarius"
            If DOB.Month = 2 And DOB.Day > 19 Then StarSign = "Pisces"
            If DOB.Month = 3 And DOB.Day < 21 Then StarSign = "Pisces"
            s1.WriteLine("          <td class=""style3""><div align=""right"" class=""style10"">Star sign (Western):</div></td>")
            s1.WriteLine("          <td class=""style3"">" + StarSign + "</td>")
            s1.WriteLine("        </tr>")
            s1.WriteLine("        <tr>")
            Dim EasternSign As String = Nothing
            ' Reads PlayaDB rather than DOB, because DOB was moved to the current year above.
            Dim SignYear As Integer = PlayaDB.Year
            ' Only the calendar year is used; month and day play no part. Stepping back 12 years
            ' at a time, up to 20 times, brings any birth year from 1912 to 2151 into the 1912 to
            ' 1923 table. For example, 1990 reaches 1918 after six steps and gives Horse. Outside
            ' that range EasternSign stays Nothing and the cell is written empty.
            For Cycle As Integer = 1 To 20
                If SignYear = 1912 Then EasternSign = "Rat"
                If SignYear = 1913 Then EasternSign = "Ox"
                If SignYear = 1914 Then EasternSign = "Tiger"
                If SignYear = 1915 Then EasternSign = "Rabbit"
                If SignYear = 1916 Then EasternSign = "Dragon"
                If SignYear = 1917 Then EasternSign = "Snake"
                If SignYear = 1918 Then EasternSign = "Horse"
                If SignYear = 1919 Then EasternSign = "Sheep"
                If SignYear = 1920 Then EasternSign = "Monkey"
                If SignYear = 1921 Then EasternSign = "Rooster"
                If SignYear = 1922 Then EasternSign = "Dog"
                If SignYear = 1923 Then EasternSign = "Boar"
                SignYear = SignYear - 12
            Next
            s1.WriteLine("          <td class=""style3""><div align=""right"" class=""style10"">Star sign (Eastern):</div></td>")
            s1.WriteLine("          <td class=""style3"">" + EasternSign + "</td>")
            s1.WriteLine("</tr>")
            s1.WriteLine("        <tr>")
            s1.WriteLine("          <td height=""31"" valign=""top"" class=""style3""><div align=""right"" class=""style10"">Country:</div></td>")
            ' Country, join text and rank are encoded like the other text fields. The numeric
            ' totals below are written directly through the & operator.
            s1.WriteLine("          <td valign=""top"" class=""style3"">" + HtmlText(PlayaCT) + "</td>")
            s1.WriteLine("        </tr>")
            s1.WriteLine("        <tr>")
            s1.WriteLine("          <td class=""style3""><div align=""right"" class=""style11"">Member since:</div></td>")
            s1.WriteLine("          <td class=""style3"">" + HtmlText(PlayaJN) + "</td>")
            s1.WriteLine("        </tr>")
            s1.WriteLine("        <tr>")
            s1.WriteLine("          <td class=""THIN""><div align=""right"" class=""style12"">ePlayaz Rank:</div></td>")
            s1.WriteLine("          <td class=""style4"">" + HtmlText(PlayaRKt) + "</td>")
            s1.WriteLine("        </tr>")
            s1.WriteLine("        <tr>")
            s1.WriteLine("          <td class=""THIN""><div align=""right"" class=""style12"">Total videos watched:</div></td>")
            s1.WriteLine("          <td class=""style4"">" & WatchCount & "</td>")
            s1.WriteLine("        </tr>")
            s1.WriteLine("        <tr>")
            s1.WriteLine("          <td class=""THIN""><div align=""right"" class=""style12"">Total # of movies:</div></td>")
            s1.WriteLine("          <td class=""style4"">" & TotalMovs & "</td>")
            s1.WriteLine("        </tr>")
            s1.WriteLine("        <tr>")
            s1.WriteLine("          <td class=""THIN""><div align=""right"" class=""style12"">Total # of TV episodes:</div></td>")
            s1.WriteLine("          <td class=""style4"">" & TotalShows & "</td>")
            s1.WriteLine("        </tr>")
            s1.WriteLine("        <tr>")
            s1.WriteLine("          <td class=""THIN""><div align=""right"" class=""style12"">Last logged in:</div></td>")
            ' Now is converted with the current culture's date and time format when the page is
            ' built, so this cell shows the build time rather than a stored login time.
            s1.WriteLine("          <td class=""style4"">" & Now & "</td>")
            s1.WriteLine("        </tr>")
            s1.WriteLine("      </table>")
            s1.WriteLine("        <div align=""center"">")
            s1.WriteLine("          <p class=""style1"">ePlay and ePlayaz are registered trademarks - ©2009  QuaraTec Software</p>")
            s1.WriteLine("        </div></td>")
            s1.WriteLine("    </tr>")
            s1.WriteLine("  </table>")
            s1.WriteLine("  </div>")
            s1.WriteLine("</body>")
            s1.WriteLine("</html>")
            ' Closing flushes the writer and releases the file before UploadFile reads it.
            s1.Close()
            ' upload file
            Try
                ' Each user's pages go into a remote folder named after the raw PlayaSN. The
                ' upload is synchronous, and any network or server failure throws into the Catch
                ' below.
                My.Computer.Network.UploadFile(Fldr + "cache\index.html", "ftp://ftp.bravevik.example/quaratec/ePlay/playaz/" + PlayaSN + "/index.html", "ftpweb@bravevik.example", "<ftp-password>")
                ' The local copy is removed only after a successful upload. On failure it stays in
                ' the cache until the next build deletes it at the top of this section.
                Kill(Fldr + "cache\index.html")
                wwwPlaya.Refresh()
            Catch ex As Exception
                ' Records the failure only; ReqProUpW itself is left for the watched section to
                ' clear.
                ProfileSent = False
            End Try
        End If
        ' Unlike the profile page, this section clears its own flag, ReqProUpM, once its upload
        ' succeeds.
        If ReqProUpM Then
            lblStatus.Text = "Updating profile: Movies"
            Application.DoEvents()
            If My.Computer.FileSystem.FileExists(Fldr + "cache\movies.html") Then Kill(Fldr + "cache\movies.html")
            Dim s3 As IO.StreamWriter = System.IO.File.CreateText(Fldr + "cache\movies.html")
            s3.WriteLine("                <!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">")
            s3.WriteLine("<html xmlns=""http://www.w3.org/1999/xhtml"">")
            s3.WriteLine("<head>")
            s3.WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
            s3.WriteLine("<title>ePlay - Playaz: " + HtmlText(PlayaSN) + "'s movies</title>")
            s3.WriteLine("<style type=""text/css"">")
            s3.WriteLine("<!--")
            s3.WriteLine(".THIN {")
            s3.WriteLine("	line-height: 18px;")
            s3.WriteLine("	font-size: 16px;")
            s3.WriteLine("}")
            s3.WriteLine("body {")
            If PlayaSX = "M" Then s3.WriteLine("	background-color: #C5ECF3;")
            If PlayaSX = "F" Then s3.WriteLine("	background-color: #FFD2D2;")
            s3.WriteLine("}")
            s3.WriteLine(".style1 {")
            s3.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            s3.WriteLine("	font-size: 9px;")
            s3.WriteLine("}")
            s3.WriteLine(".style3 {")
            s3.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            s3.WriteLine("	line-height: 1;")
            s3.WriteLine("}")
            s3.WriteLine(".style5 {line-height: 18px; font-size: 16px; font-family: Arial, Helvetica, sans-serif; font-weight: bold; }")
            s3.WriteLine(".style6 {font-size: 16px; font-family: Arial, Helvetica, sans-serif; line-height: 18px;}")
            s3.WriteLine("-->")
            s3.WriteLine("</style>")
            s3.WriteLine("</head>")
            s3.WriteLine("<body>")
            s3.WriteLine("<div align=""center"">")
            s3.WriteLine("  <table width=""100%"" border=""0"">")
            s3.WriteLine("    <tr>")
            s3.WriteLine("      <td width=""21%"" valign=""top""><p class=""style5"">" + HtmlText(PlayaSN) + "'s profile:</p>")
            s3.WriteLine("        <p class=""style3""><a href=""charts.html""><a href=""index.html"">Profile page</a></p>")
            s3.WriteLine("        <p class=""style3""><a href=""charts.html"">Charts</a></p>")
            s3.WriteLine("        <p class=""style3""><a href=""shows.html"">TV Shows</a></p>")
            s3.WriteLine("      <p class=""style3""><a href=""watched.html"">Watched</a></p></td>")
            s3.WriteLine("      <td width=""79%"" valign=""top""><div align=""center"" class=""style6"">")
            ' The count in the heading is TotalMovs, the same number that bounds the loops below.
            s3.WriteLine("        <p><strong>" + HtmlText(PlayaSN) + "'s movies: (" & TotalMovs & ")</strong></p>")
            Dim MovRow As Integer = 0
            ' Titles come from column 5 of dgvMovs, rows 0 through TotalMovs - 1. They are
            ' collected in lstTemp only so the list box can sort them.
            While MovRow < TotalMovs
                lstTemp.Items.Add(dgvMovs.Item(5, MovRow).Value)
                MovRow = MovRow + 1
            End While
            MovRow = 0
            ' Setting Sorted on a list box that already holds items sorts them in place as text.
            ' Duplicates are kept, so a title that appears twice is listed twice.
            lstTemp.Sorted = True
            Dim MovTitle As String
            While MovRow < TotalMovs
                ' Items are read back by index after sorting. The loop bound therefore relies on
                ' lstTemp being empty before this section and receiving exactly TotalMovs items.
                MovTitle = lstTemp.Items.Item(MovRow)
                ' Each title links to a page named by that title, two folders up under movies.
                s3.WriteLine("        <p class=""style3""><a href=""../../movies/" + HtmlText(MovTitle) + ".html"">" + HtmlText(MovTitle) + "</a></p>")
                MovRow = MovRow + 1
            End While
            ' Empties lstTemp for the next section; Sorted stays True.
            lstTemp.Items.Clear()
            s3.WriteLine("      </div></td>")
            s3.WriteLine("    </tr>")
            s3.WriteLine("  </table>")
            s3.WriteLine("  <hr />")
            s3.WriteLine("  <table width=""100%"" border=""0"">")
            s3.WriteLine("    <tr>")
            s3.WriteLine("      <td width=""21%"" height=""32"" valign=""top""><p class=""style5""><img src=""../ePlayaz.gif"" alt=""ePlayaz"" width=""136"" height=""62"" /></p>")
            s3.WriteLine("      </td>")
            s3.WriteLine("      <td width=""79%"" valign=""top""><div align=""center"">")
            s3.WriteLine("          <p class=""style1"">&nbsp;</p>")
            s3.WriteLine("          <p class=""style1"">ePlay and ePlayaz are registered trademarks - ©2009  QuaraTec Software</p>")
            s3.WriteLine("      </div></td>")
            s3.WriteLine("    </tr>")
            s3.WriteLine("  </table>")
            s3.WriteLine("</div>")
            s3.WriteLine("</body>")
            s3.WriteLine("</html>")
            s3.Close()
            ' upload file
            Try
                ' Uploads to the same per-user folder as the profile page. A failure leaves
                ' ReqProUpM set and the cache file in place.
                My.Computer.Network.UploadFile(Fldr + "cache\movies.html", "ftp://ftp.bravevik.example/quaratec/ePlay/playaz/" + PlayaSN + "/movies.html", "ftpweb@bravevik.example", "<ftp-password>")
                Kill(Fldr + "cache\movies.html")
                WebBrowser1.Refresh()
                ' Cleared only on success, so a movies page whose upload failed is rebuilt on the
                ' next call.
                ReqProUpM = False
            Catch ex As Exception
            End Try
        End If
        ' Follows the movies section, reading column 5 of dgvTV for rows 0 through TotalShows - 1,
        ' except that equal titles are written only once.
        If ReqProUpT Then
            lblStatus.Text = "Updating profile: TV Shows"
            Application.DoEvents()
            If My.Computer.FileSystem.FileExists(Fldr + "cache\shows.html") Then Kill(Fldr + "cache\shows.html")
            Dim s4 As IO.StreamWriter = System.IO.File.CreateText(Fldr + "cache\shows.html")
            s4.WriteLine("                <!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">")
            s4.WriteLine("<html xmlns=""http://www.w3.org/1999/xhtml"">")
            s4.WriteLine("<head>")
            s4.WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
            s4.WriteLine("<title>ePlay - Playaz: " + HtmlText(PlayaSN) + "'s TV shows</title>")
            s4.WriteLine("<style type=""text/css"">")
            s4.WriteLine("<!--")
            s4.WriteLine(".THIN {")
            s4.WriteLine("	line-height: 18px;")
            s4.WriteLine("	font-size: 16px;")
            s4.WriteLine("}")
            s4.WriteLine("body {")
            If PlayaSX = "M" Then s4.WriteLine("	background-color: #C5ECF3;")
            If PlayaSX = "F" Then s4.WriteLine("	background-color: #FFD2D2;")
            s4.WriteLine("}")
            s4.WriteLine(".style1 {")
            s4.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            s4.WriteLine("	font-size: 9px;")
            s4.WriteLine("}")
            s4.WriteLine(".style3 {")
            s4.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            s4.WriteLine("	line-height: 1;")
            s4.WriteLine("}")
            s4.WriteLine(".style5 {line-height: 18px; font-size: 16px; font-family: Arial, Helvetica, sans-serif; font-weight: bold; }")
            s4.WriteLine(".style6 {font-size: 16px; font-family: Arial, Helvetica, sans-serif; line-height: 18px;}")
            s4.WriteLine("-->")
            s4.WriteLine("</style>")
            s4.WriteLine("</head>")
            s4.WriteLine("<body>")
            s4.WriteLine("<div align=""center"">")
            s4.WriteLine("  <table width=""100%"" border=""0"">")
            s4.WriteLine("    <tr>")
            s4.WriteLine("      <td width=""21%"" valign=""top""><p class=""style5"">" + HtmlText(PlayaSN) + "'s profile:</p>")
            s4.WriteLine("        <p class=""style3""><a href=""index.html"">Profile page</a></p>")
            s4.WriteLine("        <p class=""style3""><a href=""charts.html"">Charts</a></p>")
            s4.WriteLine("        <p class=""style3""><a href=""movies.html"">Movies</a></p>")
            s4.WriteLine("      <p class=""style3""><a href=""watched.html"">Watched</a></p></td>")
            s4.WriteLine("      <td width=""79%"" valign=""top""><div align=""center"" class=""style6"">")
            s4.WriteLine("        <p><strong>" + HtmlText(PlayaSN) + "'s TV Shows:</strong></p>")
            Dim ShowRow As Integer = 0
            While ShowRow < TotalShows
                lstTemp.Items.Add(dgvTV.Item(5, ShowRow).Value)
                ShowRow = ShowRow + 1
            End While
            ShowRow = 0
            lstTemp.Sorted = True
            Dim ShowTitle, PrevTitle As String
            While ShowRow < TotalShows
                ' After sorting, equal titles sit next to each other, so comparing each title with
                ' the one before it drops repeats. For example, the sorted list A, A, B writes A
                ' and B.
                PrevTitle = ShowTitle
                ShowTitle = lstTemp.Items.Item(ShowRow)
                ' The jump to SSC skips only the write; the row index still advances.
                If PrevTitle = ShowTitle Then GoTo SSC
                s4.WriteLine("        <p class=""style3""><a href=""../../shows/" + HtmlText(ShowTitle) + ".html"">" + HtmlText(ShowTitle) + "</a></p>")
SSC:
                ShowRow = ShowRow + 1
            End While
            ' Leaves lstTemp empty, which the chart passes below rely on.
            lstTemp.Items.Clear()
            s4.WriteLine("      </div></td>")
            s4.WriteLine("    </tr>")
            s4.WriteLine("  </table>")
            s4.WriteLine("  <hr />")
            s4.WriteLine("  <table width=""100%"" border=""0"">")
            s4.WriteLine("    <tr>")
            s4.WriteLine("      <td width=""21%"" height=""32"" valign=""top""><p class=""style5""><img src=""../ePlayaz.gif"" alt=""ePlayaz"" width=""136"" height=""62"" /></p>")
            s4.WriteLine("      </td>")
            s4.WriteLine("      <td width=""79%"" valign=""top""><div align=""center"">")
            s4.WriteLine("          <p class=""style1"">&nbsp;</p>")
            s4.WriteLine("          <p class=""style1"">ePlay and ePlayaz are registered trademarks - ©2009  QuaraTec Software</p>")
            s4.WriteLine("      </div></td>")
            s4.WriteLine("    </tr>")
            s4.WriteLine("  </table>")
            s4.WriteLine("</div>")
            s4.WriteLine("</body>")
            s4.WriteLine("</html>")
            s4.Close()
            ' upload file
            Try
                My.Computer.Network.UploadFile(Fldr + "cache\shows.html", "ftp://ftp.bravevik.example/quaratec/ePlay/playaz/" + PlayaSN + "/shows.html", "ftpweb@bravevik.example", "<ftp-password>")
                Kill(Fldr + "cache\shows.html")
                WebBrowser1.Refresh()
                ' Cleared only when the upload succeeds.
                ReqProUpT = False
            Catch ex As Exception
            End Try
        End If
        ' The second page under ReqProUpW. The flag is cleared at the end of this section, after
        ' this page uploads, and only if the profile page's upload also succeeded.
        If ReqProUpW Then
            lblStatus.Text = "Updating profile: Recently watched"
            Application.DoEvents()
            If My.Computer.FileSystem.FileExists(Fldr + "cache\watched.html") Then Kill(Fldr + "cache\watched.html")
            Dim s6 As IO.StreamWriter = System.IO.File.CreateText(Fldr + "cache\watched.html")
            s6.WriteLine("                <!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">")
            s6.WriteLine("<html xmlns=""http://www.w3.org/1999/xhtml"">")
            s6.WriteLine("<head>")
            s6.WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
            s6.WriteLine("<title>ePlay - Playaz: " + HtmlText(PlayaSN) + "'s watched list</title>")
            s6.WriteLine("<style type=""text/css"">")
            s6.WriteLine("<!--")
            s6.WriteLine(".THIN {")
            s6.WriteLine("	line-height: 18px;")
            s6.WriteLine("	font-size: 16px;")
            s6.WriteLine("}")
            s6.WriteLine("body {")
            If PlayaSX = "M" Then s6.WriteLine("	background-color: #C5ECF3;")
            If PlayaSX = "F" Then s6.WriteLine("	background-color: #FFD2D2;")
            s6.WriteLine("}")
            s6.WriteLine(".style1 {")
            s6.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            s6.WriteLine("	font-size: 9px;")
            s6.WriteLine("}")
            s6.WriteLine(".style3 {")
            s6.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            s6.WriteLine("	line-height: 1;")
            s6.WriteLine("}")
            s6.WriteLine(".style5 {line-height: 18px; font-size: 16px; font-family: Arial, Helvetica, sans-serif; font-weight: bold; }")
            s6.WriteLine(".style6 {font-size: 16px; font-family: Arial, Helvetica, sans-serif; line-height: 18px;}")
            s6.WriteLine(".style13 {font-size: 10px; font-weight: bold; }")
            s6.WriteLine(".style14 {font-size: 11px}")
            s6.WriteLine("-->")
            s6.WriteLine("</style>")
            s6.WriteLine("</head>")
            s6.WriteLine("<body>")
            s6.WriteLine("<div align=""center"">")
            s6.WriteLine("  <table width=""100%"" border=""0"">")
            s6.WriteLine("    <tr>")
            s6.WriteLine("      <td width=""21%"" valign=""top""><p class=""style5"">" + HtmlText(PlayaSN) + "'s profile:</p>")
            s6.WriteLine("        <p class=""style3""><a href=""index.html"">Profile page</a></p>")
            s6.WriteLine("        <p class=""style3""><a href=""charts.html"">Charts</a></p>")
            s6.WriteLine("        <p class=""style3""><a href=""movies.html"">Movies</a></p>")
            s6.WriteLine("      <p class=""style3""><a href=""shows.html"">TV Shows</a></p></td>")
            s6.WriteLine("      <td width=""79%"" valign=""top""><div align=""center"" class=""style6"">")
            s6.WriteLine("        <p><strong>" + HtmlText(PlayaSN) + "'s recently watched items:</strong></p>")
            ' The private-history message and the no-history message below go straight into this
            ' table as text, outside any row.
            s6.WriteLine("        <table width=""100%"" border=""1"" cellspacing=""1"" cellpadding=""1"">")
            ' When PlayaZG is set, only the privacy message is written and dgvHistory is not read
            ' at all.
            If PlayaZG Then
                Dim HisHer As String
                ' Any value other than M gives her.
                If PlayaSX = "M" Then HisHer = "his" Else HisHer = "her"
                s6.WriteLine(HtmlText(PlayaSN) + " has set " + HisHer + " watched history to private !")
            Else
                s6.WriteLine("          <tr>")
                s6.WriteLine("            <td width=""19%"" bgcolor=""#CCCCCC""><span class=""style13"">Date / time:</span></td>")
                s6.WriteLine("            <td width=""47%"" bgcolor=""#CCCCCC""><span class=""style13"">Watched item:</span></td>")
                s6.WriteLine("            <td width=""19%"" bgcolor=""#CCCCCC""><span class=""style13"">Genre:</span></td>")
                s6.WriteLine("            <td width=""15%"" bgcolor=""#CCCCCC""><span class=""style13"">Type:</span></td>")
                s6.WriteLine("          </tr>")
                ' Sorting by Column29 descending also reorders dgvHistory on screen. The rows
                ' written below are taken from the top of that order.
                dgvHistory.Sort(Column29, ListSortDirection.Descending)
                Dim WT As Integer = 0
                ' The test is true when at least PlayaZH rows exist; then exactly PlayaZH rows are
                ' written, and otherwise every row is. With PlayaZH at 10, 25 rows give 10 lines
                ' and 4 rows give 4. With PlayaZH at 0, the first branch runs and writes no rows.
                If dgvHistory.Rows.Count > PlayaZH - 1 Then
                    While WT < PlayaZH
                        s6.WriteLine("          <tr>")
                        ' Columns 0 to 3 of each grid row fill the date, item, genre and type
                        ' cells, in that order.
                        s6.WriteLine("            <td><span class=""style14"">" & HtmlText(dgvHistory.Item(0, WT).Value) & "</span></td>")
                        s6.WriteLine("            <td><span class=""style14"">" & HtmlText(dgvHistory.Item(1, WT).Value) & "</span></td>")
                        s6.WriteLine("            <td><span class=""style14"">" & HtmlText(dgvHistory.Item(2, WT).Value) & "</span></td>")
                        s6.WriteLine("            <td><span class=""style14"">" & HtmlText(dgvHistory.Item(3, WT).Value) & "</span></td>")
                        s6.WriteLine("          </tr>")
                        WT = WT + 1
                    End While
                Else ' Display all items as the setting is too big
                    While WT < dgvHistory.Rows.Count
                        s6.WriteLine("          <tr>")
                        s6.WriteLine("            <td><span class=""style14"">" & HtmlText(dgvHistory.Item(0, WT).Value) & "</span></td>")
                        s6.WriteLine("            <td><span class=""style14"">" & HtmlText(dgvHistory.Item(1, WT).Value) & "</span></td>")
                        s6.WriteLine("            <td><span class=""style14"">" & HtmlText(dgvHistory.Item(2, WT).Value) & "</span></td>")
                        s6.WriteLine("            <td><span class=""style14"">" & HtmlText(dgvHistory.Item(3, WT).Value) & "</span></td>")
                        s6.WriteLine("          </tr>")
                        WT = WT + 1
                    End While
                    ' Only reached in the else branch, so this message appears when the grid has
                    ' no rows and PlayaZH is above zero.
                    If dgvHistory.Rows.Count = 0 Then s6.WriteLine(HtmlText(PlayaSN) + " hasn't watched anything yet !")
                End If
            End If
            s6.WriteLine("        </table>")
            s6.WriteLine("        </div></td>")
            s6.WriteLine("    </tr>")
            s6.WriteLine("  </table>")
            s6.WriteLine("  <hr />")
            s6.WriteLine("  <table width=""100%"" border=""0"">")
            s6.WriteLine("    <tr>")
            s6.WriteLine("      <td width=""21%"" height=""32"" valign=""top""><p class=""style5""><img src=""../ePlayaz.gif"" alt=""ePlayaz"" width=""136"" height=""62"" /></p>")
            s6.WriteLine("      </td>")
            s6.WriteLine("      <td width=""79%"" valign=""top""><div align=""center"">")
            s6.WriteLine("          <p class=""style1"">&nbsp;</p>")
            s6.WriteLine("          <p class=""style1"">ePlay and ePlayaz are registered trademarks - ©2009  QuaraTec Software</p>")
            s6.WriteLine("      </div></td>")
            s6.WriteLine("    </tr>")
            s6.WriteLine("  </table>")
            s6.WriteLine("</div>")
            s6.WriteLine("</body>")
            s6.WriteLine("</html>")
            s6.Close()
            ' upload file
            Try
                My.Computer.Network.UploadFile(Fldr + "cache\watched.html", "ftp://ftp.bravevik.example/quaratec/ePlay/playaz/" + PlayaSN + "/watched.html", "ftpweb@bravevik.example", "<ftp-password>")
                Kill(Fldr + "cache\watched.html")
                ' Success refreshes WebBrowser1 here, whereas the profile section refreshed
                ' wwwPlaya.
                WebBrowser1.Refresh()
                ' ReqProUpW also covers the profile page, which was built under the same flag, so
                ' it stays set if either upload failed and both pages are built and sent again.
                ReqProUpW = Not ProfileSent
            Catch ex As Exception
            End Try
        End If
        ' Built last. Each of the three chart lists comes from an AnalyseHist call with a
        ' different ColRef, and after each call the entries are read from lstTemp.
        If ReqProUpC Then
            lblStatus.Text = "Updating profile: Charts"
            Application.DoEvents()
            If My.Computer.FileSystem.FileExists(Fldr + "cache\charts.html") Then Kill(Fldr + "cache\charts.html")
            Dim s8 As IO.StreamWriter = System.IO.File.CreateText(Fldr + "cache\charts.html")
            s8.WriteLine("                <!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd"">")
            s8.WriteLine("<html xmlns=""http://www.w3.org/1999/xhtml"">")
            s8.WriteLine("<head>")
            s8.WriteLine("<meta http-equiv=""Content-Type"" content=""text/html; charset=utf-8"" />")
            s8.WriteLine("<title>ePlay - Playaz: " + HtmlText(PlayaSN) + "'s charts</title>")
            s8.WriteLine("<style type=""text/css"">")
            s8.WriteLine("<!--")
            s8.WriteLine(".THIN {")
            s8.WriteLine("	line-height: 18px;")
            s8.WriteLine("	font-size: 16px;")
            s8.WriteLine("}")
            s8.WriteLine("body {")
            If PlayaSX = "M" Then s8.WriteLine("	background-color: #C5ECF3;")
            If PlayaSX = "F" Then s8.WriteLine("	background-color: #FFD2D2;")
            s8.WriteLine("}")
            s8.WriteLine(".style1 {")
            s8.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            s8.WriteLine("	font-size: 9px;")
            s8.WriteLine("}")
            s8.WriteLine(".style3 {")
            s8.WriteLine("	font-family: Arial, Helvetica, sans-serif;")
            s8.WriteLine("	line-height: 1;")
            s8.WriteLine("}")
            s8.WriteLine(".style5 {line-height: 18px; font-size: 16px; font-family: Arial, Helvetica, sans-serif; font-weight: bold; }")
            s8.WriteLine(".style6 {font-size: 16px; font-family: Arial, Helvetica, sans-serif; line-height: 18px;}")
            s8.WriteLine("-->")
            s8.WriteLine("</style>")
            s8.WriteLine("</head>")
            s8.WriteLine("<body>")
            s8.WriteLine("<div align=""center"">")
            s8.WriteLine("  <table width=""100%"" border=""0"">")
            s8.WriteLine("    <tr>")
            s8.WriteLine("      <td width=""21%"" valign=""top""><p class=""style5"">" + HtmlText(PlayaSN) + "'s profile:</p>")
            s8.WriteLine("        <p class=""style3""><a href=""charts.html""><a href=""index.html"">Profile page</a></p>")
            s8.WriteLine("        <p class=""style3""><a href=""movies.html"">Movies</a></p>")
            s8.WriteLine("        <p class=""style3""><a href=""shows.html"">TV Shows</a></p>")
            s8.WriteLine("      <p class=""style3""><a href=""watched.html"">Watched</a></p></td>")
            s8.WriteLine("      <td width=""79%"" valign=""top""><div align=""center"" class=""style6"">")
            s8.WriteLine("        <p><strong>" + HtmlText(PlayaSN) + "'s charts: TV Shows</strong></p>")
            ' ColRef is a shared field set just before each AnalyseHist call. The three passes
            ' differ only in this value: 8, then 2, then 3.
            ColRef = 8
            AnalyseHist()
            lblStatus.Text = "Updating profile: Charts"
            Application.DoEvents()
            ' Entries are read from last to first, so the item at the end of lstTemp is ranked #1.
            ' Chart_Num counts up as the index counts down.
            Dim ChartItem As Integer = lstTemp.Items.Count - 1
            Dim ChartName As String
            Dim ChartCount, Chart_Num As Integer
            Chart_Num = 1
            While ChartItem > -1
                ChartName = lstTemp.Items.Item(ChartItem)
                ' Each entry is expected as count:name. The part before the first colon is
                ' converted implicitly to Integer. A first part that is not a number throws, and
                ' because this is outside any Try, that ends BuildPlaya. A name containing a colon
                ' keeps only its first segment here.
                ChartCount = ChartName.Split(":")(0)
                ChartName = ChartName.Split(":")(1)
                s8.WriteLine("        <p class=""style3""><a href=""../../shows/" & HtmlText(ChartName) & ".html"">#" & Chart_Num & ": " & HtmlText(ChartName) & " (" & ChartCount & ")</a></p>")
                ChartItem = ChartItem - 1
                Chart_Num = Chart_Num + 1
            End While
            ' Two line breaks separate the three chart lists.
            s8.WriteLine("<br><br>")
            s8.WriteLine("        <p><strong>" + HtmlText(PlayaSN) + "'s charts: Genres (including movies)</strong></p>")
            ' Cleared between passes so genre entries are not mixed with TV show entries. The
            ' first pass starts from lstTemp as the sections above left it.
            lstTemp.Items.Clear()
            ColRef = 2
            AnalyseHist()
            lblStatus.Text = "Updating profile: Charts"
            Application.DoEvents()
            ChartItem = lstTemp.Items.Count - 1
            Chart_Num = 1
            While ChartItem > -1
                ChartName = lstTemp.Items.Item(ChartItem)
                ChartCount = ChartName.Split(":")(0)
                ChartName = ChartName.Split(":")(1)
                ' Genre entries are written as plain text, with no link.
                s8.WriteLine("        <p class=""style3"">#" & Chart_Num & ": " & HtmlText(ChartName) & " (" & ChartCount & ")</p>")
                ChartItem = ChartItem - 1
                Chart_Num = Chart_Num + 1
            End While
            s8.WriteLine("<br><br>")
            s8.WriteLine("        <p><strong>" + HtmlText(PlayaSN) + "'s charts: ePlay Type</strong></p>")
            lstTemp.Items.Clear()
            ColRef = 3
            AnalyseHist()
            lblStatus.Text = "Updating profile: Charts"
            Application.DoEvents()
            ChartItem = lstTemp.Items.Count - 1
            Chart_Num = 1
            While ChartItem > -1
                ChartName = lstTemp.Items.Item(ChartItem)
                ChartCount = ChartName.Split(":")(0)
                ' Type names carry one colon of their own, so the second and third parts are
                ' joined back together. For example, 3:A:B gives count 3 and name A:B. An entry
                ' with fewer than three parts throws IndexOutOfRangeException here.
                ChartName = ChartName.Split(":")(1) + ":" + ChartName.Split(":")(2)
                s8.WriteLine("        <p class=""style3"">#" & Chart_Num & ": " & HtmlText(ChartName) & " (" & ChartCount & ")</p>")
                ChartItem = ChartItem - 1
                Chart_Num = Chart_Num + 1
            End While
            s8.WriteLine("<br><br>")
            s8.WriteLine("      </div></td>")
            s8.WriteLine("    </tr>")
            s8.WriteLine("  </table>")
            s8.WriteLine("  <hr />")
            s8.WriteLine("  <table width=""100%"" border=""0"">")
            s8.WriteLine("    <tr>")
            s8.WriteLine("      <td width=""21%"" height=""32"" valign=""top""><p class=""style5""><img src=""../ePlayaz.gif"" alt=""ePlayaz"" width=""136"" height=""62"" /></p>")
            s8.WriteLine("      </td>")
            s8.WriteLine("      <td width=""79%"" valign=""top""><div align=""center"">")
            s8.WriteLine("          <p class=""style1"">&nbsp;</p>")
            s8.WriteLine("          <p class=""style1"">ePlay and ePlayaz are registered trademarks - ©2009  QuaraTec Software</p>")
            s8.WriteLine("      </div></td>")
            s8.WriteLine("    </tr>")
            s8.WriteLine("  </table>")
            s8.WriteLine("</div>")
            s8.WriteLine("</body>")
            s8.WriteLine("</html>")
            ' Closed before the upload, so the content is flushed and the file is no longer held
            ' open.
            s8.Close()
            ' upload file
            Try
                My.Computer.Network.UploadFile(Fldr + "cache\charts.html", "ftp://ftp.bravevik.example/quaratec/ePlay/playaz/" + PlayaSN + "/charts.html", "ftpweb@bravevik.example", "<ftp-password>")
                Kill(Fldr + "cache\charts.html")
                WebBrowser1.Refresh()
                ' Cleared only on success, like the other request flags.
                ReqProUpC = False
            Catch ex As Exception
            End Try
        End If
        ' Reached whether or not any upload failed. Failures show only through the request flags
        ' that stay set.
        lblStatus.Text = "Ready"
    End Sub

    ''' <summary>
    ''' A Shared helper used by every page builder above. It takes Object, so grid cell values and
    ''' strings can be passed directly.
    ''' </summary>
    Private Shared Function HtmlText(ByVal value As Object) As String
        ' Concatenating with an empty string turns Nothing into an empty string and other values
        ' into their text. HtmlEncode then replaces characters such as <, >, & and double quotes
        ' with entities, so the result can sit in element text or inside a double-quoted
        ' attribute.
        Return System.Net.WebUtility.HtmlEncode(value & "")
    End Function
End Class
