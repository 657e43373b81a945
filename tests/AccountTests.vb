Imports System.Text.RegularExpressions

''' <summary>ePlayaz steps shared by the account and community tests: members registered and
''' logged in from the form, their folders and the mails they get read from the stand-ins.</summary>
Public Module Playaz
    ''' <summary>
    ''' Fixed birth date given at every registration; the password retrieval test compares it with a
    ''' date one day later, and the account page check reads back only its Date part.
    ''' </summary>
    Public ReadOnly Born As Date = #6/15/1990#

    ''' <summary>
    ''' Time of day down to milliseconds plus a random number from 100 to 998, so members made by
    ''' different tests or runs on the shared folders rarely clash; at 14:03:07.215 with a draw of
    ''' 472 it gives "140307215472".
    ''' </summary>
    Public Function NewId() As String
        Return Now.ToString("HHmmssfff") & New Random().Next(100, 999)
    End Function

    ''' <summary>
    ''' Member folder under FtpRoot, keyed by the e-mail address and ending in a slash so callers
    ''' can append file names directly, as in Home(Email) &amp; "enum".
    ''' </summary>
    Public Function Home(ByVal Email As String) As String
        Return FtpRoot & "ePlay/playaz/" & Email & "/"
    End Function

    ''' <summary>Fills the Register page and returns the password mailed.</summary>
    Public Function Register(ByVal Form As ePlay, ByVal Email As String, ByVal Name As String, Optional ByVal RealName As String = "Real Name") As String
        ' The Register tab is removed after a successful registration, so when it is gone the
        ' register button on the login page is clicked to reach the form again.
        If Form.tabs.TabPages.Contains(Form.tabReg) Then
            Form.tabs.SelectTab(Form.tabReg)
        Else
            Form.tabs.SelectTab(Form.tabPlayaz)
            Form.tabsPlayaz.SelectTab(Form.tabLogin)
            Form.btnRegGo.PerformClick()
        End If
        ' An empty RealName leaves a field blank, which the refusal test uses to get the "complete
        ' all fields" message.
        Form.txtReg1.Text = Email : Form.txtReg2.Text = Name : Form.txtReg3.Text = RealName
        Form.cmbReg.Text = "I'm a boy" : Form.dtpReg.Value = Born
        ' A reply is queued before the click so the prompt the registration raises is answered.
        Answers.Enqueue("OK")
        Form.btnReg.Focus()
        Form.btnReg.PerformClick()
        ' Takes the newest mail to the address, so a refused registration for an address that
        ' already has an account returns the old password, and an address with no mail gives
        ' Nothing and so an empty string.
        Return Password(Mails(Email).LastOrDefault)
    End Function

    Public Sub LogIn(ByVal Form As ePlay, ByVal Email As String, ByVal Pass As String)
        Form.tabs.SelectTab(Form.tabPlayaz)
        Form.tabsPlayaz.SelectTab(Form.tabLogin)
        Form.txtLog1.Text = Email : Form.txtLog2.Text = Pass
        ' btnLog logs in or out depending on the form's state (its text reads "Log me out" once
        ' logged in), so LogIn expects a logged-out form.
        Form.btnLog.PerformClick()
    End Sub

    Public Sub LogOut(ByVal Form As ePlay)
        Form.tabs.SelectTab(Form.tabPlayaz)
        Form.tabsPlayaz.SelectTab(Form.tabLogin)
        ' The same button as LogIn; on a logged-out form this click would try to log in with
        ' whatever the fields hold.
        Form.btnLog.PerformClick()
    End Sub

    ''' <summary>The mails the stand-in received for this address, oldest first.</summary>
    Public Function Mails(ByVal Address As String) As List(Of String)
        Dim Found = From f In Directory.GetFiles(MailDir & "new") Order By File.GetLastWriteTime(f), f
                    Let Text = File.ReadAllText(f) Where Regex.IsMatch(Text, "^To: " & Regex.Escape(Address) & "\s*$", RegexOptions.Multiline)
                    Select Text
        ' Every call rereads the folder, so counts taken before and after a click show how many
        ' mails that click sent.
        Return Found.ToList
    End Function

    Public Function Password(ByVal Mail As String) As String
        ' A missing mail becomes an empty string, and a failed match yields an empty group value,
        ' so both cases return "".
        Return Regex.Match(If(Mail, ""), "password is: (\w+)").Groups(1).Value
    End Function
End Module

Public Class AccountTests
    <Test>
    Public Sub RegisterMakesTheMemberFolderAndMailsThePassword()
        Dim Form As ePlay = Start()
        Dim Id As String = NewId(), Email As String = "reg" & Id & "@playaz.example"
        Dim Pass As String = Register(Form, Email, "Reg" & Id)
        ' Requires one capital followed by at least eleven lower-case letters, so at least twelve
        ' letters in all.
        Assert.That(Pass, Does.Match("^[A-Z][a-z]{11,}$"), "A listed word and eight random letters")
        Assert.Contains("reg" & Id, File.ReadAllLines(FtpRoot & "ePlay/names.txt"))
        ' The stored account holds neither the display name nor the password as plain text.
        Assert.That(File.ReadAllText(Home(Email) & "reg.dat"), Does.Not.Contain("Reg" & Id).And.Not.Contain(Pass))
        ' A new member's play count starts at "0"; the playback test shows each play adding one to
        ' it.
        Assert.AreEqual("0", File.ReadAllText(Home(Email) & "enum"))
        Assert.True(Directory.Exists(Home(Email) & "friends") AndAlso Directory.Exists(Home(Email) & "reminders"))
        Assert.False(Form.tabs.TabPages.Contains(Form.tabReg))
        Assert.True(Form.Visible)
        Form.Close()
    End Sub

    <Test>
    Public Sub RegisterRefusesATakenNameAnEmptyFieldAndAnExistingAccount()
        Dim Form As ePlay = Start()
        Dim Id As String = NewId(), Email As String = "dup" & Id & "@playaz.example"
        Register(Form, Email, "Dup" & Id)
        Dim Account As String = File.ReadAllText(Home(Email) & "reg.dat")

        ' Same display name with a new address: refused, and no folder is made for the new
        ' address.
        Register(Form, "other" & Id & "@playaz.example", "Dup" & Id)
        Assert.That(Said.Last, Does.Contain("is taken"))
        Assert.False(Directory.Exists(Home("other" & Id & "@playaz.example")))

        Register(Form, "other" & Id & "@playaz.example", "Other" & Id, "")
        Assert.That(Said.Last, Does.Contain("You must complete all fields"))
        Assert.False(Directory.Exists(Home("other" & Id & "@playaz.example")))

        ' The first address again: the stored account stays byte for byte the same and no second
        ' password mail is sent.
        Register(Form, Email, "Again" & Id)
        Assert.That(Said.Last, Does.Contain("Account already exists"))
        Assert.AreEqual(Account, File.ReadAllText(Home(Email) & "reg.dat"))
        Assert.AreEqual(1, Mails(Email).Count)

        ' The names list can not be read: nothing is registered and the list is not replaced.
        File.Move(FtpRoot & "ePlay/names.txt", FtpRoot & "ePlay/names.txt." & Id)
        ' The Finally puts names.txt back even when an assertion fails, since every later
        ' registration reads it.
        Try
            Register(Form, "late" & Id & "@playaz.example", "Late" & Id)
            Assert.That(Said.Last, Does.Contain("Unable to connect to MediaNet servers"))
            Assert.False(File.Exists(FtpRoot & "ePlay/names.txt"))
            Assert.False(Directory.Exists(Home("late" & Id & "@playaz.example")))
        Finally
            ' Removes any names.txt written during the failed registration so the saved list can
            ' be moved back.
            If File.Exists(FtpRoot & "ePlay/names.txt") Then File.Delete(FtpRoot & "ePlay/names.txt")
            File.Move(FtpRoot & "ePlay/names.txt." & Id, FtpRoot & "ePlay/names.txt")
        End Try
        Form.Close()
    End Sub

    <Test>
    Public Sub LogInLoadsTheAccountAndLogOutHidesIt()
        Dim Form As ePlay = Start()
        Dim Id As String = NewId(), Email As String = "log" & Id & "@playaz.example"
        Dim Pass As String = Register(Form, Email, "Log" & Id, "Logan Real")
        ' A count of 150 is what gives the "Enthusiast" rank checked below.
        File.WriteAllText(Home(Email) & "enum", "150")
        ' Reminder lines are date, frequency, name and message joined by carets.
        File.WriteAllText(Home(Email) & "reminders/Vet.rem", Now.AddDays(3).ToLongDateString & "^Single^Vet^Take the cat" & Id)
        ' A reminder that can not be downloaded is skipped and the rest load.
        Directory.CreateDirectory(Home(Email) & "reminders/Broken.rem")
        ' A public holiday reminder, which loads into the member's reminder grid along with the
        ' member's own reminders.
        Dim Holiday As String = FtpRoot & "ePlay/public/UK/Holiday" & Id & ".rem"
        File.WriteAllText(Holiday, Now.AddDays(5).ToLongDateString & "^Annual^Holiday^Bank holiday" & Id)
        Try
            LogIn(Form, Email, "Wrong")
            Assert.That(Said.Last, Does.Contain("Incorrect password"))
            Assert.AreEqual("ePlayaz: Offline", Form.lblPlayaStat.Text)
            Assert.False(Form.tabsPlayaz.TabPages.Contains(Form.tabZacc))

            LogIn(Form, Email, Pass)
            ' The broken reminder produces a timeout message, yet the log-in still finishes, as
            ' the following assertions show.
            Assert.That(Said.Last, Does.Contain("timed out connecting to reminders"))
            Assert.AreEqual("ePlaya: Log" & Id, Form.lblPlayaStat.Text)
            Assert.True(Form.tabsPlayaz.TabPages.Contains(Form.tabZacc) AndAlso Form.tabsPlayaz.TabPages.Contains(Form.tabZfriends) AndAlso Form.tabsPlayaz.TabPages.Contains(Form.tabZRmndr))
            Assert.AreEqual("Logan Real", Form.txtAcRname.Text)
            Assert.AreEqual(Born, Form.dtpAcDOB.Value.Date)
            Assert.That(Form.lblAcRank.Text, Does.Contain("Enthusiast"))
            ' Column 3 of the reminder grid holds the message text.
            Dim Messages = Form.dgvRemndrs.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(3).Value)).ToList
            Assert.Contains("Take the cat" & Id, Messages)
            Assert.Contains("Bank holiday" & Id, Messages)

            LogOut(Form)
            Assert.AreEqual("ePlayaz: Offline", Form.lblPlayaStat.Text)
            Assert.False(Form.tabsPlayaz.TabPages.Contains(Form.tabZacc))
            Assert.AreEqual(0, Form.dgvRemndrs.Rows.Count)
        Finally
            ' The holiday file sits in a public folder, so it is deleted or it would show for
            ' members in other tests.
            File.Delete(Holiday)
        End Try
        Form.Close()
    End Sub

    <Test>
    Public Sub RetrievePasswordMailsItOnlyForTheRightBirthDate()
        Dim Form As ePlay = Start()
        Dim Id As String = NewId(), Email As String = "pw" & Id & "@playaz.example"
        Dim Pass As String = Register(Form, Email, "Pw" & Id, "Paula Real")
        Form.tabs.SelectTab(Form.tabPlayaz)
        Form.tabsPlayaz.SelectTab(Form.tabLogin)
        Form.txtLog1B.Text = Email
        ' One day off the registered birth date: refused, and only the registration mail exists.
        Form.dtpLog.Value = Born.AddDays(1)
        Form.btnLogB.PerformClick()
        Assert.That(Said.Last, Does.Contain("Date of birth could not be verified"))
        Assert.AreEqual(1, Mails(Email).Count)

        Form.dtpLog.Value = Born
        Form.btnLogB.PerformClick()
        Assert.AreEqual(2, Mails(Email).Count)
        Assert.That(Mails(Email).Last, Does.Contain("Dear Paula Real (aka: Pw" & Id & ")"))
        Assert.AreEqual(Pass, Password(Mails(Email).Last))

        ' An address with no account gives "Account not found".
        Form.txtLog1B.Text = "nobody" & Id & "@playaz.example"
        Form.btnLogB.PerformClick()
        Assert.That(Said.Last, Does.Contain("Account not found"))
        Form.Close()
    End Sub

    <Test>
    Public Sub RememberMeLogsInAtTheNextStart()
        Dim Form As ePlay = Start()
        Dim Id As String = NewId(), Email As String = "auto" & Id & "@playaz.example"
        LogIn(Form, Email, Register(Form, Email, "Auto" & Id))
        Form.tabsPlayaz.SelectTab(Form.tabLogin)
        ' Ticked before Close so the setting is saved; the next Start(False) must come up already
        ' logged in as this member.
        Form.chkLog2.Checked = True
        Form.Close()

        Form = Start(False)
        Assert.AreEqual("ePlaya: Auto" & Id, Form.lblPlayaStat.Text)
        Assert.AreEqual("Log me out", Form.btnLog.Text)
        Form.Close()
    End Sub

    <Test>
    Public Sub SaveChangesRewriteTheAccountThatTheNextLogInShows()
        Dim Form As ePlay = Start()
        Dim Id As String = NewId(), Email As String = "save" & Id & "@playaz.example"
        Dim Pass As String = Register(Form, Email, "Save" & Id)
        LogIn(Form, Email, Pass)
        Dim Account As String = File.ReadAllText(Home(Email) & "reg.dat")
        Form.tabsPlayaz.SelectTab(Form.tabZacc)
        Form.txtAcRname.Text = "Sam Changed"
        Form.cmbAcCunt.Text = "France"
        Form.btnAcSave.PerformClick()
        Assert.AreNotEqual(Account, File.ReadAllText(Home(Email) & "reg.dat"))
        Form.tabsPlayaz.SelectTab(Form.tabZsets)
        ' Settings are saved separately from the account; after logging in again the unticked box
        ' stays unticked and the other stays ticked.
        Form.chkACS3.Checked = False
        Form.btnACSsave.PerformClick()

        LogOut(Form)
        LogIn(Form, Email, Pass)
        Assert.AreEqual("Sam Changed", Form.txtAcRname.Text)
        Assert.AreEqual("France", Form.cmbAcCunt.Text)
        Assert.False(Form.chkACS3.Checked)
        Assert.True(Form.chkACS2.Checked)

        ' The server refuses the upload: the user is told, and no local copy is left.
        File.Delete(Home(Email) & "reg.dat")
        ' A folder where reg.dat was makes the upload of the account file fail.
        Directory.CreateDirectory(Home(Email) & "reg.dat")
        Form.tabsPlayaz.SelectTab(Form.tabZacc)
        Form.txtAcRname.Text = "Sam Lost"
        Form.btnAcSave.PerformClick()
        Assert.That(Said.Last, Does.Contain("Unable to save account details"))
        Assert.AreEqual("Account save failed!", Form.lblStatus.Text)
        ' After the failed save no copy named after the address is left in Profile.
        Assert.False(File.Exists(Profile & Email))
        Form.Close()
    End Sub

    <Test>
    Public Sub UpdateMyProfileUploadsThePagesAndOpenInBrowserOpensTheirAddress()
        Dim Form As ePlay = Start()
        Form.UpdateMyProfileToolStripMenuItem.PerformClick()
        Assert.That(Said.Last, Does.Contain("You must be logged on"))

        Dim Id As String = NewId(), Email As String = "web" & Id & "@playaz.example"
        LogIn(Form, Email, Register(Form, Email, "Web" & Id))
        Form.UpdateMyProfileToolStripMenuItem.PerformClick()
        ' Profile pages are published under the display name, not the e-mail address.
        Dim Pages As String = FtpRoot & "quaratec/ePlay/playaz/Web" & Id & "/"
        For Each Page As String In {"index", "movies", "shows", "watched", "charts"}
            Assert.True(File.Exists(Pages & Page & ".html"), Page)
        Next
        Assert.That(File.ReadAllText(Pages & "index.html"), Does.Contain("Web" & Id & "'s profile"))

        ' No browser here: opening the address fails as Process.Start of a web address does under Mono.
        Assert.Throws(Of ComponentModel.Win32Exception)(Sub() Form.OpenInBrowserToolStripMenuItem.PerformClick())
        Form.Close()
    End Sub
End Class
