' Settings, Tools and Help menus, and the developer tools (JOBS.md 31-40).
Public Class SettingsTests
    ''' <summary>
    ''' In the free edition auto upload and show logo are greyed out, with auto upload ticked. Each
    ''' of the five other toggles is clicked once and must rewrite ePlay.dll. The file is read again
    ''' before every click, so each item is checked on its own.
    ''' </summary>
    <Test>
    Public Sub SettingsTogglesAreSavedAndShownAgainAfterARestart()
        Dim Form As ePlay = Start()
        Assert.False(Form.AutoUploadDataToolStripMenuItem.Enabled Or Form.ShowLogoToolStripMenuItem.Enabled)
        Assert.True(Form.AutoUploadDataToolStripMenuItem.Checked)
        For Each Item As ToolStripMenuItem In {Form.AutoCheckForUpdatesToolStripMenuItem, Form.AutoDownloadDataToolStripMenuItem, Form.UseEPlayerToolStripMenuItem, Form.StartFullScreenToolStripMenuItem, Form.TransparentModeToolStripMenuItem}
            Dim Saved As String = File.ReadAllText(Profile & "ePlay.dll")
            Item.PerformClick()
            Assert.AreNotEqual(Saved, File.ReadAllText(Profile & "ePlay.dll"), Item.Text)
        Next
        ' Transparent mode is on after the loop, giving 0.8 opacity; the 0.01 delta allows for the
        ' Double.
        Assert.AreEqual(0.8, Form.Opacity, 0.01)
        Form.Close()

        ' The second start must say nothing and show every clicked item flipped: three off, two
        ' on. The two locked items must stay ticked and greyed, and 0.8 opacity must be reapplied.
        ' One more click on transparent mode restores full opacity.
        Form = Start(False)
        Assert.IsEmpty(Said)
        Assert.False(Form.AutoCheckForUpdatesToolStripMenuItem.Checked)
        Assert.False(Form.AutoDownloadDataToolStripMenuItem.Checked)
        Assert.False(Form.UseEPlayerToolStripMenuItem.Checked)
        Assert.True(Form.StartFullScreenToolStripMenuItem.Checked)
        Assert.True(Form.TransparentModeToolStripMenuItem.Checked)
        Assert.True(Form.AutoUploadDataToolStripMenuItem.Checked And Form.ShowLogoToolStripMenuItem.Checked)
        Assert.False(Form.AutoUploadDataToolStripMenuItem.Enabled Or Form.ShowLogoToolStripMenuItem.Enabled)
        Assert.AreEqual(0.8, Form.Opacity, 0.01)
        Form.TransparentModeToolStripMenuItem.PerformClick()
        Assert.AreEqual(1.0, Form.Opacity, 0.01)
        Form.Close()
    End Sub

    ''' <summary>
    ''' Only the British certification can be picked in the free edition. After it is clicked and
    ''' the program restarted, column 8 carries its header and is the only one of columns 8 to 10
    ''' shown.
    ''' </summary>
    <Test>
    Public Sub BritishCertificationShowsItsColumnAndIsSaved()
        Dim Form As ePlay = Start()
        Assert.False(Form.AmericanToolStripMenuItem.Enabled Or Form.AustralianOFLCToolStripMenuItem.Enabled)
        Form.BritishBBFCToolStripMenuItem.PerformClick()
        Assert.True(Form.BritishBBFCToolStripMenuItem.Checked)
        Form.Close()

        Form = Start(False)
        Assert.True(Form.BritishBBFCToolStripMenuItem.Checked)
        Assert.AreEqual("BBFC", Form.dgvMovs.Columns(8).HeaderText)
        CollectionAssert.AreEqual({True, False, False}, {Form.dgvMovs.Columns(8).Visible, Form.dgvMovs.Columns(9).Visible, Form.dgvMovs.Columns(10).Visible})
        Form.Close()
    End Sub

    ' Under this Mono, Process.Start of a folder or web address throws Win32Exception without running the desktop opener.
    <Test>
    Public Sub SubtitlesFolderGoesToTheDesktopOpener()
        Dim Form As ePlay = Start()
        ' Throws demands Win32Exception itself. The click is made directly, so it comes unwrapped,
        ' unlike clicks made through ClickCell in the other test classes.
        Assert.Throws(Of ComponentModel.Win32Exception)(AddressOf Form.SubFldrMenuItem.PerformClick)
        Form.Close()
    End Sub

    ''' <summary>
    ''' Each of the five Help items must raise Win32Exception, and the item's text names the one
    ''' that fails.
    ''' </summary>
    <Test>
    Public Sub HelpLinksGoToTheDesktopOpener()
        Dim Form As ePlay = Start()
        For Each Item As ToolStripMenuItem In {Form.OnlineHelpToolStripMenuItem, Form.VideoTutorialsToolStripMenuItem, Form.QuaraTecWebSiteToolStripMenuItem, Form.AuthorsWebSiteToolStripMenuItem, Form.BuyUnlockCodeToolStripMenuItem}
            Assert.Throws(Of ComponentModel.Win32Exception)(AddressOf Item.PerformClick, Item.Text)
        Next
        Form.Close()
    End Sub

    ''' <summary>
    ''' The unlock item is hidden in the free edition. A wrong code must get exactly one "INVALID
    ''' CODE!" message, no pro label and no Developer tab. After a restart auto upload is still
    ''' greyed out, so nothing was stored.
    ''' </summary>
    <Test>
    Public Sub AWrongUnlockCodeIsRefused()
        Dim Form As ePlay = Start()
        Assert.False(Form.UnlockCodeToolStripMenuItem.Available)
        Said.Clear()
        Answers.Enqueue("NOT-A-CODE")
        Form.EnterUnlockCodeToolStripMenuItem.PerformClick()
        CollectionAssert.AreEqual({"INVALID CODE!"}, Said)
        Assert.AreNotEqual("PRO EDITION", Form.lblRted.Text)
        Assert.False(Form.tabs.TabPages.Contains(Form.tabDev))
        Form.Close()
        Form = Start(False)
        Assert.False(Form.AutoUploadDataToolStripMenuItem.Enabled)
        Form.Close()
    End Sub

    ''' <summary>
    ''' The published version comes from the server's version.txt and is compared with the
    ''' assembly's version as System.Version, part by part. Single demands exactly one message from
    ''' each check.
    ''' </summary>
    <Test>
    Public Sub CheckForUpdatesSaysWhetherANewerVersionIsPublished()
        Dim Form As ePlay = Start()
        Dim Published As New Version(File.ReadAllText(FtpRoot & "ePlay/version.txt").Trim)
        Said.Clear()
        Form.CheckForUpdatesToolStripMenuItem.PerformClick()
        If Published > GetType(ePlay).Assembly.GetName.Version Then
            StringAssert.StartsWith("A new version of ePlay is available: " & Published.ToString, Said.Single)
        Else
            StringAssert.StartsWith("You are running the latest version of ePlay", Said.Single)
        End If
        ' The copy cannot be written: the check fails as when the server is out of reach.
        Directory.CreateDirectory(Profile & "cache/version.txt")
        Said.Clear()
        Form.CheckForUpdatesToolStripMenuItem.PerformClick()
        StringAssert.StartsWith("Unable to check for updates !", Said.Single)
        Form.Close()
    End Sub

    ''' <summary>
    ''' GetChildIndex 0 is the front of the parent's z-order. About brings the panel there, and
    ''' clicking its picture through the protected OnClick must send it to the last index, the back.
    ''' </summary>
    <Test>
    Public Sub AboutComesUpAndItsPictureSendsItBack()
        Dim Form As ePlay = Start()
        Dim Parent As Control = Form.pnlAbout.Parent
        Form.AboutEPlayToolStripMenuItem.PerformClick()
        Assert.AreEqual(0, Parent.Controls.GetChildIndex(Form.pnlAbout))
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Form.picAbout, {EventArgs.Empty})
        Assert.AreEqual(Parent.Controls.Count - 1, Parent.Controls.GetChildIndex(Form.pnlAbout))
        Form.Close()
    End Sub

    ' Exit ends the whole process, so a second test runner does the click and the test watches it end.
    <Test>
    Public Sub ExitEndsTheProgram()
        ' Only the child run has the variable set. Its marker says "Exit clicked" before the
        ' click, and it would be overwritten with "still running" if the click returned.
        If Environment.GetEnvironmentVariable("EPLAY_EXIT_RUN") = "1" Then
            Dim Form As ePlay = Start()
            File.WriteAllText(Profile & "exit.txt", "Exit clicked")
            Form.ExitEPlayToolStripMenuItem.PerformClick()
            File.WriteAllText(Profile & "exit.txt", "still running")
            Exit Sub
        End If
        ' Walks up from the running program's folder to the first folder holding
        ' nunit3-console.exe. If none is found, GetDirectoryName reaches Nothing and Path.Combine
        ' throws instead of looping forever.
        Dim Runner As String = Path.GetDirectoryName(Path.GetFullPath(Environment.GetCommandLineArgs(0)))
        While Not File.Exists(Path.Combine(Runner, "nunit3-console.exe"))
            Runner = Path.GetDirectoryName(Runner)
        End While
        ' The child runs only this test, and --inprocess runs it inside the runner's own process,
        ' so ending the process ends the runner before it reports. --noresult writes no result
        ' file.
        Dim Run As New Diagnostics.ProcessStartInfo("mono", """" & Path.Combine(Runner, "nunit3-console.exe") & """ """ & GetType(SettingsTests).Assembly.Location & """ --inprocess --noresult --where ""test == ePlay.Tests.SettingsTests.ExitEndsTheProgram""") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Run.EnvironmentVariables("EPLAY_EXIT_RUN") = "1"
        Dim Child As Diagnostics.Process = Diagnostics.Process.Start(Run)
        ' The child gets 60 seconds and is killed if it is still running.
        If Not Child.WaitForExit(60000) Then Child.Kill()
        Dim Output As String = Child.StandardOutput.ReadToEnd()
        Assert.AreEqual("Exit clicked", File.ReadAllText(Profile & "exit.txt"))
        ' The runner's closing summary contains "Test Count", so its absence shows that the
        ' process ended during the test.
        StringAssert.DoesNotContain("Test Count", Output)
    End Sub

    ' The Developer tab comes up with the developer code in Enter unlock code; the edition stays free.
    <Test>
    Public Sub BuildMoviesUploadsThePagesTheCatalogueAndTheIndexes()
        ' One title starts with a digit, for the nums page. The other starts with "A" and holds a
        ' colon, for the a page and its link.
        Dim Titles() As String = {"0 Settings Film", "Aliens: Settings Film"}
        For Each Title As String In Titles
            ' Server records in the movies folder hold title, genre, length, three certifications,
            ' year, country and director, then empty fields. The Finally deletes them even when an
            ' assertion fails.
            File.WriteAllText(FtpRoot & "ePlay/movies/" & Title & ".ePlay", Title & "^Drama^101 min^15^R^MA15+^2001^UK^Jo Director^^^^^^")
        Next
        Try
            Dim Form As ePlay = Start()
            ' The developer code opens the Developer tab, while the edition label stays free.
            Answers.Enqueue("DEVELOPER_CODE_PLACEHOLDER")
            Form.EnterUnlockCodeToolStripMenuItem.PerformClick()
            Assert.True(Form.tabs.TabPages.Contains(Form.tabDev))
            Assert.AreNotEqual("PRO EDITION", Form.lblRted.Text)
            Form.BuildMoviesToolStripMenuItem.PerformClick()
            Dim Site As String = FtpRoot & "quaratec/ePlay/"
            StringAssert.Contains("Jo Director", File.ReadAllText(Site & "movies/" & Titles(0) & ".html"))
            ' Catalogue lines hold title, year and the quoted page address, separated by "|".
            StringAssert.Contains(Titles(1) & "|2001|""http://www.eplayaz.example/movies/" & Titles(1) & ".html""", File.ReadAllText(Site & "cgi-bin/dbmovies.txt"))
            StringAssert.Contains(">" & Titles(0) & "<", File.ReadAllText(Site & "movies/nums.html"))
            ' Index pages go by first character: digits to nums.html, "A" to a.html, where the
            ' link's colon must appear as %3a.
            StringAssert.Contains(">" & Titles(1) & "<", File.ReadAllText(Site & "movies/a.html"))
            StringAssert.Contains("href=""Aliens%3a Settings Film.html""", File.ReadAllText(Site & "movies/a.html"), "The colon is not read as a scheme")
            ' z.html must exist though no title starts with Z, so a letter with no titles still
            ' gets its page.
            Assert.True(File.Exists(Site & "movies/z.html"))
            ' No message may mention an exception.
            Assert.IsEmpty(Said.Where(Function(s) s.Contains("Exception")))
            Form.Close()
        Finally
            For Each Title As String In Titles
                File.Delete(FtpRoot & "ePlay/movies/" & Title & ".ePlay")
            Next
        End Try
    End Sub

    <Test>
    Public Sub BuildTVShowsUploadsThePagesTheCatalogueAndTheIndexes()
        Dim Shows() As String = {"0 Settings Show", "A Settings Show"}
        For Each Show As String In Shows
            ' Show records are named "show - 1x01", with fields resolution, show, episode, episode
            ' title, genre, length, year, country and creator. The "&" in the episode title tests
            ' escaping.
            File.WriteAllText(FtpRoot & "ePlay/shows/" & Show & " - 1x01.ePlay", "640 x 480^" & Show & "^1x01^Pilot & Co^Comedy^30 min^2009^UK^Jo Creator^^^^")
        Next
        Try
            Dim Form As ePlay = Start()
            Answers.Enqueue("DEVELOPER_CODE_PLACEHOLDER")
            Form.EnterUnlockCodeToolStripMenuItem.PerformClick()
            Form.BuildTVShowsToolStripMenuItem.PerformClick()
            Dim Site As String = FtpRoot & "quaratec/ePlay/"
            ' In the page the "&" must appear as "&amp;".
            StringAssert.Contains("Pilot &amp; Co", File.ReadAllText(Site & "shows/" & Shows(0) & ".html"))
            ' Show catalogue lines carry the creator where movie lines carry the year.
            StringAssert.Contains(Shows(1) & "|Jo Creator|""http://www.eplayaz.example/shows/" & Shows(1) & ".html""", File.ReadAllText(Site & "cgi-bin/dbshows.txt"))
            StringAssert.Contains(">" & Shows(0) & "<", File.ReadAllText(Site & "shows/nums.html"))
            StringAssert.Contains(">" & Shows(1) & "<", File.ReadAllText(Site & "shows/a.html"))
            Assert.True(File.Exists(Site & "shows/z.html"))
            Assert.IsEmpty(Said.Where(Function(s) s.Contains("Exception")))
            Form.Close()
        Finally
            For Each Show As String In Shows
                File.Delete(FtpRoot & "ePlay/shows/" & Show & " - 1x01.ePlay")
            Next
        End Try
    End Sub
End Class
