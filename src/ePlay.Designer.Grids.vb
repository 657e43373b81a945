Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'Column20
        '
        Me.Column20.Visible = False
        Me.Column20.Width = 80
        '
        'Column2
        '
        Me.Column2.HeaderText = "Title"
        Me.Column2.MaxInputLength = 200
        Me.Column2.Name = "Column2"
        Me.Column2.ToolTipText = "Enter the title of the movie"
        Me.Column2.Width = 180
        '
        'Column3
        '
        Me.Column3.HeaderText = "Genre"
        Me.Column3.Items.AddRange(New Object() {"Action", "Adventure", "Animated", "Anime", "Biography", "Comedy", "Crime", "Documentary", "Drama", "Fantasy", "Gangster", "Horror", "Musical", "Mystery", "Prison", "Romance", "Sci-fi", "Short", "Sport", "Thriller", "War"})
        Me.Column3.Name = "Column3"
        Me.Column3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column3.Width = 90
        '
        'Column4
        '
        Me.Column4.HeaderText = "Length"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 50
        '
        'Column5
        '
        Me.Column5.HeaderText = "BBFC"
        Me.Column5.Items.AddRange(New Object() {"Uc", "U", "PG", "12A", "12", "15", "18", "R18"})
        Me.Column5.Name = "Column5"
        Me.Column5.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column5.Width = 48
        '
        'Column15
        '
        Me.Column15.HeaderText = "MPAA"
        Me.Column15.Items.AddRange(New Object() {"G", "PG", "PG-13", "R", "NC-17"})
        Me.Column15.Name = "Column15"
        Me.Column15.Width = 62
        '
        'Column16
        '
        Me.Column16.HeaderText = "OFLC"
        Me.Column16.Items.AddRange(New Object() {"E", "G", "PG", "M", "MA15+", "R18+", "X18+"})
        Me.Column16.Name = "Column16"
        Me.Column16.Width = 62
        '
        'Column6
        '
        Me.Column6.HeaderText = "Year"
        Me.Column6.MaxInputLength = 4
        Me.Column6.Name = "Column6"
        Me.Column6.Width = 36
        '
        'Column13
        '
        Me.Column13.HeaderText = "Country"
        Me.Column13.MaxInputLength = 30
        Me.Column13.Name = "Column13"
        Me.Column13.Width = 66
        '
        'Column7
        '
        Me.Column7.HeaderText = "Director"
        Me.Column7.MaxInputLength = 150
        Me.Column7.Name = "Column7"
        '
        'Column8
        '
        Me.Column8.HeaderText = "IMDB URL"
        Me.Column8.MaxInputLength = 150
        Me.Column8.Name = "Column8"
        Me.Column8.Visible = False
        '
        'Column9
        '
        Me.Column9.HeaderText = "More"
        Me.Column9.Name = "Column9"
        Me.Column9.Text = "More"
        Me.Column9.ToolTipText = "More information"
        Me.Column9.UseColumnTextForButtonValue = True
        Me.Column9.Width = 60
        '
        'Column10
        '
        Me.Column10.HeaderText = "Play"
        Me.Column10.Name = "Column10"
        Me.Column10.Text = "Play"
        Me.Column10.ToolTipText = "Play movie"
        Me.Column10.UseColumnTextForButtonValue = True
        Me.Column10.Width = 60
        '
        'Column21
        '
        Me.Column21.HeaderText = "Last watched"
        Me.Column21.Name = "Column21"
        Me.Column21.ReadOnly = True
        Me.Column21.Visible = False
        Me.Column21.Width = 120
        '
        'MovMissing
        '
        Me.MovMissing.HeaderText = "X"
        Me.MovMissing.MaxInputLength = 2
        Me.MovMissing.Name = "MovMissing"
        Me.MovMissing.Visible = False
        Me.MovMissing.Width = 22
        '
        'Column14
        '
        Me.Column14.HeaderText = "C"
        Me.Column14.MaxInputLength = 2
        Me.Column14.Name = "Column14"
        Me.Column14.Visible = False
        Me.Column14.Width = 22
        '
        'Column46
        '
        Me.Column46.HeaderText = "Colour"
        Me.Column46.Name = "Column46"
        Me.Column46.Visible = False
        '
        'menMovs
        '
        Me.menMovs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilenameToolStripMenuItem, Me.PathToolStripMenuItem, Me.SizeonDriveToolStripMenuItem, Me.AddedToolStripMenuItem, Me.ResolutionToolStripMenuItem, Me.ToolStripSeparator5, Me.IMDBURLToolStripMenuItem, Me.LastWatchedToolStripMenuItem})
        Me.menMovs.Name = "menMovs"
        Me.menMovs.Size = New System.Drawing.Size(144, 164)
        '
        'FilenameToolStripMenuItem
        '
        Me.FilenameToolStripMenuItem.CheckOnClick = True
        Me.FilenameToolStripMenuItem.Name = "FilenameToolStripMenuItem"
        Me.FilenameToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.FilenameToolStripMenuItem.Text = "Filename"
        Me.FilenameToolStripMenuItem.ToolTipText = "Toggle Filename column"
        '
        'PathToolStripMenuItem
        '
        Me.PathToolStripMenuItem.CheckOnClick = True
        Me.PathToolStripMenuItem.Name = "PathToolStripMenuItem"
        Me.PathToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.PathToolStripMenuItem.Text = "Path"
        Me.PathToolStripMenuItem.ToolTipText = "Toggle Path column"
        '
        'SizeonDriveToolStripMenuItem
        '
        Me.SizeonDriveToolStripMenuItem.CheckOnClick = True
        Me.SizeonDriveToolStripMenuItem.Name = "SizeonDriveToolStripMenuItem"
        Me.SizeonDriveToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.SizeonDriveToolStripMenuItem.Text = "Size"
        Me.SizeonDriveToolStripMenuItem.ToolTipText = "Toggle Size column"
        '
        'AddedToolStripMenuItem
        '
        Me.AddedToolStripMenuItem.CheckOnClick = True
        Me.AddedToolStripMenuItem.Name = "AddedToolStripMenuItem"
        Me.AddedToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.AddedToolStripMenuItem.Text = "Added"
        Me.AddedToolStripMenuItem.ToolTipText = "Toggle Added column"
        '
        'ResolutionToolStripMenuItem
        '
        Me.ResolutionToolStripMenuItem.CheckOnClick = True
        Me.ResolutionToolStripMenuItem.Name = "ResolutionToolStripMenuItem"
        Me.ResolutionToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.ResolutionToolStripMenuItem.Text = "Resolution"
        Me.ResolutionToolStripMenuItem.ToolTipText = "Toggle Resolution column"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(140, 6)
        '
        'IMDBURLToolStripMenuItem
        '
        Me.IMDBURLToolStripMenuItem.CheckOnClick = True
        Me.IMDBURLToolStripMenuItem.Name = "IMDBURLToolStripMenuItem"
        Me.IMDBURLToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.IMDBURLToolStripMenuItem.Text = "IMDB URL"
        Me.IMDBURLToolStripMenuItem.ToolTipText = "Toggle IMDB URL column"
        '
        'LastWatchedToolStripMenuItem
        '
        Me.LastWatchedToolStripMenuItem.CheckOnClick = True
        Me.LastWatchedToolStripMenuItem.Name = "LastWatchedToolStripMenuItem"
        Me.LastWatchedToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.LastWatchedToolStripMenuItem.Text = "Last watched"
        Me.LastWatchedToolStripMenuItem.ToolTipText = "Toggle Last watched column"
        '
        'lblMovTot
        '
        Me.lblMovTot.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMovTot.AutoSize = True
        Me.lblMovTot.Location = New System.Drawing.Point(518, 6)
        Me.lblMovTot.Name = "lblMovTot"
        Me.lblMovTot.Size = New System.Drawing.Size(54, 13)
        Me.lblMovTot.TabIndex = 4
        Me.lblMovTot.Text = "Loading..."
        '
        'tabTV
        '
        Me.tabTV.Controls.Add(Me.TableLayoutPanel19)
        Me.tabTV.Location = New System.Drawing.Point(4, 22)
        Me.tabTV.Margin = New System.Windows.Forms.Padding(0)
        Me.tabTV.Name = "tabTV"
        Me.tabTV.Size = New System.Drawing.Size(726, 338)
        Me.tabTV.TabIndex = 2
        Me.tabTV.Text = "TV Shows"
        Me.tabTV.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel19
        '
        Me.TableLayoutPanel19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel19.ColumnCount = 7
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 27.5!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 5.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.5!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel19.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 15.0!))
        Me.TableLayoutPanel19.Controls.Add(Me.dgvTV, 0, 1)
        Me.TableLayoutPanel19.Controls.Add(Me.txtTV, 1, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.cmbTV, 0, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.btnTVwatch, 6, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.btnTVsave, 5, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.lblTV, 4, 0)
        Me.TableLayoutPanel19.Controls.Add(Me.mkcWatchCol, 2, 0)
        Me.TableLayoutPanel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel19.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel19.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel19.Name = "TableLayoutPanel19"
        Me.TableLayoutPanel19.RowCount = 2
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel19.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel19.Size = New System.Drawing.Size(726, 338)
        Me.TableLayoutPanel19.TabIndex = 1
        '
        'dgvTV
        '
        Me.dgvTV.AllowUserToAddRows = False
        Me.dgvTV.AllowUserToDeleteRows = False
        Me.dgvTV.AllowUserToOrderColumns = True
        Me.dgvTV.AllowUserToResizeRows = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(221, Byte), Integer), CType(CType(171, Byte), Integer))
        Me.dgvTV.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvTV.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTV.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.Column36, Me.Column34, Me.Column37, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17, Me.DataGridViewTextBoxColumn18, Me.DataGridViewButtonColumn1, Me.Column35, Me.Column30, Me.DataGridViewTextBoxColumn19, Me.DataGridViewTextBoxColumn20, Me.Column47})
        Me.TableLayoutPanel19.SetColumnSpan(Me.dgvTV, 7)
        Me.dgvTV.ContextMenuStrip = Me.menTV
        Me.dgvTV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTV.Location = New System.Drawing.Point(3, 29)
        Me.dgvTV.MultiSelect = False
        Me.dgvTV.Name = "dgvTV"
        Me.dgvTV.RowHeadersVisible = False
        Me.dgvTV.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvTV.Size = New System.Drawing.Size(720, 306)
        Me.dgvTV.TabIndex = 5
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Filename"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Path"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Size"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 50
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Added"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        Me.DataGridViewTextBoxColumn11.Width = 120
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Resolution"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 80
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "TV Show"
        Me.DataGridViewTextBoxColumn13.MaxInputLength = 200
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ToolTipText = "Enter the show, season & episode"
        Me.DataGridViewTextBoxColumn13.Width = 155
        '
        'Column36
        '
        Me.Column36.HeaderText = "S x E"
        Me.Column36.Name = "Column36"
        Me.Column36.ToolTipText = "Season & Episode"
        Me.Column36.Width = 55
        '
        'Column34
        '
        Me.Column34.HeaderText = "Episode title"
        Me.Column34.Name = "Column34"
        Me.Column34.Width = 180
        '
        'Column37
        '
        Me.Column37.HeaderText = "Genre"
        Me.Column37.Items.AddRange(New Object() {"Action", "Adventure", "Animated", "Anime", "Comedy", "Cooking", "Crime", "D.I.Y.", "Documentary", "Drama", "Edutainment", "Fantasy", "Game show", "Horror", "Improvised", "Kids TV", "Medical", "Medical drama", "Musical", "Mystery", "Reality", "Romance", "Romantic comedy", "Sci-fi", "Sitcom", "Soap", "Sports", "Talk show", "Thriller", "War"})
        Me.Column37.Name = "Column37"
        Me.Column37.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "Length"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Width = 50
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Air date"
        Me.DataGridViewTextBoxColumn15.MaxInputLength = 32
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 105
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "Country"
        Me.DataGridViewTextBoxColumn16.MaxInputLength = 30
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Visible = False
        Me.DataGridViewTextBoxColumn16.Width = 66
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Creator"
        Me.DataGridViewTextBoxColumn17.MaxInputLength = 150
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "IMDB URL"
        Me.DataGridViewTextBoxColumn18.MaxInputLength = 150
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewButtonColumn1
        '
        Me.DataGridViewButtonColumn1.HeaderText = "More"
        Me.DataGridViewButtonColumn1.Name = "DataGridViewButtonColumn1"
        Me.DataGridViewButtonColumn1.Text = "More"
        Me.DataGridViewButtonColumn1.ToolTipText = "More information"
        Me.DataGridViewButtonColumn1.UseColumnTextForButtonValue = True
        Me.DataGridViewButtonColumn1.Width = 60
        '
        'Column35
        '
        Me.Column35.HeaderText = "Play"
        Me.Column35.Name = "Column35"
        Me.Column35.Text = "Play"
        Me.Column35.ToolTipText = "Play episode"
        Me.Column35.UseColumnTextForButtonValue = True
        Me.Column35.Width = 60
        '
        'Column30
        '
        Me.Column30.HeaderText = ""
        Me.Column30.Name = "Column30"
        Me.Column30.Width = 32
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "Last watched"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Visible = False
        Me.DataGridViewTextBoxColumn19.Width = 120
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "X"
        Me.DataGridViewTextBoxColumn20.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.Visible = False
        Me.DataGridViewTextBoxColumn20.Width = 22
        '
        'Column47
        '
        Me.Column47.HeaderText = "Colour"
        Me.Column47.Name = "Column47"
        Me.Column47.Visible = False
        '
        'menTV
        '
        Me.menTV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TVFilenameToolStripMenuItem, Me.TVPathToolStripMenuItem, Me.TVSizeToolStripMenuItem, Me.TVAddedToolStripMenuItem, Me.TVResolutionToolStripMenuItem, Me.ToolStripSeparator17, Me.EpisodeTitleToolStripMenuItem, Me.GenreToolStripMenuItem, Me.LengthToolStripMenuItem, Me.AirDateToolStripMenuItem, Me.CountryToolStripMenuItem, Me.CreatorToolStripMenuItem, Me.ToolStripSeparator1, Me.TVIMDBURLToolStripMenuItem, Me.TVLastWatchedToolStripMenuItem})
        Me.menTV.Name = "menMovs"
        Me.menTV.Size = New System.Drawing.Size(144, 302)
        '
        'TVFilenameToolStripMenuItem
        '
        Me.TVFilenameToolStripMenuItem.CheckOnClick = True
        Me.TVFilenameToolStripMenuItem.Name = "TVFilenameToolStripMenuItem"
        Me.TVFilenameToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.TVFilenameToolStripMenuItem.Text = "Filename"
        Me.TVFilenameToolStripMenuItem.ToolTipText = "Toggle Filename column"
        '
        'TVPathToolStripMenuItem
        '
        Me.TVPathToolStripMenuItem.CheckOnClick = True
        Me.TVPathToolStripMenuItem.Name = "TVPathToolStripMenuItem"
        Me.TVPathToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.TVPathToolStripMenuItem.Text = "Path"
        Me.TVPathToolStripMenuItem.ToolTipText = "Toggle Path column"
        '
        'TVSizeToolStripMenuItem
        '
        Me.TVSizeToolStripMenuItem.CheckOnClick = True
        Me.TVSizeToolStripMenuItem.Name = "TVSizeToolStripMenuItem"
        Me.TVSizeToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.TVSizeToolStripMenuItem.Text = "Size"
        Me.TVSizeToolStripMenuItem.ToolTipText = "Toggle Size column"
        '
        'TVAddedToolStripMenuItem
        '
        Me.TVAddedToolStripMenuItem.CheckOnClick = True
        Me.TVAddedToolStripMenuItem.Name = "TVAddedToolStripMenuItem"
        Me.TVAddedToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.TVAddedToolStripMenuItem.Text = "Added"
        Me.TVAddedToolStripMenuItem.ToolTipText = "Toggle Added column"
        '
        'TVResolutionToolStripMenuItem
        '
        Me.TVResolutionToolStripMenuItem.CheckOnClick = True
        Me.TVResolutionToolStripMenuItem.Name = "TVResolutionToolStripMenuItem"
        Me.TVResolutionToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.TVResolutionToolStripMenuItem.Text = "Resolution"
        Me.TVResolutionToolStripMenuItem.ToolTipText = "Toggle Resolution column"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(140, 6)
        '
        'EpisodeTitleToolStripMenuItem
        '
        Me.EpisodeTitleToolStripMenuItem.Checked = True
        Me.EpisodeTitleToolStripMenuItem.CheckOnClick = True
        Me.EpisodeTitleToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.EpisodeTitleToolStripMenuItem.Name = "EpisodeTitleToolStripMenuItem"
        Me.EpisodeTitleToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.EpisodeTitleToolStripMenuItem.Text = "Episode title"
        Me.EpisodeTitleToolStripMenuItem.ToolTipText = "Toggle Episode title column"
        '
        'GenreToolStripMenuItem
        '
        Me.GenreToolStripMenuItem.CheckOnClick = True
        Me.GenreToolStripMenuItem.Name = "GenreToolStripMenuItem"
        Me.GenreToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.GenreToolStripMenuItem.Text = "Genre"
        Me.GenreToolStripMenuItem.ToolTipText = "Toggle Genre column"
        '
        'LengthToolStripMenuItem
        '
        Me.LengthToolStripMenuItem.Checked = True
        Me.LengthToolStripMenuItem.CheckOnClick = True
        Me.LengthToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.LengthToolStripMenuItem.Name = "LengthToolStripMenuItem"
        Me.LengthToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.LengthToolStripMenuItem.Text = "Length"
        Me.LengthToolStripMenuItem.ToolTipText = "Toggle Length column"
        '
        'AirDateToolStripMenuItem
        '
        Me.AirDateToolStripMenuItem.Checked = True
        Me.AirDateToolStripMenuItem.CheckOnClick = True
        Me.AirDateToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AirDateToolStripMenuItem.Name = "AirDateToolStripMenuItem"
        Me.AirDateToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.AirDateToolStripMenuItem.Text = "Air date"
        Me.AirDateToolStripMenuItem.ToolTipText = "Toggle Year column"
        '
        'CountryToolStripMenuItem
        '
        Me.CountryToolStripMenuItem.CheckOnClick = True
        Me.CountryToolStripMenuItem.Name = "CountryToolStripMenuItem"
        Me.CountryToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.CountryToolStripMenuItem.Text = "Country"
        '
        'CreatorToolStripMenuItem
        '
        Me.CreatorToolStripMenuItem.CheckOnClick = True
        Me.CreatorToolStripMenuItem.Name = "CreatorToolStripMenuItem"
        Me.CreatorToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.CreatorToolStripMenuItem.Text = "Creator"
        Me.CreatorToolStripMenuItem.ToolTipText = "Toggle Creator column"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(140, 6)
        '
        'TVIMDBURLToolStripMenuItem
        '
        Me.TVIMDBURLToolStripMenuItem.CheckOnClick = True
        Me.TVIMDBURLToolStripMenuItem.Name = "TVIMDBURLToolStripMenuItem"
        Me.TVIMDBURLToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.TVIMDBURLToolStripMenuItem.Text = "IMDB URL"
        Me.TVIMDBURLToolStripMenuItem.ToolTipText = "Toggle IMDB URL column"
        '
        'TVLastWatchedToolStripMenuItem
        '
        Me.TVLastWatchedToolStripMenuItem.CheckOnClick = True
        Me.TVLastWatchedToolStripMenuItem.Name = "TVLastWatchedToolStripMenuItem"
        Me.TVLastWatchedToolStripMenuItem.Size = New System.Drawing.Size(143, 22)
        Me.TVLastWatchedToolStripMenuItem.Text = "Last watched"
        Me.TVLastWatchedToolStripMenuItem.ToolTipText = "Toggle Last watched column"
        '
        'lblTV
        '
        Me.lblTV.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTV.AutoSize = True
        Me.lblTV.Location = New System.Drawing.Point(466, 6)
        Me.lblTV.Name = "lblTV"
        Me.lblTV.Size = New System.Drawing.Size(54, 13)
        Me.lblTV.TabIndex = 4
        Me.lblTV.Text = "Loading..."
        '
        'tabHistory
        '
        Me.tabHistory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tabHistory.Controls.Add(Me.TableLayoutPanel18)
        Me.tabHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Padding = New System.Windows.Forms.Padding(3)
        Me.tabHistory.Size = New System.Drawing.Size(726, 338)
        Me.tabHistory.TabIndex = 9
        Me.tabHistory.Text = "History"
        '
        'TableLayoutPanel18
        '
        Me.TableLayoutPanel18.ColumnCount = 2
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 70.0!))
        Me.TableLayoutPanel18.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.TableLayoutPanel18.Controls.Add(Me.dgvHistory, 0, 1)
        Me.TableLayoutPanel18.Controls.Add(Me.Label37, 0, 0)
        Me.TableLayoutPanel18.Controls.Add(Me.btnPost, 1, 0)
        Me.TableLayoutPanel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel18.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel18.Name = "TableLayoutPanel18"
        Me.TableLayoutPanel18.RowCount = 2
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel18.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel18.Size = New System.Drawing.Size(720, 332)
        Me.TableLayoutPanel18.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(150, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(203, 24)
        Me.Label37.TabIndex = 1
        Me.Label37.Text = "ePlay Watched History:"
        '
        'tabPlayaz
        '
        Me.tabPlayaz.BackColor = System.Drawing.Color.Silver
        Me.tabPlayaz.Controls.Add(Me.tabsPlayaz)
        Me.tabPlayaz.Location = New System.Drawing.Point(4, 22)
        Me.tabPlayaz.Margin = New System.Windows.Forms.Padding(0)
        Me.tabPlayaz.Name = "tabPlayaz"
        Me.tabPlayaz.Size = New System.Drawing.Size(726, 338)
        Me.tabPlayaz.TabIndex = 10
        Me.tabPlayaz.Text = "ePlayaz"
        '
        'tabsPlayaz
        '
        Me.tabsPlayaz.Controls.Add(Me.tabLogin)
        Me.tabsPlayaz.Controls.Add(Me.tabZhome)
        Me.tabsPlayaz.Controls.Add(Me.tabZacc)
        Me.tabsPlayaz.Controls.Add(Me.tabZsets)
        Me.tabsPlayaz.Controls.Add(Me.tabZcharts)
        Me.tabsPlayaz.Controls.Add(Me.tabZsys0)
        Me.tabsPlayaz.Controls.Add(Me.tabZfriends)
        Me.tabsPlayaz.Controls.Add(Me.tabZRmndr)
        Me.tabsPlayaz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabsPlayaz.Location = New System.Drawing.Point(0, 0)
        Me.tabsPlayaz.Margin = New System.Windows.Forms.Padding(0)
        Me.tabsPlayaz.Name = "tabsPlayaz"
        Me.tabsPlayaz.Padding = New System.Drawing.Point(0, 0)
        Me.tabsPlayaz.SelectedIndex = 0
        Me.tabsPlayaz.Size = New System.Drawing.Size(726, 338)
        Me.tabsPlayaz.TabIndex = 0
        '
        'tabLogin
        '
        Me.tabLogin.Controls.Add(Me.TableLayoutPanel12)
        Me.tabLogin.Location = New System.Drawing.Point(4, 22)
        Me.tabLogin.Margin = New System.Windows.Forms.Padding(0)
        Me.tabLogin.Name = "tabLogin"
        Me.tabLogin.Size = New System.Drawing.Size(718, 312)
        Me.tabLogin.TabIndex = 0
        Me.tabLogin.Text = "Login"
        Me.tabLogin.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel12
        '
        Me.TableLayoutPanel12.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel12.ColumnCount = 5
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel12.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel12.Controls.Add(Me.Label13, 1, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.txtLog1, 1, 3)
        Me.TableLayoutPanel12.Controls.Add(Me.Label14, 1, 2)
        Me.TableLayoutPanel12.Controls.Add(Me.Label15, 1, 4)
        Me.TableLayoutPanel12.Controls.Add(Me.txtLog2, 1, 5)
        Me.TableLayoutPanel12.Controls.Add(Me.Label16, 3, 1)
        Me.TableLayoutPanel12.Controls.Add(Me.Label17, 3, 2)
        Me.TableLayoutPanel12.Controls.Add(Me.txtLog1B, 3, 3)
        Me.TableLayoutPanel12.Controls.Add(Me.Label18, 3, 4)
        Me.TableLayoutPanel12.Controls.Add(Me.dtpLog, 3, 5)
        Me.TableLayoutPanel12.Controls.Add(Me.btnLogB, 3, 7)
        Me.TableLayoutPanel12.Controls.Add(Me.chkLog2, 1, 6)
        Me.TableLayoutPanel12.Controls.Add(Me.btnLog, 1, 7)
        Me.TableLayoutPanel12.Controls.Add(Me.btnRegGo, 2, 7)
        Me.TableLayoutPanel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel12.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel12.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel12.Name = "TableLayoutPanel12"
        Me.TableLayoutPanel12.RowCount = 10
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.627726!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.26958!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel12.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel12.Size = New System.Drawing.Size(718, 312)
        Me.TableLayoutPanel12.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(38, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 16)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "ePlayaz login:"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(38, 77)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 15)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "E-mail address:"
        '
        'Label15
        '
        Me.Label15.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(38, 140)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(64, 15)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "Password:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label16.Location = New System.Drawing.Point(362, 31)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(166, 16)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Forgotten your password ?"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(362, 77)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 15)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "E-mail address:"
        '
        'Label18
        '
        Me.Label18.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(362, 140)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(76, 15)
        Me.Label18.TabIndex = 11
        Me.Label18.Text = "Date of birth:"
        '
        'tabZhome
        '
        Me.tabZhome.Controls.Add(Me.wwwPlaya)
        Me.tabZhome.Location = New System.Drawing.Point(4, 22)
        Me.tabZhome.Margin = New System.Windows.Forms.Padding(0)
        Me.tabZhome.Name = "tabZhome"
        Me.tabZhome.Size = New System.Drawing.Size(718, 312)
        Me.tabZhome.TabIndex = 6
        Me.tabZhome.Text = "Home"
        Me.tabZhome.UseVisualStyleBackColor = True
        '
        'wwwPlaya
        '
        Me.wwwPlaya.ContextMenuStrip = Me.menPlayaz
        Me.wwwPlaya.Dock = System.Windows.Forms.DockStyle.Fill
        Me.wwwPlaya.Location = New System.Drawing.Point(0, 0)
        Me.wwwPlaya.MinimumSize = New System.Drawing.Size(20, 20)
        Me.wwwPlaya.Name = "wwwPlaya"
        Me.wwwPlaya.Size = New System.Drawing.Size(718, 312)
        Me.wwwPlaya.TabIndex = 0
        '
        'menPlayaz
        '
        Me.menPlayaz.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenInBrowserToolStripMenuItem})
        Me.menPlayaz.Name = "menPlayaz"
        Me.menPlayaz.Size = New System.Drawing.Size(162, 26)
        '
        'OpenInBrowserToolStripMenuItem
        '
        Me.OpenInBrowserToolStripMenuItem.Name = "OpenInBrowserToolStripMenuItem"
        Me.OpenInBrowserToolStripMenuItem.Size = New System.Drawing.Size(161, 22)
        Me.OpenInBrowserToolStripMenuItem.Text = "Open in browser"
        Me.OpenInBrowserToolStripMenuItem.ToolTipText = "Open in default web browser"
        '
        'tabZacc
        '
        Me.tabZacc.Controls.Add(Me.TableLayoutPanel13)
        Me.tabZacc.Location = New System.Drawing.Point(4, 22)
        Me.tabZacc.Name = "tabZacc"
        Me.tabZacc.Padding = New System.Windows.Forms.Padding(3)
        Me.tabZacc.Size = New System.Drawing.Size(718, 312)
        Me.tabZacc.TabIndex = 1
        Me.tabZacc.Text = "Account"
        Me.tabZacc.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel13
        '
        Me.TableLayoutPanel13.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel13.ColumnCount = 5
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel13.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 37.0!))
        Me.TableLayoutPanel13.Controls.Add(Me.txtAcPword, 1, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.Label22, 1, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.Label20, 3, 1)
        Me.TableLayoutPanel13.Controls.Add(Me.cmbAcSex, 3, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.Label25, 3, 3)
        Me.TableLayoutPanel13.Controls.Add(Me.dtpAcDOB, 3, 4)
        Me.TableLayoutPanel13.Controls.Add(Me.Label23, 3, 5)
        Me.TableLayoutPanel13.Controls.Add(Me.cmbAcCunt, 3, 6)
        Me.TableLayoutPanel13.Controls.Add(Me.txtAcRname, 1, 8)
        Me.TableLayoutPanel13.Controls.Add(Me.Label21, 1, 5)
        Me.TableLayoutPanel13.Controls.Add(Me.txtAcSname, 1, 6)
        Me.TableLayoutPanel13.Controls.Add(Me.Label24, 1, 7)
        Me.TableLayoutPanel13.Controls.Add(Me.Label29, 1, 0)
        Me.TableLayoutPanel13.Controls.Add(Me.btnAcSave, 3, 9)
        Me.TableLayoutPanel13.Controls.Add(Me.lblAcRank, 3, 8)
        Me.TableLayoutPanel13.Controls.Add(Me.lblACjoined, 3, 7)
        Me.TableLayoutPanel13.Controls.Add(Me.txtAcEmail, 1, 2)
        Me.TableLayoutPanel13.Controls.Add(Me.Label26, 1, 1)
        Me.TableLayoutPanel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel13.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel13.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel13.Name = "TableLayoutPanel13"
        Me.TableLayoutPanel13.RowCount = 10
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 9.627726!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.26958!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel13.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.01284!))
        Me.TableLayoutPanel13.Size = New System.Drawing.Size(712, 306)
        Me.TableLayoutPanel13.TabIndex = 1
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(38, 105)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 15)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Password:"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(358, 45)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 15)
        Me.Label20.TabIndex = 15
        Me.Label20.Text = "Sex:"
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(358, 105)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(76, 15)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Date of birth:"
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(358, 165)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 15)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "Country:"
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(38, 165)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(84, 15)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Screen name:"
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(38, 225)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 15)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "Real name:"
        '
        'Label29
        '
        Me.Label29.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label29.AutoSize = True
        Me.TableLayoutPanel13.SetColumnSpan(Me.Label29, 3)
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label29.Location = New System.Drawing.Point(263, 7)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(184, 16)
        Me.Label29.TabIndex = 21
        Me.Label29.Text = "My ""ePlayaz"" account details:"
        '
        'lblAcRank
        '
        Me.lblAcRank.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAcRank.AutoSize = True
        Me.lblAcRank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcRank.Location = New System.Drawing.Point(358, 247)
        Me.lblAcRank.Name = "lblAcRank"
        Me.lblAcRank.Size = New System.Drawing.Size(114, 16)
        Me.lblAcRank.TabIndex = 22
        Me.lblAcRank.Text = "Your ePlaya rank:"
        '
        'lblACjoined
        '
        Me.lblACjoined.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblACjoined.AutoSize = True
        Me.lblACjoined.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblACjoined.Location = New System.Drawing.Point(358, 224)
        Me.lblACjoined.Name = "lblACjoined"
        Me.lblACjoined.Size = New System.Drawing.Size(96, 16)
        Me.lblACjoined.TabIndex = 23
        Me.lblACjoined.Text = "Member since:"
        '
        'Label26
        '
        Me.Label26.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(38, 45)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(93, 15)
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "E-mail address:"
        '
        'tabZsets
        '
        Me.tabZsets.BackColor = System.Drawing.Color.Silver
        Me.tabZsets.Controls.Add(Me.TableLayoutPanel17)
        Me.tabZsets.Location = New System.Drawing.Point(4, 22)
        Me.tabZsets.Name = "tabZsets"
        Me.tabZsets.Padding = New System.Windows.Forms.Padding(3)
        Me.tabZsets.Size = New System.Drawing.Size(718, 312)
        Me.tabZsets.TabIndex = 4
        Me.tabZsets.Text = "Settings"
        Me.tabZsets.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.BackColor = System.Drawing.Color.LightGray
        Me.TableLayoutPanel17.ColumnCount = 4
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 38.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 12.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.Label34, 2, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.chkACS5, 2, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.chkACS0, 0, 2)
        Me.TableLayoutPanel17.Controls.Add(Me.chkACS1, 0, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.chkACS4, 0, 8)
        Me.TableLayoutPanel17.Controls.Add(Me.chkACS3, 0, 7)
        Me.TableLayoutPanel17.Controls.Add(Me.chkACS2, 0, 6)
        Me.TableLayoutPanel17.Controls.Add(Me.Label35, 0, 1)
        Me.TableLayoutPanel17.Controls.Add(Me.Label36, 0, 5)
        Me.TableLayoutPanel17.Controls.Add(Me.btnACSsave, 2, 9)
        Me.TableLayoutPanel17.Controls.Add(Me.btnACS1, 2, 7)
        Me.TableLayoutPanel17.Controls.Add(Me.btnACS0, 2, 6)
        Me.TableLayoutPanel17.Controls.Add(Me.chkACS6, 2, 4)
        Me.TableLayoutPanel17.Controls.Add(Me.Label50, 2, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.numACS, 3, 3)
        Me.TableLayoutPanel17.Controls.Add(Me.chkACS7, 2, 5)
        Me.TableLayoutPanel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 10
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(712, 306)
        Me.TableLayoutPanel17.TabIndex = 0
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label34.AutoSize = True
        Me.TableLayoutPanel17.SetColumnSpan(Me.Label34, 2)
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Green
        Me.Label34.Location = New System.Drawing.Point(468, 36)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(132, 18)
        Me.Label34.TabIndex = 0
        Me.Label34.Text = "VIP members only:"
        '
        'chkACS5
        '
        Me.chkACS5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkACS5.AutoSize = True
        Me.chkACS5.Checked = True
        Me.chkACS5.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TableLayoutPanel17.SetColumnSpan(Me.chkACS5, 2)
        Me.chkACS5.Enabled = False
        Me.chkACS5.Location = New System.Drawing.Point(388, 66)
        Me.chkACS5.Name = "chkACS5"
        Me.chkACS5.Size = New System.Drawing.Size(292, 17)
        Me.chkACS5.TabIndex = 2
        Me.chkACS5.Text = "Invite non ePlaya members to join when I try to add them"
        Me.chkACS5.UseVisualStyleBackColor = True
        '
        'chkACS0
        '
        Me.chkACS0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkACS0.AutoSize = True
        Me.chkACS0.Checked = True
        Me.chkACS0.CheckState = System.Windows.Forms.CheckState.Checked
    End Sub

End Class
