Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ePlay))
        Me.tabDev.Size = New System.Drawing.Size(726, 338)
        Me.tabDev.TabIndex = 13
        Me.tabDev.Text = "Developer"
        Me.tabDev.UseVisualStyleBackColor = True
        '
        'tabsDev
        '
        Me.tabsDev.Controls.Add(Me.TabPage6)
        Me.tabsDev.Controls.Add(Me.TabPage1)
        Me.tabsDev.Controls.Add(Me.TabPage2)
        Me.tabsDev.Controls.Add(Me.TabPage3)
        Me.tabsDev.Controls.Add(Me.TabPage4)
        Me.tabsDev.Controls.Add(Me.TabPage5)
        Me.tabsDev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabsDev.Location = New System.Drawing.Point(3, 3)
        Me.tabsDev.Name = "tabsDev"
        Me.tabsDev.SelectedIndex = 0
        Me.tabsDev.Size = New System.Drawing.Size(720, 332)
        Me.tabsDev.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.TableLayoutPanel26)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(712, 306)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "CENTRAL"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel26
        '
        Me.TableLayoutPanel26.ColumnCount = 2
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel26.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel26.Controls.Add(Me.dgvCentM, 0, 0)
        Me.TableLayoutPanel26.Controls.Add(Me.dgvCentT, 1, 0)
        Me.TableLayoutPanel26.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel26.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel26.Name = "TableLayoutPanel26"
        Me.TableLayoutPanel26.RowCount = 1
        Me.TableLayoutPanel26.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel26.Size = New System.Drawing.Size(706, 300)
        Me.TableLayoutPanel26.TabIndex = 0
        '
        'dgvCentM
        '
        Me.dgvCentM.AllowUserToAddRows = False
        Me.dgvCentM.AllowUserToDeleteRows = False
        Me.dgvCentM.AllowUserToOrderColumns = True
        Me.dgvCentM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCentM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column49, Me.Column50, Me.Column51, Me.Column52, Me.Column53, Me.Column54, Me.Column55, Me.Column56, Me.Column57})
        Me.dgvCentM.ContextMenuStrip = Me.menCntM
        Me.dgvCentM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCentM.Location = New System.Drawing.Point(3, 3)
        Me.dgvCentM.Name = "dgvCentM"
        Me.dgvCentM.ReadOnly = True
        Me.dgvCentM.RowHeadersVisible = False
        Me.dgvCentM.Size = New System.Drawing.Size(347, 294)
        Me.dgvCentM.TabIndex = 0
        '
        'Column49
        '
        Me.Column49.HeaderText = "Title"
        Me.Column49.Name = "Column49"
        Me.Column49.ReadOnly = True
        '
        'Column50
        '
        Me.Column50.HeaderText = "Genre"
        Me.Column50.Name = "Column50"
        Me.Column50.ReadOnly = True
        '
        'Column51
        '
        Me.Column51.HeaderText = "Length"
        Me.Column51.Name = "Column51"
        Me.Column51.ReadOnly = True
        Me.Column51.Width = 70
        '
        'Column52
        '
        Me.Column52.HeaderText = "BBFC"
        Me.Column52.Name = "Column52"
        Me.Column52.ReadOnly = True
        '
        'Column53
        '
        Me.Column53.HeaderText = "MPAA"
        Me.Column53.Name = "Column53"
        Me.Column53.ReadOnly = True
        '
        'Column54
        '
        Me.Column54.HeaderText = "OFLC"
        Me.Column54.Name = "Column54"
        Me.Column54.ReadOnly = True
        '
        'Column55
        '
        Me.Column55.HeaderText = "Year"
        Me.Column55.Name = "Column55"
        Me.Column55.ReadOnly = True
        '
        'Column56
        '
        Me.Column56.HeaderText = "Country"
        Me.Column56.Name = "Column56"
        Me.Column56.ReadOnly = True
        '
        'Column57
        '
        Me.Column57.HeaderText = "Director"
        Me.Column57.Name = "Column57"
        Me.Column57.ReadOnly = True
        '
        'menCntM
        '
        Me.menCntM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BuildMoviesToolStripMenuItem})
        Me.menCntM.Name = "menCntM"
        Me.menCntM.Size = New System.Drawing.Size(143, 26)
        '
        'BuildMoviesToolStripMenuItem
        '
        Me.BuildMoviesToolStripMenuItem.Name = "BuildMoviesToolStripMenuItem"
        Me.BuildMoviesToolStripMenuItem.Size = New System.Drawing.Size(142, 22)
        Me.BuildMoviesToolStripMenuItem.Text = "Build movies"
        '
        'dgvCentT
        '
        Me.dgvCentT.AllowUserToAddRows = False
        Me.dgvCentT.AllowUserToDeleteRows = False
        Me.dgvCentT.AllowUserToOrderColumns = True
        Me.dgvCentT.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCentT.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column58, Me.Column59, Me.Column60, Me.Column61, Me.Column62, Me.Column63, Me.Column64})
        Me.dgvCentT.ContextMenuStrip = Me.menCntT
        Me.dgvCentT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCentT.Location = New System.Drawing.Point(356, 3)
        Me.dgvCentT.Name = "dgvCentT"
        Me.dgvCentT.ReadOnly = True
        Me.dgvCentT.RowHeadersVisible = False
        Me.dgvCentT.Size = New System.Drawing.Size(347, 294)
        Me.dgvCentT.TabIndex = 1
        '
        'Column58
        '
        Me.Column58.HeaderText = "Show"
        Me.Column58.Name = "Column58"
        Me.Column58.ReadOnly = True
        '
        'Column59
        '
        Me.Column59.HeaderText = "Episode"
        Me.Column59.Name = "Column59"
        Me.Column59.ReadOnly = True
        '
        'Column60
        '
        Me.Column60.HeaderText = "Genre"
        Me.Column60.Name = "Column60"
        Me.Column60.ReadOnly = True
        '
        'Column61
        '
        Me.Column61.HeaderText = "Length"
        Me.Column61.Name = "Column61"
        Me.Column61.ReadOnly = True
        '
        'Column62
        '
        Me.Column62.HeaderText = "Air"
        Me.Column62.Name = "Column62"
        Me.Column62.ReadOnly = True
        '
        'Column63
        '
        Me.Column63.HeaderText = "Country"
        Me.Column63.Name = "Column63"
        Me.Column63.ReadOnly = True
        '
        'Column64
        '
        Me.Column64.HeaderText = "Creator"
        Me.Column64.Name = "Column64"
        Me.Column64.ReadOnly = True
        '
        'menCntT
        '
        Me.menCntT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BuildTVShowsToolStripMenuItem})
        Me.menCntT.Name = "menCntT"
        Me.menCntT.Size = New System.Drawing.Size(156, 26)
        '
        'BuildTVShowsToolStripMenuItem
        '
        Me.BuildTVShowsToolStripMenuItem.Name = "BuildTVShowsToolStripMenuItem"
        Me.BuildTVShowsToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.BuildTVShowsToolStripMenuItem.Text = "Build TV Shows"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel6)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(712, 306)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "PATHS"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 2
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.lstmPaths, 0, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lsttPaths, 1, 0)
        Me.TableLayoutPanel6.Controls.Add(Me.lstmFiles, 0, 1)
        Me.TableLayoutPanel6.Controls.Add(Me.lsttFiles, 1, 1)
        Me.TableLayoutPanel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 2
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(706, 300)
        Me.TableLayoutPanel6.TabIndex = 1
        '
        'lstmPaths
        '
        Me.lstmPaths.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstmPaths.FormattingEnabled = True
        Me.lstmPaths.Location = New System.Drawing.Point(3, 3)
        Me.lstmPaths.Name = "lstmPaths"
        Me.lstmPaths.Size = New System.Drawing.Size(347, 43)
        Me.lstmPaths.TabIndex = 0
        '
        'lsttPaths
        '
        Me.lsttPaths.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsttPaths.FormattingEnabled = True
        Me.lsttPaths.Location = New System.Drawing.Point(356, 3)
        Me.lsttPaths.Name = "lsttPaths"
        Me.lsttPaths.Size = New System.Drawing.Size(347, 43)
        Me.lsttPaths.TabIndex = 1
        '
        'lstmFiles
        '
        Me.lstmFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstmFiles.FormattingEnabled = True
        Me.lstmFiles.Location = New System.Drawing.Point(3, 63)
        Me.lstmFiles.Name = "lstmFiles"
        Me.lstmFiles.Size = New System.Drawing.Size(347, 225)
        Me.lstmFiles.TabIndex = 2
        '
        'lsttFiles
        '
        Me.lsttFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lsttFiles.FormattingEnabled = True
        Me.lsttFiles.Location = New System.Drawing.Point(356, 63)
        Me.lsttFiles.Name = "lsttFiles"
        Me.lsttFiles.Size = New System.Drawing.Size(347, 225)
        Me.lsttFiles.TabIndex = 3
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TableLayoutPanel20)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(712, 306)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "TV"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel20
        '
        Me.TableLayoutPanel20.ColumnCount = 2
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.Controls.Add(Me.lstTree, 0, 0)
        Me.TableLayoutPanel20.Controls.Add(Me.lstEps, 1, 1)
        Me.TableLayoutPanel20.Controls.Add(Me.lstShows, 1, 0)
        Me.TableLayoutPanel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel20.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel20.Name = "TableLayoutPanel20"
        Me.TableLayoutPanel20.RowCount = 2
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel20.Size = New System.Drawing.Size(706, 300)
        Me.TableLayoutPanel20.TabIndex = 1
        '
        'lstTree
        '
        Me.lstTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTree.FormattingEnabled = True
        Me.lstTree.Location = New System.Drawing.Point(3, 3)
        Me.lstTree.Name = "lstTree"
        Me.lstTree.Size = New System.Drawing.Size(347, 134)
        Me.lstTree.TabIndex = 0
        '
        'lstEps
        '
        Me.lstEps.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstEps.FormattingEnabled = True
        Me.lstEps.Location = New System.Drawing.Point(356, 153)
        Me.lstEps.Name = "lstEps"
        Me.lstEps.Size = New System.Drawing.Size(347, 134)
        Me.lstEps.TabIndex = 1
        '
        'lstShows
        '
        Me.lstShows.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstShows.FormattingEnabled = True
        Me.lstShows.Location = New System.Drawing.Point(356, 3)
        Me.lstShows.Name = "lstShows"
        Me.lstShows.Size = New System.Drawing.Size(347, 134)
        Me.lstShows.TabIndex = 2
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TableLayoutPanel7)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(712, 306)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "TITLES"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 2
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.lstTitles, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.lblTitTot, 1, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.lblTitStat, 1, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.lstChtTits, 1, 2)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 4
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(706, 300)
        Me.TableLayoutPanel7.TabIndex = 1
        '
        'lstTitles
        '
        Me.lstTitles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTitles.FormattingEnabled = True
        Me.lstTitles.Location = New System.Drawing.Point(3, 3)
        Me.lstTitles.Name = "lstTitles"
        Me.TableLayoutPanel7.SetRowSpan(Me.lstTitles, 4)
        Me.lstTitles.Size = New System.Drawing.Size(347, 290)
        Me.lstTitles.TabIndex = 0
        '
        'lblTitTot
        '
        Me.lblTitTot.AutoSize = True
        Me.lblTitTot.Location = New System.Drawing.Point(356, 0)
        Me.lblTitTot.Name = "lblTitTot"
        Me.lblTitTot.Size = New System.Drawing.Size(34, 13)
        Me.lblTitTot.TabIndex = 1
        Me.lblTitTot.Text = "Total:"
        '
        'lblTitStat
        '
        Me.lblTitStat.AutoSize = True
        Me.lblTitStat.Location = New System.Drawing.Point(356, 75)
        Me.lblTitStat.Name = "lblTitStat"
        Me.lblTitStat.Size = New System.Drawing.Size(57, 13)
        Me.lblTitStat.TabIndex = 2
        Me.lblTitStat.Text = "Status text"
        '
        'lstChtTits
        '
        Me.lstChtTits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstChtTits.FormattingEnabled = True
        Me.lstChtTits.Location = New System.Drawing.Point(356, 153)
        Me.lstChtTits.Name = "lstChtTits"
        Me.TableLayoutPanel7.SetRowSpan(Me.lstChtTits, 2)
        Me.lstChtTits.Size = New System.Drawing.Size(347, 134)
        Me.lstChtTits.TabIndex = 3
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TableLayoutPanel24)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(712, 306)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "SYS"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel24
        '
        Me.TableLayoutPanel24.ColumnCount = 2
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.Controls.Add(Me.lstRandom, 0, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.lstTemp, 0, 1)
        Me.TableLayoutPanel24.Controls.Add(Me.lstComments, 1, 0)
        Me.TableLayoutPanel24.Controls.Add(Me.lstRemndrs, 1, 1)
        Me.TableLayoutPanel24.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel24.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel24.Name = "TableLayoutPanel24"
        Me.TableLayoutPanel24.RowCount = 2
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel24.Size = New System.Drawing.Size(706, 300)
        Me.TableLayoutPanel24.TabIndex = 0
        '
        'lstRandom
        '
        Me.lstRandom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstRandom.FormattingEnabled = True
        Me.lstRandom.Location = New System.Drawing.Point(3, 3)
        Me.lstRandom.Name = "lstRandom"
        Me.lstRandom.Size = New System.Drawing.Size(347, 134)
        Me.lstRandom.TabIndex = 1
        '
        'lstTemp
        '
        Me.lstTemp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTemp.FormattingEnabled = True
        Me.lstTemp.Location = New System.Drawing.Point(3, 153)
        Me.lstTemp.Name = "lstTemp"
        Me.lstTemp.Size = New System.Drawing.Size(347, 134)
        Me.lstTemp.TabIndex = 2
        '
        'lstComments
        '
        Me.lstComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstComments.FormattingEnabled = True
        Me.lstComments.Items.AddRange(New Object() {"Rowan^M^This film is crap!", "Nina^F^I loved this movie!", "Melissa Joan Hart^F^What a steaming pile of crap!", "Marco^M^Jumped for joy!"})
        Me.lstComments.Location = New System.Drawing.Point(356, 3)
        Me.lstComments.Name = "lstComments"
        Me.lstComments.Size = New System.Drawing.Size(347, 134)
        Me.lstComments.TabIndex = 3
        '
        'lstRemndrs
        '
        Me.lstRemndrs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstRemndrs.FormattingEnabled = True
        Me.lstRemndrs.Location = New System.Drawing.Point(356, 153)
        Me.lstRemndrs.Name = "lstRemndrs"
        Me.lstRemndrs.Size = New System.Drawing.Size(347, 134)
        Me.lstRemndrs.TabIndex = 4
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.TableLayoutPanel25)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(712, 306)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "TORRENTS"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel25
        '
        Me.TableLayoutPanel25.ColumnCount = 2
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel25.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel25.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel25.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel25.Name = "TableLayoutPanel25"
        Me.TableLayoutPanel25.RowCount = 2
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel25.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel25.Size = New System.Drawing.Size(706, 300)
        Me.TableLayoutPanel25.TabIndex = 0
        '
        'tabTVPL
        '
        Me.tabTVPL.BackColor = System.Drawing.Color.Silver
        Me.tabTVPL.Controls.Add(Me.TableLayoutPanel33)
        Me.tabTVPL.Location = New System.Drawing.Point(4, 22)
        Me.tabTVPL.Name = "tabTVPL"
        Me.tabTVPL.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTVPL.Size = New System.Drawing.Size(726, 338)
        Me.tabTVPL.TabIndex = 16
        Me.tabTVPL.Text = "TV Playlist"
        '
        'TableLayoutPanel33
        '
        Me.TableLayoutPanel33.ColumnCount = 2
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.0!))
        Me.TableLayoutPanel33.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.TableLayoutPanel33.Controls.Add(Me.lstTVpl, 0, 1)
        Me.TableLayoutPanel33.Controls.Add(Me.Label52, 0, 0)
        Me.TableLayoutPanel33.Controls.Add(Me.TableLayoutPanel34, 1, 1)
        Me.TableLayoutPanel33.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel33.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel33.Name = "TableLayoutPanel33"
        Me.TableLayoutPanel33.RowCount = 2
        Me.TableLayoutPanel33.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel33.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel33.Size = New System.Drawing.Size(720, 332)
        Me.TableLayoutPanel33.TabIndex = 0
        '
        'lstTVpl
        '
        Me.lstTVpl.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lstTVpl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTVpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTVpl.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lstTVpl.FormattingEnabled = True
        Me.lstTVpl.HorizontalScrollbar = True
        Me.lstTVpl.ItemHeight = 15
        Me.lstTVpl.Location = New System.Drawing.Point(3, 33)
        Me.lstTVpl.Name = "lstTVpl"
        Me.lstTVpl.Size = New System.Drawing.Size(476, 289)
        Me.lstTVpl.TabIndex = 4
        '
        'Label52
        '
        Me.Label52.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(176, 5)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(129, 20)
        Me.Label52.TabIndex = 5
        Me.Label52.Text = "T V   P l a y l i s t :"
        '
        'TableLayoutPanel34
        '
        Me.TableLayoutPanel34.ColumnCount = 1
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel34.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel34.Controls.Add(Me.btnPLrem, 0, 1)
        Me.TableLayoutPanel34.Controls.Add(Me.btnPLshuf, 0, 3)
        Me.TableLayoutPanel34.Controls.Add(Me.btnPLwatch, 0, 4)
        Me.TableLayoutPanel34.Controls.Add(Me.btnPLclear, 0, 0)
        Me.TableLayoutPanel34.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel34.Location = New System.Drawing.Point(485, 33)
        Me.TableLayoutPanel34.Name = "TableLayoutPanel34"
        Me.TableLayoutPanel34.RowCount = 5
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel34.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel34.Size = New System.Drawing.Size(232, 296)
        Me.TableLayoutPanel34.TabIndex = 6
        '
        'pnlAbout
        '
        Me.pnlAbout.BackColor = System.Drawing.Color.White
        Me.pnlAbout.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAbout.Controls.Add(Me.TableLayoutPanel5)
        Me.pnlAbout.Location = New System.Drawing.Point(200, 85)
        Me.pnlAbout.Name = "pnlAbout"
        Me.pnlAbout.Size = New System.Drawing.Size(350, 270)
        Me.pnlAbout.TabIndex = 4
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 4
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.picAbout, 0, 0)
        Me.TableLayoutPanel5.Controls.Add(Me.Label1, 1, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.Label2, 1, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.Label3, 1, 3)
        Me.TableLayoutPanel5.Controls.Add(Me.lblVbuild, 2, 1)
        Me.TableLayoutPanel5.Controls.Add(Me.lblRted, 2, 2)
        Me.TableLayoutPanel5.Controls.Add(Me.lblRegname, 2, 3)
        Me.TableLayoutPanel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 4
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(346, 266)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'picAbout
        '
        Me.TableLayoutPanel5.SetColumnSpan(Me.picAbout, 4)
        Me.picAbout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picAbout.Image = CType(resources.GetObject("picAbout.Image"), System.Drawing.Image)
        Me.picAbout.Location = New System.Drawing.Point(3, 3)
        Me.picAbout.Name = "picAbout"
        Me.picAbout.Size = New System.Drawing.Size(340, 194)
        Me.picAbout.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picAbout.TabIndex = 0
        Me.picAbout.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(63, 204)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Version / Build:"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(59, 226)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Runtime edition:"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(69, 248)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Registered to:"
        '
        'lblVbuild
        '
        Me.lblVbuild.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblVbuild.AutoSize = True
        Me.lblVbuild.Location = New System.Drawing.Point(148, 204)
        Me.lblVbuild.Name = "lblVbuild"
        Me.lblVbuild.Size = New System.Drawing.Size(87, 13)
        Me.lblVbuild.TabIndex = 4
        Me.lblVbuild.Text = "v1.1 (Build 1001)"
        '
        'lblRted
        '
        Me.lblRted.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRted.AutoSize = True
        Me.lblRted.Location = New System.Drawing.Point(148, 226)
        Me.lblRted.Name = "lblRted"
        Me.lblRted.Size = New System.Drawing.Size(82, 13)
        Me.lblRted.TabIndex = 5
        Me.lblRted.Text = "FREE EDITION"
        '
        'lblRegname
        '
        Me.lblRegname.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblRegname.AutoSize = True
        Me.lblRegname.Location = New System.Drawing.Point(148, 248)
        Me.lblRegname.Name = "lblRegname"
        Me.lblRegname.Size = New System.Drawing.Size(67, 13)
        Me.lblRegname.TabIndex = 6
        Me.lblRegname.Text = "Unregistered"
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Please select a folder containing video files:"
        '
        'pnlTitle
        '
        Me.pnlTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlTitle.Controls.Add(Me.TableLayoutPanel8)
        Me.pnlTitle.Location = New System.Drawing.Point(120, 58)
        Me.pnlTitle.Name = "pnlTitle"
        Me.pnlTitle.Size = New System.Drawing.Size(496, 312)
        Me.pnlTitle.TabIndex = 5
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 4
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 80.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 21.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.lblTitAddFile, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.wmpTitAdd, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label4, 1, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.btnTitAdd, 2, 2)
        Me.TableLayoutPanel8.Controls.Add(Me.cmbTitAdd, 1, 3)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 4
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 72.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(492, 308)
        Me.TableLayoutPanel8.TabIndex = 0
        '
        'lblTitAddFile
        '
        Me.lblTitAddFile.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.lblTitAddFile.AutoSize = True
        Me.TableLayoutPanel8.SetColumnSpan(Me.lblTitAddFile, 2)
        Me.lblTitAddFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitAddFile.Location = New System.Drawing.Point(196, 6)
        Me.lblTitAddFile.Name = "lblTitAddFile"
        Me.lblTitAddFile.Size = New System.Drawing.Size(105, 24)
        Me.lblTitAddFile.TabIndex = 0
        Me.lblTitAddFile.Text = "FILENAME"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(111, 251)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(186, 15)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Please enter a title for this movie:"
        '
        'btnTitAdd
        '
        Me.btnTitAdd.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnTitAdd.Location = New System.Drawing.Point(389, 265)
        Me.btnTitAdd.Name = "btnTitAdd"
        Me.TableLayoutPanel8.SetRowSpan(Me.btnTitAdd, 2)
        Me.btnTitAdd.Size = New System.Drawing.Size(75, 28)
        Me.btnTitAdd.TabIndex = 4
        Me.btnTitAdd.Text = "Okay"
        Me.btnTitAdd.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "*.torrent"
        Me.OpenFileDialog1.Filter = "Torrents|*.torrent"
        Me.OpenFileDialog1.Title = "Upload a torrent to QuaraTec"
        '
        'TableLayoutPanel14
        '
        Me.TableLayoutPanel14.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel14.ColumnCount = 5
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel14.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel14.Controls.Add(Me.MaskedTextBox1, 1, 4)
        Me.TableLayoutPanel14.Controls.Add(Me.Label27, 1, 3)
        Me.TableLayoutPanel14.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel14.Name = "TableLayoutPanel14"
        Me.TableLayoutPanel14.RowCount = 5
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel14.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel14.TabIndex = 0
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(38, 60)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(23, 20)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Password:"
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(38, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 90)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "E-mail address:"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.BackgroundImage = CType(resources.GetObject("TableLayoutPanel3.BackgroundImage"), System.Drawing.Image)
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 5
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel3.TabIndex = 0
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.BackgroundImage = CType(resources.GetObject("TableLayoutPanel4.BackgroundImage"), System.Drawing.Image)
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 33.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 5
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'pnlTVtit
        '
        Me.pnlTVtit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlTVtit.Controls.Add(Me.TableLayoutPanel21)
        Me.pnlTVtit.Location = New System.Drawing.Point(119, 51)
        Me.pnlTVtit.Name = "pnlTVtit"
        Me.pnlTVtit.Size = New System.Drawing.Size(496, 312)
        Me.pnlTVtit.TabIndex = 7
        '
        'TableLayoutPanel21
        '
        Me.TableLayoutPanel21.ColumnCount = 6
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel21.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
    End Sub

End Class
