''' <summary>
''' Drives the friends, reminders, playback, ratings and charts features of the form through its
''' grids and buttons, then checks the files each action leaves in member folders under FtpRoot and
''' in the mail folder. Each test starts a form, registers fresh members with the shared Playaz
''' steps and NewId so its names don't clash with other tests or runs, and closes the form at the
''' end. Friendship state is a marker file in a member's friends folder, named after the other
''' address plus ^P for pending or ^C for confirmed, and tests write these directly to skip the
''' request steps. Rows are found by key with RowOf, and replies queued in Answers before a click
''' decide the form's yes/no prompts.
''' </summary>
Public Class CommunityTests
    ''' <summary>Leaves the two markers a confirmed friendship leaves in both members' friends folders.</summary>
    Private Sub MakeFriends(ByVal One As String, ByVal Other As String)
        ' Writes both sides at once; a real confirmation also adds birthday reminders and sends a
        ' mail, which these shortcuts leave out.
        File.WriteAllText(Home(One) & "friends/" & Other & "^C", "C")
        File.WriteAllText(Home(Other) & "friends/" & One & "^C", "C")
    End Sub

    Private Function RowOf(ByVal Grid As DataGridView, ByVal Column As Integer, ByVal Value As String) As Integer
        ' Row index of the first row whose cell in Column equals Value; First throws when no row
        ' matches, which fails the test at once.
        Return Grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells(Column).Value) = Value).Index
    End Function

    <Test>
    Public Sub AddFriendSendsARequestTheOtherMemberSeesAtLogIn()
        Dim Form As ePlay = Start()
        Dim Id As String = NewId(), A As String = "fa" & Id & "@playaz.example", B As String = "fb" & Id & "@playaz.example"
        Dim PassA As String = Register(Form, A, "Fa" & Id, "Anna Real"), PassB As String = Register(Form, B, "Fb" & Id)
        LogIn(Form, A, PassA)
        Form.tabsPlayaz.SelectTab(Form.tabZfriends)
        ' In order: an empty address, the member's own address, an address with no account, and a
        ' real member; each click gets its own queued reply.
        For Each Address As String In {"", A, "nobody" & Id & "@playaz.example", B}
            Form.txtAddFriend.Text = Address
            Answers.Enqueue("OK")
            Form.btnAddFriend.PerformClick()
        Next
        ' The last four messages match the four clicks in loop order, counted back from the end.
        Assert.That(Said(Said.Count - 4), Does.Contain("You must enter a valid e-mail address"))
        Assert.That(Said(Said.Count - 3), Does.Contain("You can not add yourself"))
        Assert.That(Said(Said.Count - 2), Does.Contain("is not an ePlaya"))
        Assert.That(Said.Last, Does.Contain("Your friend request was sent"))
        ' The request is a ^P marker in the receiver's folder, named after the sender's address.
        Assert.True(File.Exists(Home(B) & "friends/" & A & "^P"))

        LogOut(Form)
        ' Yes answers the pending-request prompt at log-in, which switches to the friends tab.
        Answers.Enqueue("Yes")
        LogIn(Form, B, PassB)
        Assert.That(Said.Last, Does.Contain("You have pending friend request"))
        Assert.AreEqual(Form.tabZfriends, Form.tabsPlayaz.SelectedTab)
        ' The grid indexer takes column first, then row: column 0 holds the real name, column 1
        ' the address.
        Assert.AreEqual("Anna Real", Form.dgvPendFrnd(0, 0).Value)
        Assert.AreEqual(A, Form.dgvPendFrnd(1, 0).Value)
        Form.Close()
    End Sub

    <Test>
    Public Sub ConfirmMakesFriendsBothWaysAndDenyDropsTheRequest()
        Dim Form As ePlay = Start()
        Dim Id As String = NewId(), A As String = "ca" & Id & "@playaz.example", B As String = "cb" & Id & "@playaz.example"
        Register(Form, A, "Ca" & Id)
        Dim PassB As String = Register(Form, B, "Cb" & Id)
        Dim Request As String = Home(B) & "friends/" & A & "^P"
        File.WriteAllText(Request, "P")
        ' No declines the pending-request prompt at log-in, so the test can click the grid itself.
        Answers.Enqueue("No")
        LogIn(Form, B, PassB)
        Form.tabsPlayaz.SelectTab(Form.tabZfriends)
        ' Column 3 denies the request: the marker is deleted and the row goes.
        ClickCell(Form.dgvPendFrnd, 3, 0)
        Assert.False(File.Exists(Request))
        Assert.AreEqual(0, Form.dgvPendFrnd.Rows.Count)

        File.WriteAllText(Request, "P")
        LogOut(Form)
        Answers.Enqueue("No")
        LogIn(Form, B, PassB)
        Form.tabsPlayaz.SelectTab(Form.tabZfriends)
        ' Column 2 confirms: the ^P marker is replaced by a ^C marker on each side and the member
        ' appears in the friends grid.
        ClickCell(Form.dgvPendFrnd, 2, 0)
        Assert.False(File.Exists(Request))
        Assert.True(File.Exists(Home(B) & "friends/" & A & "^C"))
        Assert.True(File.Exists(Home(A) & "friends/" & B & "^C"))
        Assert.AreEqual(0, Form.dgvPendFrnd.Rows.Count)
        Assert.AreEqual("Ca" & Id, Form.dgvFriends(0, 0).Value)
        Assert.AreEqual("1", CStr(Form.dgvFriends(6, 0).Value))
        ' Confirming also adds an AUTO- birthday reminder for each side, named after the other
        ' member.
        Assert.True(File.Exists(Home(B) & "reminders/AUTO-Ca" & Id & ".rem"))
        Assert.True(File.Exists(Home(A) & "reminders/AUTO-Cb" & Id & ".rem"))
        Assert.AreEqual("Ca" & Id & "'s birthday", Form.dgvRemndrs(3, RowOf(Form.dgvRemndrs, 2, "AUTO-Ca" & Id)).Value)
        Assert.That(Mails(A).Last, Does.Contain("Cb" & Id & " accepted your friend request"))
        Form.Close()
    End Sub

    <Test>
    Public Sub RemoveDropsTheFriendOnYourSideAndWhenAskedOnTheirs()
        Dim Form As ePlay = Start()
        Dim Id As String = NewId(), A As String = "ra" & Id & "@playaz.example", B As String = "rb" & Id & "@playaz.example", C As String = "rc" & Id & "@playaz.example"
        Register(Form, A, "Ra" & Id)
        Dim PassB As String = Register(Form, B, "Rb" & Id)
        Register(Form, C, "Rc" & Id)
        MakeFriends(B, A)
        MakeFriends(B, C)
        LogIn(Form, B, PassB)
        Form.tabsPlayaz.SelectTab(Form.tabZfriends)
        Assert.AreEqual(2, Form.dgvFriends.Rows.Count)

        ' No mail program here: opening the mailto: address fails as Process.Start does under Mono.
        Dim Mailing = Assert.Throws(Of Reflection.TargetInvocationException)(Sub() ClickCell(Form.dgvFriends, 7, RowOf(Form.dgvFriends, 5, A)))
        Assert.IsInstanceOf(Of ComponentModel.Win32Exception)(Mailing.InnerException)

        ' First Yes confirms the removal, second Yes also removes it from the friend's side and
        ' mails them.
        Answers.Enqueue("Yes") : Answers.Enqueue("Yes")
        ClickCell(Form.dgvFriends, 4, RowOf(Form.dgvFriends, 5, A))
        Assert.False(File.Exists(Home(B) & "friends/" & A & "^C"))
        Assert.False(File.Exists(Home(A) & "friends/" & B & "^C"))
        Assert.That(Mails(A).Last, Does.Contain("Rb" & Id & " removed you as a friend"))

        ' Yes then No: only this member's marker goes, the friend keeps theirs and gets no mail
        ' beyond the registration one.
        Answers.Enqueue("Yes") : Answers.Enqueue("No")
        ClickCell(Form.dgvFriends, 4, RowOf(Form.dgvFriends, 5, C))
        Assert.False(File.Exists(Home(B) & "friends/" & C & "^C"))
        Assert.True(File.Exists(Home(C) & "friends/" & B & "^C"))
        Assert.AreEqual(1, Mails(C).Count)
        Assert.AreEqual(0, Form.dgvFriends.Rows.Count)

        Form.UpdateMyProfileToolStripMenuItem.PerformClick()
        ' With no friends left the published profile shows "None added yet".
        Assert.That(File.ReadAllText(FtpRoot & "quaratec/ePlay/playaz/Rb" & Id & "/index.html"), Does.Contain("None added yet"))
        Form.Close()
    End Sub

    <Test>
    Public Sub RemindersAreAddedAndDeletedAndTheCalendarFollowsThePicker()
        Dim Form As ePlay = Start()
        Dim Id As String = NewId(), A As String = "rem" & Id & "@playaz.example"
        LogIn(Form, A, Register(Form, A, "Rem" & Id))
        Form.tabsPlayaz.SelectTab(Form.tabZRmndr)
        ' Setting the picker moves the calendar selection, and setting the calendar moves the
        ' picker, as the two pairs of assertions check.
        Form.dtpRem.Value = #3/10/2030#
        Assert.AreEqual(#3/10/2030#, Form.calRem.SelectionStart)
        Form.calRem.SetDate(#4/20/2030#)
        Assert.AreEqual(#4/20/2030#, Form.dtpRem.Value.Date)

        ' Dentist and SYSnote are added; the empty name and the repeated Dentist give the last two
        ' messages, both an invalid name.
        For Each Name As String In {"Dentist", "SYSnote", "", "Dentist"}
            Form.txtRemN.Text = Name : Form.txtRemM.Text = "See " & Name : Form.cmbRemF.Text = "Monthly"
            Answers.Enqueue("OK")
            Form.btnRemAdd.PerformClick()
        Next
        Assert.That(Said(Said.Count - 2), Does.Contain("The reminder name is not valid"))
        Assert.That(Said.Last, Does.Contain("The reminder name is not valid"))
        ' The reminder file ends with frequency, name and message joined by carets, after the
        ' date.
        Assert.That(File.ReadAllText(Home(A) & "reminders/Dentist.rem"), Does.EndWith("^Monthly^Dentist^See Dentist"))
        Assert.AreEqual("See Dentist", Form.dgvRemndrs(3, RowOf(Form.dgvRemndrs, 2, "Dentist")).Value)

        ' Yes confirms the delete, OK answers the refusal message for a name starting with SYS.
        Answers.Enqueue("Yes") : Answers.Enqueue("OK")
        ClickCell(Form.dgvRemndrs, 4, RowOf(Form.dgvRemndrs, 2, "SYSnote"))
        Assert.That(Said.Last, Does.Contain("You can not delete system reminders"))
        Assert.True(File.Exists(Home(A) & "reminders/SYSnote.rem"))

        Answers.Enqueue("Yes")
        ClickCell(Form.dgvRemndrs, 4, RowOf(Form.dgvRemndrs, 2, "Dentist"))
        Assert.False(File.Exists(Home(A) & "reminders/Dentist.rem"))
        Assert.False(Form.dgvRemndrs.Rows.Cast(Of DataGridViewRow).Any(Function(r) CStr(r.Cells(2).Value) = "Dentist"))
        Form.Close()
    End Sub

    <Test>
    Public Sub PlayingATitleShowsDueRemindersAndFriendsThoughtsInItsSubtitles()
        Dim Form As ePlay = Start()
        Dim Id As String = NewId(), A As String = "sa" & Id & "@playaz.example", B As String = "sb" & Id & "@playaz.example"
        Dim Title As String = "Film" & Id
        Register(Form, A, "Sa" & Id)
        Dim PassB As String = Register(Form, B, "Sb" & Id)
        MakeFriends(A, B)
        ' A friend's comment and rating for the title are kept as .cmt and .rat files in the
        ' friend's folder.
        File.WriteAllText(Home(A) & Title & ".cmt", "Loved it " & Id)
        File.WriteAllText(Home(A) & Title & ".rat", "4")
        LogIn(Form, B, PassB)
        Form.tabsPlayaz.SelectTab(Form.tabZRmndr)
        ' An annual reminder four years ahead falls due today; a single one in 14 days shows as
        ' "(2 weeks)"; one in 20 days is left out of the subtitles.
        For Each Reminder In {Tuple.Create("Party", "Annual", Today.AddYears(4)), Tuple.Create("Trip", "Single", Today.AddDays(14)), Tuple.Create("Later", "Single", Today.AddDays(20))}
            Form.txtRemN.Text = Reminder.Item1 : Form.txtRemM.Text = Reminder.Item1 & " " & Id
            Form.cmbRemF.Text = Reminder.Item2 : Form.dtpRem.Value = Reminder.Item3
            Form.btnRemAdd.PerformClick()
        Next

        Dim Films As String = Profile & "films/"
        Directory.CreateDirectory(Films)
        File.WriteAllText(Films & Title & ".avi", "")
        ' Cached details for the film, keyed by the file name plus .ePlay, so adding the folder
        ' needs no lookup.
        File.WriteAllText(Profile & "Movies/" & Title & ".avi.ePlay", Title & "^2001^Drama^15^R^M^Director^Cast^Plot^^X^^^640 x 480^color.Black")
        ' SelectedPath is set without the trailing slash, as a folder dialog would return it.
        Form.FolderBrowserDialog1.SelectedPath = Films.TrimEnd("/"c)
        Form.AddMoviesToolStripMenuItem.PerformClick()
        ' Column 16 plays the row's title; the subtitles are written as an .srt beside the film.
        ClickCell(Form.dgvMovs, 16, RowOf(Form.dgvMovs, 5, Title))

        Dim Subtitles As String = File.ReadAllText(Films & Title & ".srt")
        Assert.That(Subtitles, Does.Contain("Loved it " & Id).And.Contain("Sa" & Id & ": (Rated: 4/5)"))
        Assert.That(Subtitles, Does.Contain("Party " & Id).And.Contain(" (Today!)"))
        Assert.That(Subtitles, Does.Contain("Trip " & Id).And.Contain(" (2 weeks)"))
        Assert.That(Subtitles, Does.Not.Contain("Later " & Id))

        ClickCell(Form.dgvMovs, 16, RowOf(Form.dgvMovs, 5, Title))
        ' A counter file left in the cache by an earlier run does not restart the month's count.
        File.WriteAllText(Profile & "cache/Sb" & Id, "1")
        ClickCell(Form.dgvMovs, 16, RowOf(Form.dgvMovs, 5, Title))
        ' Three plays give 3 both in the member's count and in this month's user chart, despite
        ' the "1" left in the cache before the third play.
        Assert.AreEqual("3", File.ReadAllText(Home(B) & "enum"), "Each play adds one to the member's count")
        Assert.AreEqual("3", File.ReadAllText(FtpRoot & "ePlay/ucharts/" & Now.Year & "-" & Now.Month & "/Sb" & Id), "The month's user chart counts each play once")
        Form.Close()
    End Sub

    <Test>
    Public Sub RatingsAndCommentsArePostedWithoutWipingOthersRatings()
        Dim Form As ePlay = Start()
        Dim Id As String = NewId(), A As String = "post" & Id & "@playaz.example"
        Dim Pass As String = Register(Form, A, "Post" & Id)
        Form.Close()
        Dim Rated As String = "Rated" & Id, Unrated As String = "Unrated" & Id, Fresh As String = "Fresh" & Id
        ' History entries are separated by a carriage return and their fields by carets; the Rated
        ' title appears twice, today and a day ago.
        File.WriteAllText(Profile & "History.log", String.Join(vbCr, {Now & "^" & Rated & "^2001^Movie: User^^^^", Now.AddDays(-1.5) & "^" & Fresh & "^2003^Movie: User^^^^", Now.AddDays(-2) & "^" & Unrated & "^2002^Movie: User^^^^", Now.AddDays(-1) & "^" & Rated & "^2001^Movie: User^^^^"}))
        File.WriteAllText(FtpRoot & "ePlay/ratings/" & Rated & ".rat", "4" & vbCrLf)
        File.WriteAllText(FtpRoot & "ePlay/ratings/" & Unrated & ".rat", "3" & vbCrLf & "5" & vbCrLf)
        ' The form is restarted after writing the files so it loads the new history.
        Form = Start(False)
        LogIn(Form, A, Pass)
        Form.tabs.SelectTab(Form.tabHistory)
        Dim Row As Integer = RowOf(Form.dgvHistory, 1, Rated)
        ' Each click on column 6 adds a star and a click on column 4 takes one away; every row of
        ' the same title changes together.
        ClickCell(Form.dgvHistory, 6, Row)
        ClickCell(Form.dgvHistory, 6, Row)
        Assert.AreEqual({"★★", "★★"}, Form.dgvHistory.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(1).Value) = Rated).Select(Function(r) r.Cells(5).Value).ToArray)
        ClickCell(Form.dgvHistory, 4, Row)
        Assert.AreEqual({"★", "★"}, Form.dgvHistory.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(1).Value) = Rated).Select(Function(r) r.Cells(5).Value).ToArray)
        Form.dgvHistory(7, Row).Value = "Good fun " & Id
        Form.btnPost.PerformClick()

        Assert.That(File.ReadAllText(Profile & "History.log"), Does.Contain("^" & Rated & "^2001^Movie: User^1^Good fun " & Id & "^^X"))
        ' Each of the two Rated rows appends its rating to the server file, after the existing 4.
        Assert.AreEqual({"4", "1", "1"}, File.ReadAllLines(FtpRoot & "ePlay/ratings/" & Rated & ".rat"))
        Assert.AreEqual({"3", "5"}, File.ReadAllLines(FtpRoot & "ePlay/ratings/" & Unrated & ".rat"))
        ' Fresh was never rated, so posting creates no ratings file for it.
        Assert.False(File.Exists(FtpRoot & "ePlay/ratings/" & Fresh & ".rat"), "An unrated title gets no ratings file")
        Assert.AreEqual("Good fun " & Id, File.ReadAllText(Home(A) & Rated & ".cmt"))
        Assert.AreEqual("1", File.ReadAllText(Home(A) & Rated & ".rat"))

        LogOut(Form)
        Form.tabs.SelectTab(Form.tabHistory)
        ' Logged out, posting is refused with a message, yet the 1 is appended to the server file
        ' and no member file is written.
        ClickCell(Form.dgvHistory, 6, RowOf(Form.dgvHistory, 1, Unrated))
        Answers.Enqueue("OK")
        Form.btnPost.PerformClick()
        Assert.That(Said.Last, Does.Contain("You are not signed in to ePlayaz"))
        Assert.AreEqual({"3", "5", "1"}, File.ReadAllLines(FtpRoot & "ePlay/ratings/" & Unrated & ".rat"))
        Assert.False(File.Exists(FtpRoot & "ePlay/ratings/" & Fresh & ".rat"))
        Assert.False(File.Exists(Home(A) & Unrated & ".rat"))
        Form.Close()
    End Sub

    <Test>
    Public Sub ChartsListTheServersPlayCountsAndTheTopTen()
        ' Two chart entries with play counts of 2000000000 and 1999999999; the higher must rank
        ' first.
        Dim Top As String = FtpRoot & "ePlay/mcharts/Top" & NewId(), Next2 As String = Top & " II"
        File.WriteAllText(Top, "2000000000")
        File.WriteAllText(Next2, "1999999999")
        Try
            Dim Form As ePlay = Start()
            Form.tabs.SelectTab(Form.tabPlayaz)
            Form.tabsPlayaz.SelectTab(Form.tabZcharts)
            Pump()
            Dim Listed = Form.dgvSYSmov.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CStr(r.Cells(0).Value), Function(r) r.Cells(1).Value)
            ' The count is read back as a number, and 2000000000 still fits in an Integer.
            Assert.AreEqual(2000000000, Listed(Path.GetFileName(Top)))
            ' The month folders are listed too, with no count.
            Dim Ranked = Form.dgvTop10Mv.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Cells(2).Value IsNot Nothing)
            Assert.AreEqual({Path.GetFileName(Top), Path.GetFileName(Next2)}, Ranked.Take(2).Select(Function(r) r.Cells(1).Value))
            Assert.AreEqual("2000000000", CStr(Ranked.First.Cells(2).Value))
            ' The top-ten grid never holds more than ten rows, month folders included.
            Assert.LessOrEqual(Form.dgvTop10Mv.Rows.Count, 10)
            Form.Close()
        Finally
            ' Deleted in Finally so these high counts don't stay at the top of the charts for
            ' later runs.
            File.Delete(Top)
            File.Delete(Next2)
        End Try
    End Sub
End Class
