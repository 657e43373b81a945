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
        prgStatus.Style = ProgressBarStyle.Marquee
        txtLog1.Text = txtLog1.Text.ToLower

        'CONNECTING PHASE
        Dim PlayerOLCount As Int32
        Dim Failed As Boolean
        Dim Fail001 As Exception

        If PlayaOL = False Then
            Failed = False
            If txtLog1.Text <> "" Then PlayerOLCount = PlayerOLCount + 1
            If txtLog2.Text <> "" Then PlayerOLCount = PlayerOLCount + 1
            'CONNECTION ATTEMPT
            If PlayerOLCount = 2 Then
                lblPlayaStat.Text = "ePlayaz: Connecting"
                lblStatus.Text = "Logging in to ePlayaz..."
                Application.DoEvents()
                If My.Computer.FileSystem.FileExists(Fldr & txtLog1.Text) = True Then Kill(Fldr & txtLog1.Text)
                Try
                    My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/playaz/" & txtLog1.Text.ToLower & "/reg.dat", Fldr & txtLog1.Text, "upload@bravevik.example", "FTP_PASSWORD")
                Catch Fail001
                    lblStatus.Text = "Login failed! - Account not found"
                    lblPlayaStat.Text = "ePlayaz: Offline"
                    MsgBox("Unable to log in to ePlayaz !" & vbCr & vbCr & "Account not found on server !", MsgBoxStyle.Critical)
                    Failed = True
                End Try

                If Failed = False Then
                    PlayaChEm = txtLog1.Text.ToLower
                    Dim File006 As String = My.Computer.FileSystem.ReadAllText(Fldr & txtLog1.Text)
                    DND = File006
                    Decrypt_settings()
                    Dim SplitData = Split(DND, "¬")
                    Dim PhotoY As String = SplitData(0)
                    PlayaPW = PhotoY
                    PlayaChPw = PhotoY
                    If PhotoY = txtLog2.Text Then
                        Kill(Fldr & txtLog1.Text)
                        Dim SplitData2 = Split(DND, "¬")
                        PlayaSN = SplitData2(1)
                        lblPlayaStat.Text = "ePlaya: " & PlayaSN

                        Dim SplitData3 = Split(DND, "¬")
                        PlayaRK = SplitData3(5)
                        If PlayaRK = "0" Then
                            lblStatus.Text = "User is banned!"
                            lblPlayaStat.Text = "ePlayaz: Banned"
                            MsgBox("This account has been banned from ePlay !")
                            Failed = True
                        Else

                            PlayaOL = True
                            tabsPlayaz.TabPages.Remove(tabZcharts)
                            tabsPlayaz.TabPages.Add(tabZhome)
                            tabsPlayaz.TabPages.Add(tabZacc)
                            tabsPlayaz.TabPages.Add(tabZsets)
                            tabsPlayaz.TabPages.Add(tabZfriends)
                            tabsPlayaz.TabPages.Add(tabZRmndr)
                            tabsPlayaz.TabPages.Add(tabZcharts)


                            PlayaEM = txtLog1.Text


                            txtAcEmail.Text = PlayaEM
                            PlayaChEm = PlayaEM
                            txtAcSname.Text = PlayaSN
                            Dim SplitData8 = Split(DND, "¬")
                            PlayaRN = SplitData8(2)
                            Dim SplitData9 = Split(DND, "¬")
                            PlayaSX = SplitData9(3)
                            Dim SplitData10 = Split(DND, "¬")
                            PlayaDB = SplitData10(4)
                            Dim SplitData11 = Split(DND, "¬")
                            PlayaCT = SplitData11(6)
                            Dim SplitData12 = Split(DND, "¬")
                            lblACjoined.Text = "Joined: " & SplitData12(8)
                            Dim SplitData13 = Split(DND, "¬")
                            PlayaJN = SplitData13(8)
                            txtAcRname.Text = PlayaRN
                            Dim SplitData15 = Split(DND, "¬")
                            txtAcPword.Text = SplitData15(0)
                            If PlayaSX = "F" Then
                                cmbAcSex.Text = "I'm a girl"
                            Else
                                cmbAcSex.Text = "I'm a boy"
                            End If
                            dtpAcDOB.Value = PlayaDB
                            cmbAcCunt.Text = PlayaCT


                            CalculateRank()

                            btnLog.Text = "Log me out"
                            ToolTip1.SetToolTip(btnLog, "Log out of ePlayaz")
                            Dim SplitData14 = Split(DND, "¬")
                            PlayaZA = SplitData14(9)
                            Dim SplitData16 = Split(DND, "¬")
                            PlayaZB = SplitData16(10)
                            Dim SplitData17 = Split(DND, "¬")
                            PlayaZC = SplitData17(11)
                            Dim SplitData18 = Split(DND, "¬")
                            PlayaZD = SplitData18(12)
                            Dim SplitData19 = Split(DND, "¬")
                            PlayaZE = SplitData19(13)
                            Dim SplitData20 = Split(DND, "¬")
                            PlayaZF = SplitData20(14)
                            Dim SplitData21 = Split(DND, "¬")
                            PlayaZG = SplitData21(15)
                            Dim SplitData22 = Split(DND, "¬")
                            PlayaZH = SplitData22(16)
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
                                Dim ddaz As FtpWebRequest = DirectCast(WebRequest.Create("ftp://ftp.bravevik.example/ePlay/playaz/" + PlayaEM + "/friends/"), FtpWebRequest)
                                ddaz.Method = WebRequestMethods.Ftp.ListDirectory
                                ddaz.Credentials = New NetworkCredential("upload@bravevik.example", "FTP_PASSWORD")
                                Dim daz As FtpWebResponse = DirectCast(ddaz.GetResponse, FtpWebResponse)
                                Dim bard As Stream = daz.GetResponseStream
                                Dim fan As New StreamReader(bard, True)
                                Do While bard.CanRead 'this makes the while do until therer is nothing more to read
                                    Dim fang As String = fan.ReadLine() 'lol here we read the name of the files or folders
                                    If fang <> "." And fang <> ".." And fang <> "" Then
                                        lstFriends.Items.Add(fang)
                                    End If
                                Loop
                                bard.Close()
                                fan.Close()
                                daz.Close()
                            Catch er As Exception
                                If lstTitles.Items.Count = 0 Then MsgBox("Error retrieving friends data" & vbCr & "from the QuaraTec server !" & vbCr & vbCr & "Check your internet connection & firewall!", MsgBoxStyle.Exclamation, "QuaraTec server error:")
                            End Try

                            Dim itemc As Int32
                            Dim FriendRECORD As String

                            Do Until itemc = lstFriends.Items.Count
                                FriendRECORD = lstFriends.Items(itemc)
                                Dim SpliterFRNDz = Split(FriendRECORD, "^")
                                If SpliterFRNDz(1) = "P" Then
                                    Dim PendRow As Int32 = dgvPendFrnd.Rows.Add()
                                    Try 'DOWNLOADING & READING PLAYER SETTINGS
                                        My.Computer.Network.DownloadFile("Ftp://ftp.bravevik.example/ePlay/playaz/" & Split(FriendRECORD, "^")(0) & "/reg.dat", Fldr & "cache\" & "pend", "upload@bravevik.example", "FTP_PASSWORD")
                                        Dim File018 As String = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & "pend")
                                        Kill(Fldr & "cache\" & "pend")
                                        DND = File018
                                        Decrypt_settings()
                                        Dim SplitZF = Split(DND, "¬")
                                        dgvPendFrnd.Item(0, PendRow).Value = SplitZF(2)
                                        dgvPendFrnd.Item(1, PendRow).Value = Split(FriendRECORD, "^")(0)
                                    Catch Fail022 As Exception
                                        MsgBox("Error retrieving friends data" & vbCr & "from the QuaraTec server !" & vbCr & vbCr & "Check your internet connection & firewall!", MsgBoxStyle.Exclamation, "QuaraTec server error:")
                                    End Try
                                Else
                                    TempCast = Split(FriendRECORD, "^")(0)
                                    AddFriend()
                                End If
                                itemc = itemc + 1
                            Loop
                            'END OF FRIENDS

                            PlayaFRNDS = dgvFriends.Rows.Count

                            Dim StringBuilder0 As String
                            StringBuilder0 = "http://www.bravevik.example/quaratec/ePlay/playaz/" & PlayaSN
                            wwwPlaya.Navigate(New Uri(StringBuilder0))
                            tabsPlayaz.SelectTab(tabZhome)

                            If PlayaSN = "PlayaFounder" Then PlayaJN = "Since the dawn of ePlay!"

                            'LISTING REMINDERS
                            lblStatus.Text = "Loading reminders..."
                            Application.DoEvents()
                            Try
                                Dim dddx As FtpWebRequest = DirectCast(WebRequest.Create("ftp://ftp.bravevik.example/ePlay/playaz/" + PlayaEM + "/reminders"), FtpWebRequest)
                                dddx.Method = WebRequestMethods.Ftp.ListDirectory
                                dddx.Credentials = New NetworkCredential("upload@bravevik.example", "FTP_PASSWORD")
                                Dim radio As FtpWebResponse = DirectCast(dddx.GetResponse, FtpWebResponse)
                                Dim kil As Stream = radio.GetResponseStream
                                Dim defj As New StreamReader(kil, True)
                                Do While kil.CanRead 'this makes the while do until there is nothing more to read
                                    Dim jefd As Object = defj.ReadLine() 'lol here we read the name of the files or folders
                                    If jefd <> "." And jefd <> ".." And jefd <> "" Then
                                        lstRmndrs.Items.Add(jefd)
                                    End If
                                Loop
                                kil.Close()
                                defj.Close()
                                radio.Close()
                            Catch er As Exception
                                If lstTitles.Items.Count = 0 Then MsgBox("ePlay was unable to obtain your reminders!" & vbCr & "from the QuaraTec server !" & vbCr & vbCr & "Check your internet connection & firewall!", MsgBoxStyle.Exclamation, "QuaraTec server error:")
                            End Try

                            Dim Lister = 0

                            'PROCESSING REMINDERS & FILLING IN DATAGRIDVIEW
                            Dim ReadDataR As String
                            Dim DateCONV, DateCONVz As DateTime
                            Do Until Lister = lstRmndrs.Items.Count
                                Try
                                    My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/playaz/" + PlayaEM + "/reminders/" & lstRmndrs.Items.Item(Lister), Fldr & "cache\" & "minder", "upload@bravevik.example", "FTP_PASSWORD")
                                Catch FailD As Exception
                                    MsgBox("The operation timed out connecting to reminders!" & vbCr & "Please check your internet connection!", MsgBoxStyle.Critical)
                                    ' This reminder is skipped; the rest are still read.
                                    If My.Computer.FileSystem.FileExists(Fldr & "cache\" & "minder") Then Kill(Fldr & "cache\" & "minder")
                                    Lister = Lister + 1
                                    Continue Do
                                End Try
                                ReadDataR = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & "minder") 'READ REMINDERS DATA
                                DateCONV = Split(ReadDataR, "^")(0)
                                dgvRemndrs.Rows.Add(DateCONV)
                                dgvRemndrs.Item(1, dgvRemndrs.Rows.Count - 1).Value = Split(ReadDataR, "^")(1)
                                dgvRemndrs.Item(2, dgvRemndrs.Rows.Count - 1).Value = Split(ReadDataR, "^")(2)
                                dgvRemndrs.Item(3, dgvRemndrs.Rows.Count - 1).Value = Split(ReadDataR, "^")(3)
                                Lister = Lister + 1
                                dgvRemndrs.Sort(Column74, System.ComponentModel.ListSortDirection.Ascending)
                                Kill(Fldr & "cache\" & "minder")
                            Loop

                            'LOAD IN PUBLIC REMINDERS
                            If PlayaZF = True Then
                                If PlayaCT = "United Kingdom" Then 'UK
                                    Dim dddzg As FtpWebRequest = DirectCast(WebRequest.Create("ftp://ftp.bravevik.example/ePlay/public/UK"), FtpWebRequest)
                                    dddzg.Method = WebRequestMethods.Ftp.ListDirectory
                                    dddzg.Credentials = New NetworkCredential("upload@bravevik.example", "FTP_PASSWORD")
                                    Dim raddzio As FtpWebResponse = DirectCast(dddzg.GetResponse, FtpWebResponse)
                                    Dim kidd As Stream = raddzio.GetResponseStream
                                    Dim defjdd As New StreamReader(kidd, True)
                                    Do While kidd.CanRead 'this makes the while do until there is nothing more to read
                                        Dim jefddd As Object = defjdd.ReadLine() 'lol here we read the name of the files or folders
                                        If jefddd <> "." And jefddd <> ".." And jefddd <> "" Then
                                            My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/public/UK/" & jefddd, Fldr & "cache\" & "minder", "upload@bravevik.example", "FTP_PASSWORD")
                                            Dim ReadDataU As String = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & "minder") 'READ REMINDERS DATA
                                            DateCONVz = Split(ReadDataU, "^")(0)
                                            dgvRemndrs.Rows.Add(DateCONVz)
                                            dgvRemndrs.Item(1, dgvRemndrs.Rows.Count - 1).Value = Split(ReadDataU, "^")(1)
                                            dgvRemndrs.Item(2, dgvRemndrs.Rows.Count - 1).Value = Split(ReadDataU, "^")(2)
                                            dgvRemndrs.Item(3, dgvRemndrs.Rows.Count - 1).Value = Split(ReadDataU, "^")(3)
                                            Kill(Fldr & "cache\" & "minder")
                                        End If
                                    Loop
                                    kidd.Close()
                                    defjdd.Close()
                                    raddzio.Close()
                                End If
                            End If
                            'END RMNDR

                            lblStatus.Text = "Ready"

                            'PENDING FRIENDS
                            If dgvPendFrnd.Rows.Count > 0 Then
                                Dim ooo = MsgBox("You have pending friend request(s)!" & vbCr & "Would you like to go there now?", MsgBoxStyle.YesNo, "ePlay™: ePlayaz")
                                If ooo <> MsgBoxResult.No Then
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
            lblPlayaStat.Text = "ePlayaz: Offline"
            btnLog.Text = "Log me in"
            ToolTip1.SetToolTip(btnLog, "Log in to ePlayaz")
            tabsPlayaz.TabPages.Remove(tabZacc)
            tabsPlayaz.TabPages.Remove(tabZfriends)
            tabsPlayaz.TabPages.Remove(tabZsets)
            tabsPlayaz.TabPages.Remove(tabZhome)
            tabsPlayaz.TabPages.Remove(tabZRmndr)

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
    Private Sub CalculateRank()
        If PlayaRK < 8 Then
            PlayaRK = 1
            Try
                If My.Computer.FileSystem.FileExists(Fldr & "cache\" & "enum") Then
                    Kill(Fldr & "cache\" & "enum")
                End If
                My.Computer.Network.DownloadFile("ftp://ftp.bravevik.example/ePlay/playaz/" & PlayaEM & "/enum", Fldr & "cache\" & "enum", "upload@bravevik.example", "FTP_PASSWORD")
                Dim SplitData001 As Int32 = My.Computer.FileSystem.ReadAllText(Fldr & "cache\" & "enum")
                WatchCount = SplitData001
            Catch fail23D As Exception

            End Try
            If My.Computer.FileSystem.FileExists(Fldr & "cache\" & "enum") Then
                Kill(Fldr & "cache\" & "enum")
            End If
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
