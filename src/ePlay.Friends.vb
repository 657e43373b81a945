Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

#Region "FRIENDS"
    ''' <summary>
    ''' Handles a click in the pending-requests grid. Column 0 holds the requester's display name
    ''' and column 1 their id, which names both their server folder and the entry in this user's
    ''' friends folder. Column 2 accepts the request, column 3 rejects it, and other columns do
    ''' nothing. Neither branch catches exceptions, so a failed FTP or mail call leaves the later
    ''' steps undone and the exception escapes the handler.
    ''' </summary>
    Private Sub ClickPendFriend(ByVal buttonClick As System.Windows.Forms.DataGridViewCellEventArgs)
        If buttonClick.ColumnIndex = 2 Then 'OK
            lblStatus.Text = "Adding friend: " & dgvPendFrnd(0, buttonClick.RowIndex).Value
            ' Lets the form repaint the status text before the blocking FTP calls below hold the
            ' UI thread.
            Application.DoEvents()

            Dim FND As String

            FND = dgvPendFrnd(1, buttonClick.RowIndex).Value

            ' The request state lives in the file name: "<id>^P" is pending and "<id>^C" is
            ' confirmed. The login listing loads anything whose suffix is not P through AddFriend,
            ' so this rename makes the person load as a friend from then on. If the ^P file is
            ' missing, GetResponse throws and nothing below runs.
            Dim requestP As System.Net.FtpWebRequest = DirectCast(Net.WebRequest.Create("ftp://ftp.files-host.example/ePlay/playaz/" & PlayaEM & "/friends/" & FND & "^P"), System.Net.FtpWebRequest)
            requestP.Method = Net.WebRequestMethods.Ftp.Rename
            requestP.RenameTo = FND & "^C"

            requestP.Credentials = New Net.NetworkCredential("upload@files-host.example", "<ftp-password>")

            ' Nothing in the response is used, only the fact that it succeeded, so it is closed at
            ' once to free the FTP connection.
            Dim responseP = DirectCast(requestP.GetResponse, System.Net.FtpWebResponse)
            responseP.Close()

            ' The grid row is dropped only after the server rename went through, so the grid and
            ' the server stay in step.
            dgvPendFrnd.Rows.RemoveAt(buttonClick.RowIndex)

            ' This is the friend's side of the link: a one-character file named "<this user's
            ' id>^C" goes into the friend's friends folder. Folder listings read only file names,
            ' so the "C" content is filler. The local copy is written, uploaded and deleted
            ' through the same cache path.
            My.Computer.FileSystem.WriteAllText(Fldr & "cache\fc", "C", False)
            My.Computer.Network.UploadFile(Fldr & "cache\fc", "ftp://ftp.files-host.example/ePlay/playaz/" & FND & "/friends/" & PlayaEM & "^C", "upload@files-host.example", "<ftp-password>")
            Kill(Fldr & "cache\fc")

            ' Fetches the friend's registration record so the new row can be filled from the same
            ' fields AddFriend uses.
            My.Computer.Network.DownloadFile("ftp://ftp.files-host.example/ePlay/playaz/" & FND & "/reg.dat", Fldr & "cache\friend.dat", "upload@files-host.example", "<ftp-password>")

            ' DND is shared form state. Decrypt_settings runs on it before the split, and
            ' SendFriendAddMail later reads its fields 1 and 2 for the greeting, so nothing may
            ' reload DND between here and that call.
            DND = My.Computer.FileSystem.ReadAllText(Fldr & "cache\friend.dat")
            Decrypt_settings()


            ' Record fields map to grid columns as 1→0, 2→1, 3→2, 4→3 (the date) and 5→6, with the
            ' id in column 5. The login code reads the same field 1 as the screen name and field 5
            ' as the rank.
            dgvFriends.Rows.Add(New [Object]() {DND.Split("¬"c)(1)})
            dgvFriends(1, dgvFriends.Rows.Count - 1).Value = DND.Split("¬"c)(2)
            dgvFriends(2, dgvFriends.Rows.Count - 1).Value = DND.Split("¬"c)(3)

            ' Field 4 becomes a Date by implicit conversion, which parses with the current
            ' culture. Text it cannot read throws an InvalidCastException here, after the row has
            ' already been added.
            Dim DOB As Date = DND.Split("¬"c)(4)
            dgvFriends(3, dgvFriends.Rows.Count - 1).Value = DOB.ToShortDateString
            ' Column 5 is the key ClickFriend later uses to remove this friend and to build the
            ' mailto link.
            dgvFriends(5, dgvFriends.Rows.Count - 1).Value = FND
            dgvFriends(6, dgvFriends.Rows.Count - 1).Value = DND.Split("¬"c)(5)

            ' The Rows.Count - 1 indexing above relies on the new row still being last, so every
            ' cell must be set before this sort moves it.
            dgvFriends.Sort(Me.Column70, System.ComponentModel.ListSortDirection.Descending)

            'AUTO REMINDERS 
            Dim fname As String = DND.Split("¬"c)(1)
            ' Reminder files use the layout date^frequency^name^message, the same one
            ' btnRemAdd_Click writes and the login loader splits. For a friend "Sam" born on 4
            ' March 1990, with a day-first culture, the text is "04/03/1990^Annual^AUTO-Sam^Sam's
            ' birthday".
            My.Computer.FileSystem.WriteAllText(Fldr & "cache\AUTO-" & fname & ".rem", DOB.ToShortDateString & "^Annual^AUTO-" & fname & "^" & fname & "'s birthday", False)
            ' The server name is the reminder name plus ".rem", which matches what ClickRmndr
            ' rebuilds from grid column 2 when it deletes a reminder.
            My.Computer.Network.UploadFile(Fldr & "cache\AUTO-" & fname & ".rem", "ftp://ftp.files-host.example/ePlay/playaz/" & PlayaEM & "/reminders/AUTO-" & fname & ".rem", "upload@files-host.example", "<ftp-password>")
            ' The grid row mirrors the uploaded file so the reminder shows now rather than at the
            ' next login.
            dgvRemndrs.Rows.Add(New [Object]() {DOB.ToShortDateString})
            dgvRemndrs(1, dgvRemndrs.Rows.Count - 1).Value = "Annual"
            dgvRemndrs(2, dgvRemndrs.Rows.Count - 1).Value = "AUTO-" & fname
            dgvRemndrs(3, dgvRemndrs.Rows.Count - 1).Value = fname & "'s birthday"

            Kill(Fldr & "cache\AUTO-" & fname & ".rem")

            ' This is the mirror image of the reminder above: this user's birthday, built from
            ' PlayaDB and PlayaSN, goes into the friend's reminders folder, so both sides get an
            ' annual reminder. It is not added to the local grid because it belongs to the friend.
            My.Computer.FileSystem.WriteAllText(Fldr & "cache\AUTO-" & PlayaSN & ".rem", PlayaDB.ToShortDateString & "^Annual^AUTO-" & PlayaSN & "^" & PlayaSN & "'s birthday", False)
            My.Computer.Network.UploadFile(Fldr & "cache\AUTO-" & PlayaSN & ".rem", "ftp://ftp.files-host.example/ePlay/playaz/" & FND & "/reminders/AUTO-" & PlayaSN & ".rem", "upload@files-host.example", "<ftp-password>")
            Kill(Fldr & "cache\AUTO-" & PlayaSN & ".rem")

            ' SendFriendAddMail addresses its message to FriendEM, so FriendEM must hold the new
            ' friend's id before that call.
            FriendEM = FND

            ' Deleting the cache file does not touch DND, which still holds the decrypted record
            ' the mail body reads.
            Kill(Fldr & "cache\friend.dat")

            'DONE - FINAL MESSAGE
            SendFriendAddMail()

            ' Kept in step with the grid so the friends count includes the new row.
            PlayaFRNDS = dgvFriends.Rows.Count

            lblStatus.Text = "Ready"

        End If

        ' Rejecting only deletes this user's "<id>^P" file. Nothing is written to the requester's
        ' folder and no mail is sent.
        If buttonClick.ColumnIndex = 3 Then ' REMOVE
            lblStatus.Text = "Rejecting: " & dgvPendFrnd(0, buttonClick.RowIndex).Value
            Application.DoEvents()

            Dim FND As String
            FND = dgvPendFrnd(1, buttonClick.RowIndex).Value

            Dim requestP As System.Net.FtpWebRequest = DirectCast(Net.WebRequest.Create("ftp://ftp.files-host.example/ePlay/playaz/" & PlayaEM & "/friends/" & FND & "^P"), System.Net.FtpWebRequest)
            requestP.Method = Net.WebRequestMethods.Ftp.DeleteFile

            requestP.Credentials = New Net.NetworkCredential("upload@files-host.example", "<ftp-password>")

            Dim responseP = DirectCast(requestP.GetResponse, System.Net.FtpWebResponse)
            responseP.Close()

            dgvPendFrnd.Rows.RemoveAt(buttonClick.RowIndex)

            PlayaFRNDS = dgvFriends.Rows.Count

            lblStatus.Text = "Ready"

        End If

    End Sub
    ''' <summary>
    ''' Handles clicks in the friends grid: column 4 removes the friend, column 7 opens a mail to
    ''' them, and other columns are ignored. Removal works on "^C" files, so it applies to confirmed
    ''' friends as loaded by AddFriend or ClickPendFriend.
    ''' </summary>
    Private Sub ClickFriend(ByVal buttonClick As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim Answer As Integer
        If buttonClick.ColumnIndex = 4 Then ' REMOVE
            ' With this style MsgBox returns Yes or No. Only No stops, so Yes goes on to the
            ' removal.
            Answer = MsgBox("OUCH! - This will remove " & dgvFriends(0, buttonClick.RowIndex).Value & " as a friend!" & vbCr & "Are you sure you want to do that?", MsgBoxStyle.YesNo, "ePlay™: ePlayaz")
            If Answer = MsgBoxResult.No Then Exit Sub
            lblStatus.Text = "Respectfully removing: " & dgvFriends(1, buttonClick.RowIndex).Value
            Application.DoEvents()

            Dim FND As String
            ' Column 5 holds the friend's id, which names both their folder and the file in this
            ' user's friends folder.
            FND = dgvFriends(5, buttonClick.RowIndex).Value

            '1ST REMOVE FROM FRIEND PROFILE
            Dim requestP As System.Net.FtpWebRequest = DirectCast(Net.WebRequest.Create("ftp://ftp.files-host.example/ePlay/playaz/" & PlayaEM & "/friends/" & FND & "^C"), System.Net.FtpWebRequest)
            ' Deleting "<id>^C" from this user's folder means AddFriend is no longer called for
            ' this person at login. If the delete fails, GetResponse throws before the row is
            ' removed, so the grid still shows the friend.
            requestP.Method = Net.WebRequestMethods.Ftp.DeleteFile

            requestP.Credentials = New Net.NetworkCredential("upload@files-host.example", "<ftp-password>")

            Dim responseP = DirectCast(requestP.GetResponse, System.Net.FtpWebResponse)
            responseP.Close()

            '3RD ASK IF THEY WANT TO BE REMOVE
            Answer = MsgBox(dgvFriends(0, buttonClick.RowIndex).Value & " was removed from your friends!" & vbCr & "Do you want to be removed from their profile too?" & vbCr & vbCr & "Note: If you answer yes, an e-mail will be sent too!", MsgBoxStyle.YesNo, "ePlay™: ePlayaz")
            '2ND IF YES REMOVE FRIEND
            If Answer <> MsgBoxResult.No Then
                ' Runs only with the user's consent. Otherwise the friend's folder keeps "<this
                ' user's id>^C" and the link stays one-sided.
                Dim requestD As System.Net.FtpWebRequest = DirectCast(Net.WebRequest.Create("ftp://ftp.files-host.example/ePlay/playaz/" & FND & "/friends/" & PlayaEM & "^C"), System.Net.FtpWebRequest)
                requestD.Method = Net.WebRequestMethods.Ftp.DeleteFile

                requestD.Credentials = New Net.NetworkCredential("upload@files-host.example", "<ftp-password>")

                Dim responseD = DirectCast(requestD.GetResponse, System.Net.FtpWebResponse)
                responseD.Close()

                '4TH IF YES MAIL FRIEND
                FriendEM = FND
                ' The mail goes to FriendEM, set just above. No record of the friend is loaded in
                ' this path, so the greeting uses the id.
                SendFriendRemMail()

            End If

            ' The row is removed last, after every server call, so an exception above leaves the
            ' row in place.
            dgvFriends.Rows.RemoveAt(buttonClick.RowIndex)
            PlayaFRNDS = dgvFriends.Rows.Count
            lblStatus.Text = "Ready"
        End If

        If buttonClick.ColumnIndex = 7 Then ' MAIL
            ' Process.Start hands the mailto URI to whatever mail program the system has
            ' registered.
            Process.Start("mailto:" & dgvFriends(5, buttonClick.RowIndex).Value)
        End If

    End Sub
    ''' <summary>
    ''' Loads one confirmed friend into the grid; the caller must set FriendEM first, as the login
    ''' loop does for each entry without a "P" suffix. Any failure is caught and shown in the status
    ''' bar. Cells already filled stay, so a record that fails after Rows.Add leaves a partial row.
    ''' </summary>
    Private Sub AddFriend()
        Dim DOB As Date
        Try
            My.Computer.Network.DownloadFile("ftp://ftp.files-host.example/ePlay/playaz/" & FriendEM & "/reg.dat", Fldr & "cache\friend.dat", "upload@files-host.example", "<ftp-password>")

            DND = My.Computer.FileSystem.ReadAllText(Fldr & "cache\friend.dat")
            ' DND is overwritten here, so a caller that still needs an earlier DND value must read
            ' it before calling.
            Decrypt_settings()


            dgvFriends.Rows.Add(New [Object]() {DND.Split("¬"c)(1)})
            dgvFriends(1, dgvFriends.Rows.Count - 1).Value = DND.Split("¬"c)(2)
            dgvFriends(2, dgvFriends.Rows.Count - 1).Value = DND.Split("¬"c)(3)


            DOB = DND.Split("¬"c)(4)
            dgvFriends(3, dgvFriends.Rows.Count - 1).Value = DOB.ToShortDateString
            dgvFriends(5, dgvFriends.Rows.Count - 1).Value = FriendEM
            dgvFriends(6, dgvFriends.Rows.Count - 1).Value = DND.Split("¬"c)(5)

            ' The same ordering rule as in ClickPendFriend applies: the last-row indexing must
            ' finish before the sort moves the row.
            dgvFriends.Sort(Me.Column70, System.ComponentModel.ListSortDirection.Descending)

            Kill(Fldr & "cache\friend.dat")

        Catch ex As Exception
            lblStatus.Text = "Error connecting with: " & FriendEM
            ' The download may fail before the file exists, and Kill throws on a missing file, so
            ' existence is checked first.
            If My.Computer.FileSystem.FileExists(Fldr & "cache\friend.dat") Then Kill(Fldr & "cache\friend.dat")

        End Try

    End Sub
    ''' <summary>
    ''' Tells the accepted friend that their request was confirmed. It reads state set by
    ''' ClickPendFriend: FriendEM for the recipient and DND for the friend's decrypted record, with
    ''' field 2 in the greeting and field 1 as their alias. PlayaRN and PlayaSN supply this user's
    ''' names.
    ''' </summary>
    Private Sub SendFriendAddMail()
        Dim message As New System.Net.Mail.MailMessage("ePlay@files-host.example", FriendEM)
        Dim sender As New System.Net.Mail.MailAddress("ePlay@files-host.example")
        With message
            .From = sender
            .Body = "Dear " & DND.Split("¬"c)(2) & " (aka: " & DND.Split("¬"c)(1) & ")," & vbCr & vbCr & _
                "GREAT NEWS!... " & PlayaRN & " (aka: " & PlayaSN & ") confirmed your friend request!  You are now officially friends in the ePlayaz community!" & vbCr & vbCr & _
                "You will be able to see their profile when your web profile is re-built.  This happens automatically when you watch something, or you can process it manually by clicking [Update my profile] from the [Tools] menu!" & vbCr & vbCr & _
                "Happy ePlaying," & vbCr & _
                "ePlay MailBot" & vbCr & vbCr & _
                "Please do not reply to this message!  - For support, please visit - www.eplayaz.example" & vbCr & vbCr
            .Subject = "ePlay: " & PlayaSN & " accepted your friend request !"
        End With
        Dim smtp As New System.Net.Mail.SmtpClient("mail.uk2.net")
        Dim basicAuthenticationInfo As New System.Net.NetworkCredential("ePlay@files-host.example", "<smtp-password>")
        ' Setting UseDefaultCredentials to False clears the client's credentials, so it has to
        ' come before the Credentials assignment.
        smtp.UseDefaultCredentials = False
        smtp.Credentials = basicAuthenticationInfo
        ' Send is synchronous and blocks the UI thread. A failure throws out of this method; when
        ' called from ClickPendFriend, that happens after all server changes have been made.
        smtp.Send(message)
    End Sub
    ''' <summary>
    ''' Notifies a removed friend. ClickFriend calls it after setting FriendEM, and the body reads
    ''' only FriendEM, PlayaRN and PlayaSN.
    ''' </summary>
    Private Sub SendFriendRemMail()
        Dim message As New System.Net.Mail.MailMessage("ePlay@files-host.example", FriendEM)
        Dim sender As New System.Net.Mail.MailAddress("ePlay@files-host.example")
        With message
            .From = sender
            .Body = "Dear " & FriendEM & "," & vbCr & vbCr & _
                PlayaRN & " (aka: " & PlayaSN & ") has removed you as a friend on ePlay!  You will notice they will no longer be in your friends list or attached to your web profile!" & vbCr & vbCr & vbCr & _
                "Happy ePlaying," & vbCr & _
                "ePlay MailBot" & vbCr & vbCr & _
                "Please do not reply to this message!  - For support, please visit - www.eplayaz.example" & vbCr & vbCr
            .Subject = "ePlay: " & PlayaSN & " removed you as a friend !"

        End With
        Dim smtp As New System.Net.Mail.SmtpClient("mail.uk2.net")
        Dim basicAuthenticationInfo As New System.Net.NetworkCredential("ePlay@files-host.example", "<smtp-password>")
        smtp.UseDefaultCredentials = False
        smtp.Credentials = basicAuthenticationInfo
        smtp.Send(message)

    End Sub
    ''' <summary>
    ''' PlayaEM is stored lowercased at login, so lowering the typed text makes the self-check
    ''' case-insensitive.
    ''' </summary>
    Private Sub btnAddFriend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFriend.Click
        If txtAddFriend.Text.ToLower = PlayaEM Then
            MsgBox("You can not add yourself as a friend !", MsgBoxStyle.Exclamation)
        ElseIf txtAddFriend.Text = "" Then
            MsgBox("You must enter a valid e-mail address !", MsgBoxStyle.Exclamation)
        Else
            Search4Friend()
        End If
    End Sub

#End Region
#Region "REMINDERS"
    ''' <summary>
    ''' Any cell click in the reminders grid leads here, with no column check. Column 2 holds the
    ''' reminder name; that name plus ".rem" is both the server file name and the entry in
    ''' lstRmndrs.
    ''' </summary>
    Private Sub ClickRmndr(ByVal buttonClick As System.Windows.Forms.DataGridViewCellEventArgs)
        Dim Answer As Integer
        Answer = MsgBox("You are about to remove " & dgvRemndrs(2, buttonClick.RowIndex).Value & " reminder!" & vbCr & "Are you sure you want to do that?", MsgBoxStyle.YesNo, "ePlay™: Reminders")

        ' The confirmation comes before the system check, so a reminder whose name starts with
        ' "SYS" is asked about and then refused.
        If Answer = MsgBoxResult.No Then Exit Sub

        If dgvRemndrs(2, buttonClick.RowIndex).Value.ToString.StartsWith("SYS") Then
            MsgBox("You can not delete system reminders!" & vbCr & "De-activate them in your ePlayaz settings!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        lblStatus.Text = "Deleting reminder..."
        Application.DoEvents()

        Dim ReminderName As String
        ReminderName = dgvRemndrs(2, buttonClick.RowIndex).Value

        ' The server delete comes first, so a failed delete throws before the list and the grid
        ' change.
        Dim requestR As System.Net.FtpWebRequest = DirectCast(Net.WebRequest.Create("ftp://ftp.files-host.example/ePlay/playaz/" & PlayaEM & "/reminders/" & ReminderName & ".rem"), System.Net.FtpWebRequest)
        requestR.Method = Net.WebRequestMethods.Ftp.DeleteFile

        requestR.Credentials = New Net.NetworkCredential("upload@files-host.example", "<ftp-password>")

        Dim responseR = DirectCast(requestR.GetResponse, System.Net.FtpWebResponse)
        responseR.Close()

        ' Removing the name from lstRmndrs frees it for reuse, because btnRemAdd_Click checks new
        ' names against this list.
        lstRmndrs.Items.Remove(ReminderName & ".rem")

        dgvRemndrs.Rows.RemoveAt(buttonClick.RowIndex)
        lblStatus.Text = "Ready"

    End Sub
    ''' <summary>
    ''' The date picker and the calendar are kept in step, with each handler copying its control's
    ''' date into the other. Here the picker text is turned into a Date by implicit,
    ''' culture-dependent parsing.
    ''' </summary>
    Private Sub dtpRem_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpRem.ValueChanged
        calRem.SetDate(dtpRem.Text)

    End Sub
    Private Sub calRem_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles calRem.DateChanged
        dtpRem.Value = calRem.SelectionStart
    End Sub
    ''' <summary>
    ''' Adds a personal reminder. A name is refused if it is empty or if the name plus ".rem"
    ''' already appears in lstRmndrs; for example, "Dentist" is refused when "Dentist.rem" is
    ''' listed.
    ''' </summary>
    Private Sub btnRemAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemAdd.Click
        Dim c As Integer
        Dim Goahead As Boolean = True
        Dim ThisReminder As String
        ThisReminder = txtRemN.Text & ".rem"
        While c < lstRmndrs.Items.Count
            If ThisReminder = lstRmndrs.Items(c) Or txtRemN.Text = "" Then Goahead = False
            c += 1
        End While
        c = 0
        ' The loop never runs when lstRmndrs is empty, so the empty-name check is repeated outside
        ' it.
        If txtRemN.Text = "" Then Goahead = False
        If Goahead = False Then
            MsgBox("The reminder name is not valid!" & vbCr & "Please choose another name!", MsgBoxStyle.Exclamation)
            Exit Sub

        End If

        lblStatus.Text = "Adding new reminder..."
        Application.DoEvents()

        ' The name is listed before the upload, so a later add with the same name is refused even
        ' if the steps below fail.
        lstRmndrs.Items.Add(txtRemN.Text & ".rem")
        ' Written as date^frequency^name^message, the layout the login loader splits on "^" into
        ' grid columns 0 to 3.
        My.Computer.FileSystem.WriteAllText(Fldr & "cache\minder", dtpRem.Text & "^" & cmbRemF.Text & "^" & txtRemN.Text & "^" & txtRemM.Text, False)

        My.Computer.Network.UploadFile(Fldr & "cache\minder", "ftp://ftp.files-host.example/ePlay/playaz/" & PlayaEM & "/reminders/" & txtRemN.Text & ".rem", "upload@files-host.example", "<ftp-password>")

        ' The date is parsed back from the picker text so the grid shows the short-date form used
        ' by the other rows this form adds.
        Dim RemDate As Date = dtpRem.Text
        dgvRemndrs.Rows.Add(New [Object]() {RemDate.ToShortDateString})
        dgvRemndrs(1, dgvRemndrs.Rows.Count - 1).Value = cmbRemF.Text
        dgvRemndrs(2, dgvRemndrs.Rows.Count - 1).Value = txtRemN.Text
        dgvRemndrs(3, dgvRemndrs.Rows.Count - 1).Value = txtRemM.Text

        Kill(Fldr & "cache\minder")

        lblStatus.Text = "Ready"

    End Sub

#End Region
#Region " AVI Action Handles "

    Private Sub RandomShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RandomShowToolStripMenuItem.Click
        RandomShow()
    End Sub
    Private Sub BETAReportABugToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.files-host.example/support/ePlay/bugreport.html")
    End Sub
    ''' <summary>
    ''' Each of these handlers copies one checkbox into one flag: chkACS0→PlayaZA, chkACS2→PlayaZD,
    ''' chkACS3→PlayaZE, chkACS4→PlayaZF, chkACS5→PlayaZC and chkACS6→PlayaZG. Login sets the boxes
    ''' from the same flags with the same pairing, which fires these handlers again with unchanged
    ''' values.
    ''' </summary>
    Private Sub chkACS6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACS6.CheckedChanged
        If chkACS6.CheckState = CheckState.Checked Then
            PlayaZG = True
        Else
            PlayaZG = False
        End If
    End Sub
    Private Sub chkACS5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACS5.CheckedChanged
        If chkACS5.CheckState = CheckState.Checked Then
            PlayaZC = True
        Else
            PlayaZC = False
        End If
    End Sub
    Private Sub chkACS4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACS4.CheckedChanged
        If chkACS4.CheckState = CheckState.Checked Then
            PlayaZF = True
        Else
            PlayaZF = False
        End If
    End Sub
    Private Sub chkACS3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACS3.CheckedChanged
        If chkACS3.CheckState = CheckState.Checked Then
            PlayaZE = True
        Else
            PlayaZE = False
        End If
    End Sub
    Private Sub chkACS2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACS2.CheckedChanged
        If chkACS2.CheckState = CheckState.Checked Then
            PlayaZD = True
        Else
            PlayaZD = False
        End If
    End Sub
    Private Sub chkACS0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkACS0.CheckedChanged
        If chkACS0.CheckState = CheckState.Checked Then
            PlayaZA = True
        Else
            PlayaZA = False
        End If
    End Sub
    Private Sub VideoTutorialsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VideoTutorialsToolStripMenuItem.Click
        Process.Start("http://www.eplayaz.example/tutor")
    End Sub
    ''' <summary>
    ''' One handler serves both the playlist watch button and the TV watch button.
    ''' </summary>
    Private Sub btnPLwatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPLwatch.Click, btnTVwatch.Click

        WatchPlaylist()

    End Sub
    ''' <summary>
    ''' Unticks the playlist column (16) for the first TotalShows rows, so TotalShows must not
    ''' exceed dgvTV's row count. ClearSelectionToolStripMenuItem_Click then repeats the untick and
    ''' resets the playlist controls.
    ''' </summary>
    Private Sub btnPLclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPLclear.Click
        Dim r As Integer
        lstTVpl.Items.Clear()
        While r < TotalShows
            dgvTV(16, r).Value = CheckState.Unchecked
            r += 1
        End While
        ClearSelectionToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub btnPLrem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPLrem.Click
        For r As Integer = 0 To TotalShows - 1
            ' A playlist entry is the text of column 1, a backslash and column 0. The row whose
            ' text matches the selected entry is unticked before the entry is removed.
            If dgvTV.Item(1, r).Value & "\" & dgvTV.Item(0, r).Value = lstTVpl.SelectedItem Then dgvTV(16, r).Value = False
        Next
        lstTVpl.Items.Remove(lstTVpl.SelectedItem)
        btnTVwatch.Text = "Watch now (" & lstTVpl.Items.Count & ")"
        ' When the last entry goes, the full clear also hides the playlist tab and disables the
        ' watch controls.
        If lstTVpl.Items.Count = 0 Then ClearSelectionToolStripMenuItem_Click(sender, e)
    End Sub
    Private Sub ClearSelectionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearSelectionToolStripMenuItem.Click
        Dim r As Integer
        lstTVpl.Items.Clear()
        While r < TotalShows
            dgvTV(16, r).Value = CheckState.Unchecked
            r += 1
        End While
        ClearSelectionToolStripMenuItem.Enabled = False
        WatchPlaylistToolStripMenuItem.Enabled = False
        PLload = False
        ' The view is moved to the TV tab before the playlist tab is removed, so the user ends up
        ' on the TV tab.
        If tabs.SelectedTab Is tabTVPL Then tabs.SelectTab(tabTV)
        tabs.TabPages.Remove(tabTVPL)
        btnTVwatch.Enabled = False
        btnTVwatch.Text = "Watch now"
    End Sub
    Private Sub SelectAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAllToolStripMenuItem.Click
        For r As Integer = 0 To TotalShows - 1
            ' Each visible, unticked row is made current before dgvTV_BtnContentClick is called
            ' with Nothing as its event args, so CurrentCell is the only link between this loop
            ' and that call.
            If dgvTV.Rows(r).Visible And dgvTV(16, r).Value <> True Then dgvTV.CurrentCell = dgvTV(16, r) : dgvTV_BtnContentClick(sender, Nothing)
        Next
    End Sub
    Private Sub btnPLshuf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPLshuf.Click
        Dim ShRNG As New Random
        ' OrderBy computes one key per element, so each entry gets one random number, and sorting
        ' by those numbers gives a random order. The list is then rebuilt from the array.
        Dim Shuffled() As Object = lstTVpl.Items.Cast(Of Object).OrderBy(Function(Episode) ShRNG.Next).ToArray
        lstTVpl.Items.Clear()
        lstTVpl.Items.AddRange(Shuffled)
    End Sub
    Private Sub WatchPlaylistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WatchPlaylistToolStripMenuItem.Click
        WatchPlaylist()
    End Sub
    ''' <summary>
    ''' End stops the program at once, without raising the form's closing events.
    ''' </summary>
    Private Sub ExitEPlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitEPlayToolStripMenuItem.Click
        End
    End Sub
    ''' <summary>
    ''' The three rating menus act as one choice. The clicked item is checked and the other two
    ''' cleared, BBFC is set to its code and SaveSettings is called. Of dgvMovs columns 8, 9 and 10,
    ''' only the matching one is shown: 8 for BBFC, 9 for MPAA and 10 for OFLC.
    ''' </summary>
    Private Sub BritishBBFCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BritishBBFCToolStripMenuItem.Click
        BritishBBFCToolStripMenuItem.CheckState = CheckState.Checked
        AmericanToolStripMenuItem.CheckState = CheckState.Unchecked
        AustralianOFLCToolStripMenuItem.CheckState = CheckState.Unchecked
        BBFC = "BBFC"
        SaveSettings()
        dgvMovs.Columns(8).Visible = True
        dgvMovs.Columns(9).Visible = False
        dgvMovs.Columns(10).Visible = False
    End Sub
    Private Sub AmericanToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AmericanToolStripMenuItem.Click
        AmericanToolStripMenuItem.CheckState = CheckState.Checked
        BritishBBFCToolStripMenuItem.CheckState = CheckState.Unchecked
        AustralianOFLCToolStripMenuItem.CheckState = CheckState.Unchecked
        BBFC = "MPAA"
        SaveSettings()
        dgvMovs.Columns(8).Visible = False
        dgvMovs.Columns(9).Visible = True
        dgvMovs.Columns(10).Visible = False
    End Sub
    Private Sub AustralianOFLCToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AustralianOFLCToolStripMenuItem.Click
        AustralianOFLCToolStripMenuItem.CheckState = CheckState.Checked
        BritishBBFCToolStripMenuItem.CheckState = CheckState.Unchecked
        AmericanToolStripMenuItem.CheckState = CheckState.Unchecked
        BBFC = "OFLC"
        SaveSettings()
        dgvMovs.Columns(8).Visible = False
        dgvMovs.Columns(9).Visible = False
        dgvMovs.Columns(10).Visible = True

    End Sub

#End Region

End Class
