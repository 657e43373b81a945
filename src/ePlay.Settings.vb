Option Strict Off
Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Joins fifteen fields with "¬" in a fixed order that ePlay_Load reads back by index: 0 user
    ''' name, 1 AutUp, 2 machine code, 3 AutDn, 4 edition, 5 Vcheck, 6 Regname, 7 to 11 player,
    ''' rating and transparency options, 12 to 14 the saved login and auto-login flag. Booleans are
    ''' written in their string form ("True"/"False"). Adding, removing or reordering a field breaks
    ''' the Sets.Length &lt; 15 check and every index read at load.
    ''' </summary>
    Private Sub SaveSettings()
        Dim DATAstrng As String
        Dim Ftype As String
        ' Only "PROF" counts as registered when the file is read back; anything else loads as the
        ' free edition.
        If FreeEd = True Then Ftype = "FREE"
        If FreeEd = False Then Ftype = "PROF"
        DATAstrng = Uname.ToUpper & "¬" & AutUp & "¬" & Ucode & "¬" & AutDn & "¬" & Ftype & "¬" & Vcheck & "¬" & Regname & "¬" & UseEPL & "¬" & EPLful & "¬" & EPLogo & "¬" & BBFC & "¬" & Transp & "¬" & Zuname & "¬" & Zpword & "¬" & Zautlog
        ' DND is the shared in/out buffer for EncryptSettings, Decrypt_settings and EncryptCode,
        ' which all work on it in place, so it must be set just before each call and read just
        ' after.
        DND = DATAstrng
        EncryptSettings()
        DATAstrng = DND
        ' The False argument overwrites the whole file each time, so every call must carry all
        ' fifteen current values.
        My.Computer.FileSystem.WriteAllText(Fldr & "ePlay.dll", DATAstrng, False)
    End Sub
    ''' <summary>
    ''' Called by ePlay_Load when the settings file fails its checks; End stops the whole process as
    ''' soon as the message box closes, so nothing after the call in ePlay_Load runs.
    ''' </summary>
    Private Sub WrongDLL()
        MsgBox("The system has detected an invalid ePlay.dll file !" & vbCr & vbCr & "Please delete this file before restarting ePlay !", MsgBoxStyle.Exclamation, "ePlay Piracy Protection")
        End
    End Sub
    ''' <summary>
    ''' Turns DND, the upper-cased machine name at its only call, into the expected unlock code.
    ''' Four separator characters are stripped, then each digit and each capital letter becomes a
    ''' four-character group plus "-". Digits are replaced first, so digits inside letter groups are
    ''' not touched again, and the letter steps match capitals only. The result is upper-cased and
    ''' its trailing dash dropped, so n letters or digits give 5n−1 characters: a three-character
    ''' name gives three dash-separated groups, 14 characters. If nothing is left after stripping,
    ''' Remove(-1) throws.
    ''' </summary>
    Private Sub EncryptCode()
        DND = DND.Replace("-", "")
        DND = DND.Replace("_", "")
        DND = DND.Replace(" ", "")
        DND = DND.Replace(".", "")
        DND = DND.Replace("0", "4ef7-")
        DND = DND.Replace("1", "749l-")
        DND = DND.Replace("2", "6adc-")
        DND = DND.Replace("3", "4cd2-")
        DND = DND.Replace("4", "v5xt-")
        DND = DND.Replace("5", "q7cd-")
        DND = DND.Replace("6", "7p2k-")
        DND = DND.Replace("7", "8k9d-")
        DND = DND.Replace("8", "4e8k-")
        DND = DND.Replace("9", "7s9t-")
        DND = DND.Replace("A", "7426-")
        DND = DND.Replace("B", "879d-")
        DND = DND.Replace("C", "4e7f-")
        DND = DND.Replace("D", "7492-")
        DND = DND.Replace("E", "6a39-")
        DND = DND.Replace("F", "4962-")
        DND = DND.Replace("G", "v5xt-")
        DND = DND.Replace("H", "q6xx-")
        DND = DND.Replace("I", "6426-")
        DND = DND.Replace("J", "179d-")
        DND = DND.Replace("K", "ze7f-")
        DND = DND.Replace("L", "p492-")
        DND = DND.Replace("M", "9a39-")
        DND = DND.Replace("N", "4g62-")
        DND = DND.Replace("O", "v5ct-")
        DND = DND.Replace("P", "q7x7-")
        DND = DND.Replace("Q", "74w6-")
        DND = DND.Replace("R", "879x-")
        DND = DND.Replace("S", "4euf-")
        DND = DND.Replace("T", "7422-")
        DND = DND.Replace("U", "ba39-")
        DND = DND.Replace("V", "4922-")
        DND = DND.Replace("W", "vzxt-")
        DND = DND.Replace("X", "q77x-")
        DND = DND.Replace("Y", "74hh-")
        DND = DND.Replace("Z", "87d9-")
        DND = DND.ToUpper
        Dim x As Integer = DND.Length
        DND = DND.Remove(x - 1)
    End Sub
    ''' <summary>
    ''' Undoes EncryptSettings on DND by turning each two-character token (a symbol, letter or digit
    ''' followed by a comma) back into its character, in the same order the encoder used.
    ''' </summary>
    Private Sub Decrypt_settings()
        DND = DND.Replace("$,", "A")
        DND = DND.Replace("¦,", "B")
        DND = DND.Replace("),", "C")
        DND = DND.Replace("@,", "D")
        DND = DND.Replace("[,", "E")
        DND = DND.Replace("%,", "F")
        DND = DND.Replace("`,", "G")
        DND = DND.Replace("{,", "H")
        DND = DND.Replace("&,", "I")
        DND = DND.Replace("1,", "J")
        DND = DND.Replace("~,", "K")
        DND = DND.Replace("_,", "L")
        DND = DND.Replace(":,", "M")
        DND = DND.Replace("Z,", "N")
        DND = DND.Replace("£,", "O")
        DND = DND.Replace("8,", "P")
        DND = DND.Replace("E,", "Q")
        DND = DND.Replace("A,", "R")
        DND = DND.Replace("X,", "S")
        DND = DND.Replace("5,", "T")
        DND = DND.Replace("-,", "U")
        DND = DND.Replace("9,", "V")
        DND = DND.Replace(";,", "W")
        DND = DND.Replace("M,", "X")
        DND = DND.Replace("!,", "Y")
        DND = DND.Replace("R,", "Z")
        DND = DND.Replace("0,", "a")
        DND = DND.Replace(".,", "b")
        DND = DND.Replace("D,", "c")
        DND = DND.Replace("B,", "d")
        DND = DND.Replace("7,", "e")
        DND = DND.Replace(">,", "f")
        DND = DND.Replace("4,", "g")
        DND = DND.Replace("S,", "h")
        DND = DND.Replace("G,", "i")
        DND = DND.Replace("<,", "j")
        DND = DND.Replace("F,", "k")
        DND = DND.Replace("K,", "l")
        DND = DND.Replace("*,", "m")
        DND = DND.Replace("],", "n")
        DND = DND.Replace("Q,", "o")
        DND = DND.Replace("2,", "p")
        DND = DND.Replace("/,", "q")
        DND = DND.Replace("C,", "r")
        DND = DND.Replace("L,", "s")
        DND = DND.Replace("=,", "t")
        DND = DND.Replace("#,", "u")
        DND = DND.Replace("T,", "v")
        DND = DND.Replace("V,", "w")
        DND = DND.Replace("?,", "x")
        DND = DND.Replace("U,", "y")
        DND = DND.Replace("|,", "z")
        DND = DND.Replace("N,", "0")
        DND = DND.Replace("},", "1")
        DND = DND.Replace("P,", "2")
        DND = DND.Replace("H,", "3")
        DND = DND.Replace("3,", "4")
        DND = DND.Replace("+,", "5")
        DND = DND.Replace("O,", "6")
        DND = DND.Replace("J,", "7")
        DND = DND.Replace("(,", "8")
        DND = DND.Replace("6,", "9")
        ' These ten characters have tokens that contain a character EncryptSettings replaces later
        ' (J's token, for example, starts with a digit, and the digit step encodes that digit
        ' again). The first pass therefore only gets them back to their own token, and this pass
        ' turns that token into the character. It must stay after the first block.
        DND = DND.Replace("1,", "J")
        DND = DND.Replace("Z,", "N")
        DND = DND.Replace("8,", "P")
        DND = DND.Replace("X,", "S")
        DND = DND.Replace("5,", "T")
        DND = DND.Replace("9,", "V")
        DND = DND.Replace("0,", "a")
        DND = DND.Replace("7,", "e")
        DND = DND.Replace("4,", "g")
        DND = DND.Replace("2,", "p")
        ' The drive separator was encoded last, so it is restored last, after every comma token
        ' has been resolved.
        DND = DND.Replace("^^,", ":\")

    End Sub
    ''' <summary>
    ''' Applies each Replace to the whole string in turn: capitals, then lower case, then digits,
    ''' then ":\". A later step also rewrites tokens that earlier steps produced, and
    ''' Decrypt_settings relies on exactly this order. Characters with no rule, such as "¬" and
    ''' spaces, pass through unchanged, so the field separator survives for the Split in ePlay_Load.
    ''' </summary>
    Private Sub EncryptSettings()
        DND = DND.Replace("A", "$,")
        DND = DND.Replace("B", "¦,")
        DND = DND.Replace("C", "),")
        DND = DND.Replace("D", "@,")
        DND = DND.Replace("E", "[,")
        DND = DND.Replace("F", "%,")
        DND = DND.Replace("G", "`,")
        DND = DND.Replace("H", "{,")
        DND = DND.Replace("I", "&,")
        DND = DND.Replace("J", "1,")
        DND = DND.Replace("K", "~,")
        DND = DND.Replace("L", "_,")
        DND = DND.Replace("M", ":,")
        DND = DND.Replace("N", "Z,")
        DND = DND.Replace("O", "£,")
        DND = DND.Replace("P", "8,")
        DND = DND.Replace("Q", "E,")
        DND = DND.Replace("R", "A,")
        DND = DND.Replace("S", "X,")
        DND = DND.Replace("T", "5,")
        DND = DND.Replace("U", "-,")
        DND = DND.Replace("V", "9,")
        DND = DND.Replace("W", ";,")
        DND = DND.Replace("X", "M,")
        DND = DND.Replace("Y", "!,")
        DND = DND.Replace("Z", "R,")
        DND = DND.Replace("a", "0,")
        DND = DND.Replace("b", ".,")
        DND = DND.Replace("c", "D,")
        DND = DND.Replace("d", "B,")
        DND = DND.Replace("e", "7,")
        DND = DND.Replace("f", ">,")
        DND = DND.Replace("g", "4,")
        DND = DND.Replace("h", "S,")
        DND = DND.Replace("i", "G,")
        DND = DND.Replace("j", "<,")
        DND = DND.Replace("k", "F,")
        DND = DND.Replace("l", "K,")
        DND = DND.Replace("m", "*,")
        DND = DND.Replace("n", "],")
        DND = DND.Replace("o", "Q,")
        DND = DND.Replace("p", "2,")
        DND = DND.Replace("q", "/,")
        DND = DND.Replace("r", "C,")
        DND = DND.Replace("s", "L,")
        DND = DND.Replace("t", "=,")
        DND = DND.Replace("u", "#,")
        DND = DND.Replace("v", "T,")
        DND = DND.Replace("w", "V,")
        DND = DND.Replace("x", "?,")
        DND = DND.Replace("y", "U,")
        DND = DND.Replace("z", "|,")
        DND = DND.Replace("0", "N,")
        DND = DND.Replace("1", "},")
        DND = DND.Replace("2", "P,")
        DND = DND.Replace("3", "H,")
        DND = DND.Replace("4", "3,")
        DND = DND.Replace("5", "+,")
        DND = DND.Replace("6", "O,")
        DND = DND.Replace("7", "J,")
        DND = DND.Replace("8", "(,")
        DND = DND.Replace("9", "6,")
        DND = DND.Replace(":\", "^^,")
    End Sub
    ''' <summary>
    ''' Accepts two kinds of input. The developer code re-adds tabDev, shows one menu item and
    ''' reveals hidden columns in both grids. Any other input is compared with EncryptCode applied
    ''' to this machine's upper-cased name, so a code only matches on the machine whose name
    ''' produced it.
    ''' </summary>
    Private Sub EnterUnlockCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnterUnlockCodeToolStripMenuItem.Click
        Dim UC As String
        UC = InputBox("Please enter your unlock code:")
        If UC = "DEVELOPER_CODE_PLACEHOLDER" Then
            tabs.TabPages.Add(Me.tabDev)
            UnlockCodeToolStripMenuItem.Visible = True
            dgvMovs.Columns(8).Visible = True
            dgvMovs.Columns(9).Visible = True
            dgvMovs.Columns(10).Visible = True
            dgvMovs.Columns(18).Visible = True
            dgvMovs.Columns(19).Visible = True
            dgvMovs.Columns(20).Visible = True
            dgvTV.Columns(18).Visible = True
            dgvTV.Columns(19).Visible = True
        Else
            ' DND must hold the machine name before EncryptCode runs, because that method rewrites
            ' DND in place and leaves the expected code there.
            DND = System.Environment.MachineName.ToUpper
            EncryptCode()
            If UC = DND Then
                Regname = InputBox("Thank you for purchasing ePlay !" & vbCr & vbCr & "Please enter your name:")
                FreeEd = False
                ' Saving at once writes "PROF" and Regname to the settings file, so ePlay_Load
                ' rebuilds the registered window on the next start.
                SaveSettings()
                Text = "ePlay - Registered to: " & Regname
                lblRegname.Text = Regname
                lblRted.Text = "PRO EDITION"
                AutoUploadDataToolStripMenuItem.Enabled = True
                BuyUnlockCodeToolStripMenuItem.Visible = False
                ShowLogoToolStripMenuItem.Enabled = True
            Else
                MsgBox("INVALID CODE!", MsgBoxStyle.Critical)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fires for any content click in dgvTV, but only column 16 toggles playlist membership. The
    ''' entry key is "folder\file" built from columns 1 and 0, the same form WatchPlaylist and
    ''' ForgetTVFldr_Click search for, so the three must agree.
    ''' </summary>
    Private Sub dgvTV_BtnContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTV.CellContentClick
        If dgvTV.CurrentCell.ColumnIndex = 16 Then
            Dim n As Integer = dgvTV.CurrentCell.RowIndex
            Dim content As String = dgvTV.Item(1, n).Value & "\" & dgvTV.Item(0, n).Value
            If dgvTV.Item(16, n).Value = True Then
                dgvTV.Item(16, n).Value = False
                lstTVpl.Items.Remove(content)
            Else
                dgvTV.Item(16, n).Value = True
                lstTVpl.Items.Add(content)
            End If
            ' PLload records whether tabTVPL is currently in tabs. The two checks act only on the
            ' empty-to-non-empty transitions, so the tab is never added twice. For example, the
            ' first tick gives count 1 with PLload False and adds the tab, and a second tick gives
            ' count 2 and changes nothing.
            If lstTVpl.Items.Count = 0 And PLload = True Then
                PLload = False
                tabs.TabPages.Remove(Me.tabTVPL)
                ClearSelectionToolStripMenuItem.Enabled = False
                WatchPlaylistToolStripMenuItem.Enabled = False
            End If
            If lstTVpl.Items.Count > 0 And PLload = False Then
                PLload = True
                tabs.TabPages.Add(Me.tabTVPL)
                ClearSelectionToolStripMenuItem.Enabled = True
                WatchPlaylistToolStripMenuItem.Enabled = True
            End If
        End If
        ' The Watch button is refreshed on every content click, including clicks outside column
        ' 16, so its count always matches lstTVpl.
        If lstTVpl.Items.Count = 0 Then
            btnTVwatch.Enabled = False
            btnTVwatch.Text = "Watch now"
        Else
            btnTVwatch.Enabled = True
            btnTVwatch.Text = "Watch now (" & lstTVpl.Items.Count & ")"
        End If
    End Sub
    Private Sub AboutEPlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutEPlayToolStripMenuItem.Click
        ' The About panel is shown and hidden only by z-order; clicking picAbout sends it back
        ' behind the other controls.
        Me.pnlAbout.BringToFront()
    End Sub
    Private Sub picAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picAbout.Click
        Me.pnlAbout.SendToBack()
    End Sub
    Private Sub OnlineHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineHelpToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.mediaplayer-vendor.example/help")
    End Sub
    Private Sub QuaraTecWebSiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuaraTecWebSiteToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.mediaplayer-vendor.example")
    End Sub
    Private Sub AuthorsWebSiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AuthorsWebSiteToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.author-homepage.example")
    End Sub
    Private Sub BuyUnlockCodeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuyUnlockCodeToolStripMenuItem.Click
        System.Diagnostics.Process.Start("http://www.mediaplayer-vendor.example/purchase")
    End Sub
    Private Sub AutoDownloadDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoDownloadDataToolStripMenuItem.Click
        ' Copies the menu item's Checked state into AutDn, then rewrites the whole settings record
        ' so the choice survives a restart; the two handlers below follow the same pattern.
        If AutoDownloadDataToolStripMenuItem.Checked = False Then AutDn = False
        If AutoDownloadDataToolStripMenuItem.Checked = True Then AutDn = True
        SaveSettings()
    End Sub
    Private Sub AutoUploadDataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoUploadDataToolStripMenuItem.Click
        If AutoUploadDataToolStripMenuItem.Checked = False Then AutUp = False
        If AutoUploadDataToolStripMenuItem.Checked = True Then AutUp = True
        SaveSettings()
    End Sub
    Private Sub AutoCheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoCheckForUpdatesToolStripMenuItem.Click
        If AutoCheckForUpdatesToolStripMenuItem.Checked = False Then Vcheck = False
        If AutoCheckForUpdatesToolStripMenuItem.Checked = True Then Vcheck = True
        SaveSettings()
    End Sub
    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' The same routine runs at startup when Vcheck is set; it reports the result whether or
        ' not an update exists.
        VersionCheck()
    End Sub
#Region "Add Movies"
    ''' <summary>
    ''' The new folder goes into MovPath at index mPaths (ePlay_Shown sizes the array to 1000
    ''' slots), and mPaths.ref is rewritten from the first mPaths entries, so the file keeps the
    ''' array's order. The folder is then scanned, edit-mode columns are shown, every movie row from
    ''' 0 to TotalMovs−1 is saved, and a Forget menu entry is added.
    ''' </summary>
    Private Sub AddMoviesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddMoviesToolStripMenuItem.Click
        If FolderBrowserDialog1.ShowDialog() = DialogResult.OK Then
            tabs.SelectTab(tabMovs)
            Dim NewPath As String = FolderBrowserDialog1.SelectedPath
            MovPath(mPaths) = NewPath
            mPaths = mPaths + 1
            lstmPaths.Items.Add(NewPath)
            Dim w As IO.StreamWriter = IO.File.CreateText(Fldr & "mPaths.ref")
            Dim i As Integer
            While i < mPaths
                w.WriteLine(MovPath(i))
                i = i + 1
            End While
            w.Close()
            ProcessPath = NewPath
            Load_mPath()
            MovEditMode()
            tabs.SelectTab(tabMovs)
            ' SaveMovie takes its row from SaveMovNum and the row's folder from ProcessPath, so
            ' both are set before each call.
            i = 0
            While i < TotalMovs
                ProcessPath = dgvMovs.Item(1, i).Value
                SaveMovNum = i
                SaveMovie()
                i = i + 1
            End While
            ' mPaths has already been incremented, so p is the index of the folder just added.
            Dim p As Integer = mPaths - 1
            ForgetFolderToolStripMenuItem.DropDownItems.Add(MovPath(p), Nothing, AddressOf Me.ForgetMovFldr_Click)
        End If
        ' Runs whether or not a folder was chosen, so a cancelled dialog also clears the wait
        ' cursor.
        Me.UseWaitCursor = False
    End Sub
    Private Sub MovEditMode()
        FilenameToolStripMenuItem.Checked = True
        IMDBURLToolStripMenuItem.Checked = True
        dgvMovs.Columns(0).Visible = True
        dgvMovs.Columns(14).Visible = True
    End Sub
#End Region
End Class
