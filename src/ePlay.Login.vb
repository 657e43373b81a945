Imports System.Runtime.InteropServices
Imports System.Windows.Forms.Form
Imports System.Net
Imports System.IO

Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

    ''''''''' EEEEE PPPPP LL       AAAAA  YY   YY   A   Z
    ''''''''' EE    PP   PP LL      AA   A  YY   YY  AA  Z
    '''''''''  EEE  PPPPPP  LL     AAAAAAA  YYYYY  AAAA Z
    ''''''''' EE    PP      LL     AA   AA  YY    AA  AA Z...
    ''''''''' EEEEE PP      LLLLLL AA  AAA  YY    AA   AA
    Private Sub ProceedLogin()
        ' The marquee shows activity during login or logout and is set back to Continuous at the
        ' end of the method.
        prgStatus.Style = ProgressBarStyle.Marquee
        ' The id is lowercased once here. It becomes both the server folder name and PlayaEM, so
        ' later comparisons, such as the self-check in btnAddFriend_Click, work on lowercase text.
        txtLog1.Text = txtLog1.Text.ToLower

        'CONNECTING PHASE
        Dim PlayerOLCount As Int32
        Dim Failed As Boolean

        ' One button both logs in and logs out: PlayaOL False means this call logs in, and True
        ' means it logs out.
        If PlayaOL = False Then
            Failed = False
            ' Each non-empty field adds one, so a count of 2 means both the id and the password
            ' were entered.
            If txtLog1.Text <> "" Then PlayerOLCount = PlayerOLCount + 1
            If txtLog2.Text <> "" Then PlayerOLCount = PlayerOLCount + 1
            'CONNECTION ATTEMPT
            If PlayerOLCount = 2 Then
                lblPlayaStat.Text = "ePlayaz: Connecting"
                lblStatus.Text = "Logging in to ePlayaz..."
                Application.DoEvents()
                ' A file left over from an earlier attempt is removed so the download below starts
                ' clean.
                If My.Computer.FileSystem.FileExists(Fldr & txtLog1.Text) = True Then Kill(Fldr & txtLog1.Text)
                Try
                    ' Any exception from the download, including network errors, is reported as a
                    ' missing account, and Failed stops the rest of the login from running.
                    My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/playaz/" & txtLog1.Text.ToLower & "/reg.dat", Fldr & txtLog1.Text, "upload@bravevik.example", "FTP_PASSWORD")
                Catch ex As Exception
                    lblStatus.Text = "Login failed! - Account not found"
                    lblPlayaStat.Text = "ePlayaz: Offline"
                    MsgBox("Unable to log in to ePlayaz !" & vbCr & vbCr & "Account not found on server !", MsgBoxStyle.Critical)
                    Failed = True
                End Try

                If Failed = False Then
                    PlayaChEm = txtLog1.Text.ToLower
                    DND = My.Computer.FileSystem.ReadAllText(Fldr & txtLog1.Text)
                    Decrypt_settings()
                    ' After decryption, the fields read below are: 0 password, 1 screen name, 2
                    ' real name, 3 sex, 4 birth date, 5 rank, 6 country, 8 join date, 9 to 15
                    ' settings flags and 16 the numACS value. Field 7 is not read.
                    Dim SplitData = Split(DND, "¬")
                    Dim Password As String = SplitData(0)
                    ' Both password fields are set from the record before the check, so they hold
                    ' the stored password even when the typed one is wrong.
                    PlayaPW = Password
                    PlayaChPw = Password
                    ' The stored password is compared with the text exactly as typed; only the id
                    ' was lowercased.
                    If Password = txtLog2.Text Then
                        ' The local copy is deleted as soon as the password matches. The mismatch
                        ' branch deletes it too, so it does not stay on disk after the check.
                        Kill(Fldr & txtLog1.Text)
                        PlayaSN = SplitData(1)
                        lblPlayaStat.Text = "ePlaya: " & PlayaSN

                        PlayaRK = SplitData(5)
                        ' A stored rank of "0" marks a banned account. PlayaOL stays False and
                        ' none of the account data below is loaded.
                        If PlayaRK = "0" Then
                            lblStatus.Text = "User is banned!"
                            lblPlayaStat.Text = "ePlayaz: Banned"
                            MsgBox("This account has been banned from ePlay !")
                            Failed = True
                        Else

                            PlayaOL = True
                            ' The charts tab is removed and added back last, so the five account
                            ' tabs sit before it. Logout removes those five but keeps charts, so
                            ' each later login adds them only once.
                            tabsPlayaz.TabPages.Remove(tabZcharts)
                            tabsPlayaz.TabPages.Add(tabZhome)
                            tabsPlayaz.TabPages.Add(tabZacc)
                            tabsPlayaz.TabPages.Add(tabZsets)
                            tabsPlayaz.TabPages.Add(tabZfriends)
                            tabsPlayaz.TabPages.Add(tabZRmndr)
                            tabsPlayaz.TabPages.Add(tabZcharts)


                            ' From here on, PlayaEM is the lowercased id and serves as the folder
                            ' name in every later server path.
                            PlayaEM = txtLog1.Text


                            txtAcEmail.Text = PlayaEM
                            PlayaChEm = PlayaEM
                            txtAcSname.Text = PlayaSN
                            PlayaRN = SplitData(2)
                            PlayaSX = SplitData(3)
                            ' The birth-date text becomes a Date by implicit, culture-dependent
                            ' conversion. An unreadable value throws and ends the login.
                            PlayaDB = SplitData(4)
                            PlayaCT = SplitData(6)
                            lblACjoined.Text = "Joined: " & SplitData(8)
                            PlayaJN = SplitData(8)
                            txtAcRname.Text = PlayaRN
                            txtAcPword.Text = SplitData(0)
                            If PlayaSX = "F" Then
                                cmbAcSex.Text = "I'm a girl"
                            Else
                                cmbAcSex.Text = "I'm a boy"
                            End If
                            dtpAcDOB.Value = PlayaDB
                            cmbAcCunt.Text = PlayaCT


                            ' CalculateRank reads PlayaRK and PlayaEM, so it must run after both
                            ' are set above.
                            CalculateRank()

                            btnLog.Text = "Log me out"
                            ToolTip1.SetToolTip(btnLog, "Log out of ePlayaz")
                            ' The flags come from text fields by implicit conversion, so those
                            ' fields must read as Boolean values. PlayaZH feeds numACS below,
                            ' which throws if the value is outside the control's range. Setting
                            ' each checkbox fires its CheckedChanged handler, which writes the
                            ' same value back.
                            PlayaZA = SplitData(9)
                            PlayaZB = SplitData(10)
                            PlayaZC = SplitData(11)
                            PlayaZD = SplitData(12)
                            PlayaZE = SplitData(13)
                            PlayaZF = SplitData(14)
                            PlayaZG = SplitData(15)
                            PlayaZH = SplitData(16)
                            If PlayaZA = True Then
                                chkACS0.CheckState = CheckState.Checked
                            Else
                                chkACS0.CheckState = CheckState.Unchecked
                            End If
                            If PlayaZB = True Then
                                chkACS1.CheckState = CheckState.Checked
                            Else
                                chkACS1.CheckState = CheckState.Unchecked
                            End If
                            If PlayaZC = True Then
                                chkACS5.CheckState = CheckState.Checked
                            Else
                                chkACS5.CheckState = CheckState.Unchecked
                            End If
                            If PlayaZD = True Then
                                chkACS2.CheckState = CheckState.Checked
                            Else
                                chkACS2.CheckState = CheckState.Unchecked
                            End If
                            If PlayaZE = True Then
                                chkACS3.CheckState = CheckState.Checked
                            Else
                                chkACS3.CheckState = CheckState.Unchecked
                            End If
                            If PlayaZF = True Then
                                chkACS4.CheckState = CheckState.Checked
                            Else
                                chkACS4.CheckState = CheckState.Unchecked
                            End If
                            If PlayaZG = True Then
                                chkACS6.CheckState = CheckState.Checked
                            Else
                                chkACS6.CheckState = CheckState.Unchecked
                            End If
                            numACS.Value = PlayaZH

                            'LISTING FRIENDS
                            Try
                                ' Each name in the user's friends folder is "<friend id>^P" for a
                                ' pending request or "<friend id>^C" for a friend. Only the names
                                ' are read, not the file contents.
                                Dim FriendsRequest As FtpWebRequest = DirectCast(WebRequest.Create("ftp://ftp.bravevik.example/ePlay/playaz/" + PlayaEM + "/friends/"), FtpWebRequest)
                                FriendsRequest.Method = WebRequestMethods.Ftp.ListDirectory
                                FriendsRequest.Credentials = New NetworkCredential("upload@bravevik.example", "FTP_PASSWORD")
                                Dim FriendsResponse As FtpWebResponse = DirectCast(FriendsRequest.GetResponse, FtpWebResponse)
                                Dim FriendsStream As Stream = FriendsResponse.GetResponseStream
                                Dim FriendsReader As New StreamReader(FriendsStream, True)
                                Do While FriendsStream.CanRead 'this makes the while do until therer is nothing more to read
                                    Dim FriendEntry As String = FriendsReader.ReadLine() 'lol here we read the name of the files or folders
                                    If FriendEntry <> "." And FriendEntry <> ".." And FriendEntry <> "" Then
                                        lstFriends.Items.Add(FriendEntry)
                                    End If
                                Loop
                                FriendsStream.Close()
                                FriendsReader.Close()
                                FriendsResponse.Close()
                            Catch er As Exception
                                ' The error box appears only when lstTitles is empty. Otherwise
                                ' the failure is silent and lstFriends keeps whatever was read
                                ' before it.
                                If lstTitles.Items.Count = 0 Then MsgBox("Error retrieving friends data" & vbCr & "from the QuaraTec server !" & vbCr & vbCr & "Check your internet connection & firewall!", MsgBoxStyle.Exclamation, "QuaraTec server error:")
                            End Try

                            Dim itemc As Int32
                            Dim FriendRECORD As String

                            ' An entry with "P" after the caret becomes a row in the pending grid,
                            ' and any other entry is loaded as a friend through AddFriend. An
                            ' entry without a caret has no element 1, so the split lookup throws
                            ' outside any Try.
                            Do Until itemc = lstFriends.Items.Count
                                FriendRECORD = lstFriends.Items(itemc)
                                Dim SpliterFRNDz = Split(FriendRECORD, "^")
                                If SpliterFRNDz(1) = "P" Then
                                    ' The row is added before the download, so a failed download
                                    ' leaves that row blank.
                                    Dim PendRow As Int32 = dgvPendFrnd.Rows.Add()
                                    Try 'DOWNLOADING & READING PLAYER SETTINGS
                                        ' The requester's record is downloaded to cache\pend,
                                        ' deleted right after reading, and decrypted through the
                                        ' shared DND, which this overwrites.
                                        My.Computer.Network.DownloadFile("Ftp://ftp.bravevik.example/ePlay/playaz/" & Split(FriendRECORD, "^")(0) & "/reg.dat", Fldr & "cache\" & "pend", "upload@bravevik.example", "FTP_PASSWORD")
                                        Dim PendData As String = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & "pend")
                                        Kill(Fldr & "cache\" & "pend")
                                        DND = PendData
                                        Decrypt_settings()
                                        Dim SplitZF = Split(DND, "¬")
                                        ' Column 0 gets the requester's real name (field 2) and
                                        ' column 1 their id. ClickPendFriend reads column 1 to
                                        ' find the files to rename or delete.
                                        dgvPendFrnd.Item(0, PendRow).Value = SplitZF(2)
                                        dgvPendFrnd.Item(1, PendRow).Value = Split(FriendRECORD, "^")(0)
                                    Catch ex As Exception
                                        MsgBox("Error retrieving friends data" & vbCr & "from the QuaraTec server !" & vbCr & vbCr & "Check your internet connection & firewall!", MsgBoxStyle.Exclamation, "QuaraTec server error:")
                                    End Try
                                Else
                                    ' AddFriend takes its id from the shared FriendEM, so FriendEM
                                    ' is set for each entry before the call.
                                    FriendEM = Split(FriendRECORD, "^")(0)
                                    AddFriend()
                                End If
                                itemc = itemc + 1
                            Loop
                            'END OF FRIENDS

                            PlayaFRNDS = dgvFriends.Rows.Count

                            wwwPlaya.Navigate(New Uri("http://www.bravevik.example/quaratec/ePlay/playaz/" & PlayaSN))
                            tabsPlayaz.SelectTab(tabZhome)

                            ' This runs after the joined label was already set above, so it
                            ' changes PlayaJN only.
                            If PlayaSN = "PlayaFounder" Then PlayaJN = "Since the dawn of ePlay!"

                            'LISTING REMINDERS
                            lblStatus.Text = "Loading reminders..."
                            Application.DoEvents()
                            Try
                                ' Uses the same listing pattern as for friends, over the user's
                                ' reminders folder, where each name is a reminder file such as
                                ' "AUTO-<name>.rem".
                                Dim RemindersRequest As FtpWebRequest = DirectCast(WebRequest.Create("ftp://ftp.bravevik.example/ePlay/playaz/" + PlayaEM + "/reminders"), FtpWebRequest)
                                RemindersRequest.Method = WebRequestMethods.Ftp.ListDirectory
                                RemindersRequest.Credentials = New NetworkCredential("upload@bravevik.example", "FTP_PASSWORD")
                                Dim RemindersResponse As FtpWebResponse = DirectCast(RemindersRequest.GetResponse, FtpWebResponse)
                                Dim RemindersStream As Stream = RemindersResponse.GetResponseStream
                                Dim RemindersReader As New StreamReader(RemindersStream, True)
                                Do While RemindersStream.CanRead 'this makes the while do until there is nothing more to read
                                    Dim ReminderFile As String = RemindersReader.ReadLine() 'lol here we read the name of the files or folders
                                    If ReminderFile <> "." And ReminderFile <> ".." And ReminderFile <> "" Then
                                        lstRmndrs.Items.Add(ReminderFile)
                                    End If
                                Loop
                                RemindersStream.Close()
                                RemindersReader.Close()
                                RemindersResponse.Close()
                            Catch er As Exception
                                If lstTitles.Items.Count = 0 Then MsgBox("ePlay was unable to obtain your reminders!" & vbCr & "from the QuaraTec server !" & vbCr & vbCr & "Check your internet connection & firewall!", MsgBoxStyle.Exclamation, "QuaraTec server error:")
                            End Try

                            Dim Lister = 0

                            'PROCESSING REMINDERS & FILLING IN DATAGRIDVIEW
                            Dim ReadDataR As String
                            Dim DateCONV, DateCONVz As DateTime
                            ' Each listed file is downloaded to the same cache\minder path, parsed
                            ' as date^frequency^name^message into grid columns 0 to 3, and then
                            ' deleted. A failed download skips only that file, after clearing the
                            ' cache path, so the loop carries on.
                            Do Until Lister = lstRmndrs.Items.Count
                                Try
                                    My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/playaz/" + PlayaEM + "/reminders/" & lstRmndrs.Items.Item(Lister), Fldr & "cache\" & "minder", "upload@bravevik.example", "FTP_PASSWORD")
                                Catch ex As Exception
                                    MsgBox("The operation timed out connecting to reminders!" & vbCr & "Please check your internet connection!", MsgBoxStyle.Critical)
                                    ' This reminder is skipped; the rest are still read.
                                    If My.Computer.FileSystem.FileExists(Fldr & "cache\" & "minder") Then Kill(Fldr & "cache\" & "minder")
                                    Lister = Lister + 1
                                    Continue Do
                                End Try
                                ReadDataR = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & "minder") 'READ REMINDERS DATA
                                ' The date field is parsed into a DateTime with the current
                                ' culture. A file whose first field is not a date throws here,
                                ' outside the Try.
                                DateCONV = Split(ReadDataR, "^")(0)
                                dgvRemndrs.Rows.Add(DateCONV)
                                dgvRemndrs.Item(1, dgvRemndrs.Rows.Count - 1).Value = Split(ReadDataR, "^")(1)
                                dgvRemndrs.Item(2, dgvRemndrs.Rows.Count - 1).Value = Split(ReadDataR, "^")(2)
                                dgvRemndrs.Item(3, dgvRemndrs.Rows.Count - 1).Value = Split(ReadDataR, "^")(3)
                                Lister = Lister + 1
                                ' Sorting by Column74 after every add keeps the grid ordered; all
                                ' of the new row's cells are set by the time the sort runs.
                                dgvRemndrs.Sort(Column74, System.ComponentModel.ListSortDirection.Ascending)
                                Kill(Fldr & "cache\" & "minder")
                            Loop

                            'LOAD IN PUBLIC REMINDERS
                            If PlayaZF = True Then
                                ' Public reminders load only when the PlayaZF flag is set and the
                                ' country is exactly "United Kingdom". This block has no Try, so a
                                ' server failure throws out of the whole method. Its rows are
                                ' appended after the sort and are not sorted.
                                If PlayaCT = "United Kingdom" Then 'UK
                                    Dim PublicRequest As FtpWebRequest = DirectCast(WebRequest.Create("ftp://ftp.bravevik.example/ePlay/public/UK"), FtpWebRequest)
                                    PublicRequest.Method = WebRequestMethods.Ftp.ListDirectory
                                    PublicRequest.Credentials = New NetworkCredential("upload@bravevik.example", "FTP_PASSWORD")
                                    Dim PublicResponse As FtpWebResponse = DirectCast(PublicRequest.GetResponse, FtpWebResponse)
                                    Dim PublicStream As Stream = PublicResponse.GetResponseStream
                                    Dim PublicReader As New StreamReader(PublicStream, True)
                                    Do While PublicStream.CanRead 'this makes the while do until there is nothing more to read
                                        Dim PublicReminder As String = PublicReader.ReadLine() 'lol here we read the name of the files or folders
                                        If PublicReminder <> "." And PublicReminder <> ".." And PublicReminder <> "" Then
                                            My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/public/UK/" & PublicReminder, Fldr & "cache\" & "minder", "upload@bravevik.example", "FTP_PASSWORD")
                                            Dim ReadDataU As String = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & "minder") 'READ REMINDERS DATA
                                            DateCONVz = Split(ReadDataU, "^")(0)
                                            dgvRemndrs.Rows.Add(DateCONVz)
                                            dgvRemndrs.Item(1, dgvRemndrs.Rows.Count - 1).Value = Split(ReadDataU, "^")(1)
                                            dgvRemndrs.Item(2, dgvRemndrs.Rows.Count - 1).Value = Split(ReadDataU, "^")(2)
                                            dgvRemndrs.Item(3, dgvRemndrs.Rows.Count - 1).Value = Split(ReadDataU, "^")(3)
                                            Kill(Fldr & "cache\" & "minder")
                                        End If
                                    Loop
                                    PublicStream.Close()
                                    PublicReader.Close()
                                    PublicResponse.Close()
                                End If
                            End If
                            'END RMNDR

                            lblStatus.Text = "Ready"

                            'PENDING FRIENDS
                            If dgvPendFrnd.Rows.Count > 0 Then
                                ' Only a No answer leaves the view where it is; Yes switches to
                                ' the friends tab.
                                Dim Answer = MsgBox("You have pending friend request(s)!" & vbCr & "Would you like to go there now?", MsgBoxStyle.YesNo, "ePlay™: ePlayaz")
                                If Answer <> MsgBoxResult.No Then
                                    tabs.SelectTab(tabPlayaz)
                                    tabsPlayaz.SelectTab(tabZfriends)
                                End If
                            End If
                        End If

                    Else
                        lblStatus.Text = "Login failed:  Invalid password!"
                        lblPlayaStat.Text = "ePlayaz: Offline"
                        Kill(Fldr & txtLog1.Text)
                        MsgBox("Unable to log in to ePlayaz !" & vbCr & vbCr & "Incorrect password !", MsgBoxStyle.Exclamation)
                        Failed = True
                    End If
                End If
            Else
                MsgBox("You must complete all fields to log in!", MsgBoxStyle.Exclamation)
            End If
        Else
            'DISCONNECT
            PlayaOL = False
            ' Logout removes the account tabs and every friend, request and reminder, so a later
            ' login starts empty; the charts tab stays.
            lblPlayaStat.Text = "ePlayaz: Offline"
            btnLog.Text = "Log me in"
            ToolTip1.SetToolTip(btnLog, "Log in to ePlayaz")
            tabsPlayaz.TabPages.Remove(tabZacc)
            tabsPlayaz.TabPages.Remove(tabZfriends)
            tabsPlayaz.TabPages.Remove(tabZsets)
            tabsPlayaz.TabPages.Remove(tabZhome)
            tabsPlayaz.TabPages.Remove(tabZRmndr)

            ' The count is taken first because Rows.Count shrinks as rows are removed. With 3
            ' rows, the loop removes row 0 three times and stops at i = 3; the pending and
            ' reminder grids use the same pattern.
            Dim i As Int32 = 0
            Dim c As Int32 = dgvFriends.Rows.Count
            Do Until i = c
                dgvFriends.Rows.RemoveAt(0)
                i = i + 1
            Loop
            lstFriends.Items.Clear()
            i = 0
            c = dgvPendFrnd.Rows.Count
            Do Until i = c
                dgvPendFrnd.Rows.RemoveAt(0)
                i = i + 1
            Loop
            i = 0
            c = dgvRemndrs.Rows.Count
            Do Until i = c
                dgvRemndrs.Rows.RemoveAt(0)
                i = i + 1
            Loop
            lstRmndrs.Items.Clear()
        End If

        prgStatus.Style = ProgressBarStyle.Continuous
    End Sub
    ''' <summary>
    ''' Sets PlayaRK and its title, and enables the extra settings controls only for ranks above 7.
    ''' Ranks 8 and up are kept as stored, while lower ones are recomputed from the watch count in
    ''' the user's "enum" file.
    ''' </summary>
    Private Sub CalculateRank()
        If PlayaRK < 8 Then
            PlayaRK = 1
            Try
                If My.Computer.FileSystem.FileExists(Fldr & "cache\" & "enum") Then
                    Kill(Fldr & "cache\" & "enum")
                End If
                ' The Catch is empty, so a failed download or read leaves WatchCount with its
                ' previous value, and the rank is computed from that value.
                My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/playaz/" & PlayaEM & "/enum", Fldr & "cache\" & "enum", "upload@bravevik.example", "FTP_PASSWORD")
                WatchCount = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & "enum")
            Catch ex As Exception

            End Try
            ' This also clears a partial download that left the file behind.
            If My.Computer.FileSystem.FileExists(Fldr & "cache\" & "enum") Then
                Kill(Fldr & "cache\" & "enum")
            End If
            ' The checks run from the lowest threshold to the highest and each later match
            ' overrides, so the last threshold passed wins. A count of 250 passes 49, 99, 149 and
            ' 199 but not 299, giving 4, "Devotee"; counts of 49 or less stay at 1. No count gives
            ' 7.
            If WatchCount > 49 Then
                PlayaRK = 1
            End If
            If WatchCount > 99 Then
                PlayaRK = 2
            End If
            If WatchCount > 149 Then
                PlayaRK = 3
            End If
            If WatchCount > 199 Then
                PlayaRK = 4
            End If
            If WatchCount > 299 Then
                PlayaRK = 5
            End If
            If WatchCount > 499 Then
                PlayaRK = 6
            End If
        End If
        ' Each rank from 1 to 10 has a title, with 9 and 10 both "Administrator". Any other value
        ' leaves PlayaRKt as it was.
        If PlayaRK = 1 Then
            PlayaRKt = "Newbie"
        End If
        If PlayaRK = 2 Then
            PlayaRKt = "Novice"
        End If
        If PlayaRK = 3 Then
            PlayaRKt = "Enthusiast"
        End If
        If PlayaRK = 4 Then
            PlayaRKt = "Devotee"
        End If
        If PlayaRK = 5 Then
            PlayaRKt = "Expert"
        End If
        If PlayaRK = 6 Then
            PlayaRKt = "Fanatic"
        End If
        If PlayaRK = 7 Then
            PlayaRKt = "Overlord"
        End If
        If PlayaRK = 8 Then
            PlayaRKt = "★ V I P ★"
        End If
        If PlayaRK = 9 Then
            PlayaRKt = "Administrator"
        End If
        If PlayaRK = 10 Then
            PlayaRKt = "Administrator"
        End If
        lblAcRank.Text = "Your ePlaya rank: " & PlayaRKt
        ' Only ranks 8 and above get the chkACS5 and chkACS6 flags, the two buttons and numACS.
        ' For every other rank they are disabled, so an earlier higher-ranked login does not leave
        ' them enabled.
        If PlayaRK > 7 Then
            chkACS5.Enabled = True
            chkACS6.Enabled = True
            btnACS0.Enabled = True
            btnACS1.Enabled = True
            numACS.Enabled = True
        Else
            chkACS5.Enabled = False
            chkACS6.Enabled = False
            btnACS0.Enabled = False
            btnACS1.Enabled = False
            numACS.Enabled = False
        End If
    End Sub
End Class
