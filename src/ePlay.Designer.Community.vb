Partial Class ePlay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        '
        'chkACS0
        '
        Me.TableLayoutPanel17.SetColumnSpan(Me.chkACS0, 2)
        Me.chkACS0.Location = New System.Drawing.Point(62, 66)
        Me.chkACS0.Name = "chkACS0"
        Me.chkACS0.Size = New System.Drawing.Size(231, 17)
        Me.chkACS0.TabIndex = 3
        Me.chkACS0.Text = "E-mail me when a friend requests to add me"
        Me.chkACS0.UseVisualStyleBackColor = True
        '
        'chkACS1
        '
        Me.chkACS1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkACS1.AutoSize = True
        Me.TableLayoutPanel17.SetColumnSpan(Me.chkACS1, 2)
        Me.chkACS1.Location = New System.Drawing.Point(32, 96)
        Me.chkACS1.Name = "chkACS1"
        Me.chkACS1.Size = New System.Drawing.Size(291, 17)
        Me.chkACS1.TabIndex = 1
        Me.chkACS1.Text = "E-mail me when a friend watches a movie I haven't seen"
        Me.chkACS1.UseVisualStyleBackColor = True
        Me.chkACS1.Visible = False
        '
        'chkACS4
        '
        Me.chkACS4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkACS4.AutoSize = True
        Me.chkACS4.Checked = True
        Me.chkACS4.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TableLayoutPanel17.SetColumnSpan(Me.chkACS4, 2)
        Me.chkACS4.Location = New System.Drawing.Point(42, 246)
        Me.chkACS4.Name = "chkACS4"
        Me.chkACS4.Size = New System.Drawing.Size(271, 17)
        Me.chkACS4.TabIndex = 6
        Me.chkACS4.Text = "Notify me of my country's public events and holidays"
        Me.chkACS4.UseVisualStyleBackColor = True
        '
        'chkACS3
        '
        Me.chkACS3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkACS3.AutoSize = True
        Me.chkACS3.Checked = True
        Me.chkACS3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TableLayoutPanel17.SetColumnSpan(Me.chkACS3, 2)
        Me.chkACS3.Location = New System.Drawing.Point(62, 216)
        Me.chkACS3.Name = "chkACS3"
        Me.chkACS3.Size = New System.Drawing.Size(232, 17)
        Me.chkACS3.TabIndex = 5
        Me.chkACS3.Text = "Display my reminders over my video content"
        Me.chkACS3.UseVisualStyleBackColor = True
        '
        'chkACS2
        '
        Me.chkACS2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkACS2.AutoSize = True
        Me.chkACS2.Checked = True
        Me.chkACS2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.TableLayoutPanel17.SetColumnSpan(Me.chkACS2, 2)
        Me.chkACS2.Location = New System.Drawing.Point(30, 186)
        Me.chkACS2.Name = "chkACS2"
        Me.chkACS2.Size = New System.Drawing.Size(295, 17)
        Me.chkACS2.TabIndex = 7
        Me.chkACS2.Text = "Tell me what my friend's thought when I watch something"
        Me.chkACS2.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label35.AutoSize = True
        Me.TableLayoutPanel17.SetColumnSpan(Me.Label35, 2)
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label35.Location = New System.Drawing.Point(133, 37)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(89, 15)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "E-mail options:"
        '
        'Label36
        '
        Me.Label36.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label36.AutoSize = True
        Me.TableLayoutPanel17.SetColumnSpan(Me.Label36, 2)
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label36.Location = New System.Drawing.Point(126, 157)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(104, 15)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "Video overlay text:"
        '
        'btnACS1
        '
        Me.btnACS1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel17.SetColumnSpan(Me.btnACS1, 2)
        Me.btnACS1.Enabled = False
        Me.btnACS1.Location = New System.Drawing.Point(411, 213)
        Me.btnACS1.Name = "btnACS1"
        Me.btnACS1.Size = New System.Drawing.Size(246, 23)
        Me.btnACS1.TabIndex = 11
        Me.btnACS1.Text = "E-mail TV show recommendations"
        Me.btnACS1.UseVisualStyleBackColor = True
        Me.btnACS1.Visible = False
        '
        'btnACS0
        '
        Me.btnACS0.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel17.SetColumnSpan(Me.btnACS0, 2)
        Me.btnACS0.Enabled = False
        Me.btnACS0.Location = New System.Drawing.Point(411, 183)
        Me.btnACS0.Name = "btnACS0"
        Me.btnACS0.Size = New System.Drawing.Size(246, 23)
        Me.btnACS0.TabIndex = 10
        Me.btnACS0.Text = "E-mail movie recommendations"
        Me.btnACS0.UseVisualStyleBackColor = True
        Me.btnACS0.Visible = False
        '
        'chkACS6
        '
        Me.chkACS6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkACS6.AutoSize = True
        Me.TableLayoutPanel17.SetColumnSpan(Me.chkACS6, 2)
        Me.chkACS6.Enabled = False
        Me.chkACS6.Location = New System.Drawing.Point(426, 126)
        Me.chkACS6.Name = "chkACS6"
        Me.chkACS6.Size = New System.Drawing.Size(215, 17)
        Me.chkACS6.TabIndex = 4
        Me.chkACS6.Text = "Hide my ePlay watch history from friends"
        Me.chkACS6.UseVisualStyleBackColor = True
        '
        'Label50
        '
        Me.Label50.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(382, 98)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(241, 13)
        Me.Label50.TabIndex = 13
        Me.Label50.Text = "Max # of watched items to include on web profile:"
        '
        'chkACS7
        '
        Me.chkACS7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkACS7.AutoSize = True
        Me.TableLayoutPanel17.SetColumnSpan(Me.chkACS7, 2)
        Me.chkACS7.Location = New System.Drawing.Point(444, 156)
        Me.chkACS7.Name = "chkACS7"
        Me.chkACS7.Size = New System.Drawing.Size(180, 17)
        Me.chkACS7.TabIndex = 15
        Me.chkACS7.Text = "Hide my ePlay library from friends"
        Me.chkACS7.UseVisualStyleBackColor = True
        Me.chkACS7.Visible = False
        '
        'tabZcharts
        '
        Me.tabZcharts.BackColor = System.Drawing.Color.Gray
        Me.tabZcharts.Controls.Add(Me.TableLayoutPanel15)
        Me.tabZcharts.Location = New System.Drawing.Point(4, 22)
        Me.tabZcharts.Name = "tabZcharts"
        Me.tabZcharts.Padding = New System.Windows.Forms.Padding(3)
        Me.tabZcharts.Size = New System.Drawing.Size(718, 312)
        Me.tabZcharts.TabIndex = 2
        Me.tabZcharts.Text = "Charts"
        Me.tabZcharts.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel15
        '
        Me.TableLayoutPanel15.ColumnCount = 2
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.Controls.Add(Me.DataGridView1, 0, 3)
        Me.TableLayoutPanel15.Controls.Add(Me.dgvTop10Mv, 0, 1)
        Me.TableLayoutPanel15.Controls.Add(Me.Label31, 1, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.Label30, 0, 0)
        Me.TableLayoutPanel15.Controls.Add(Me.Label32, 0, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.Label33, 1, 2)
        Me.TableLayoutPanel15.Controls.Add(Me.dgvPlayaz, 1, 3)
        Me.TableLayoutPanel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel15.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel15.Name = "TableLayoutPanel15"
        Me.TableLayoutPanel15.RowCount = 4
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel15.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel15.Size = New System.Drawing.Size(712, 306)
        Me.TableLayoutPanel15.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8})
        Me.DataGridView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView1.Location = New System.Drawing.Point(0, 175)
        Me.DataGridView1.Margin = New System.Windows.Forms.Padding(0)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(356, 131)
        Me.DataGridView1.TabIndex = 6
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "#"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 30
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "TV Show"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 150
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Genre"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Watched"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 55
        '
        'dgvTop10Mv
        '
        Me.dgvTop10Mv.AllowUserToAddRows = False
        Me.dgvTop10Mv.AllowUserToDeleteRows = False
        Me.dgvTop10Mv.AllowUserToOrderColumns = True
        Me.dgvTop10Mv.AllowUserToResizeRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvTop10Mv.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvTop10Mv.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTop10Mv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn5})
        Me.dgvTop10Mv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTop10Mv.Location = New System.Drawing.Point(0, 22)
        Me.dgvTop10Mv.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvTop10Mv.MultiSelect = False
        Me.dgvTop10Mv.Name = "dgvTop10Mv"
        Me.dgvTop10Mv.ReadOnly = True
        Me.dgvTop10Mv.RowHeadersVisible = False
        Me.dgvTop10Mv.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTop10Mv.Size = New System.Drawing.Size(356, 131)
        Me.dgvTop10Mv.TabIndex = 5
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "#"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 30
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Movie title"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 210
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "Watched"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 70
        '
        'Label31
        '
        Me.Label31.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.Label31.Location = New System.Drawing.Point(380, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(307, 16)
        Me.Label31.TabIndex = 1
        Me.Label31.Text = "INCOMPLETE! - TO BE FINISHED FOR v1.1"
        '
        'Label30
        '
        Me.Label30.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.Label30.Location = New System.Drawing.Point(121, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(114, 16)
        Me.Label30.TabIndex = 0
        Me.Label30.Text = "Top 10 Movies:"
        '
        'Label32
        '
        Me.Label32.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.Label32.Location = New System.Drawing.Point(111, 159)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(133, 16)
        Me.Label32.TabIndex = 2
        Me.Label32.Text = "Top 10 TV Shows:"
        '
        'Label33
        '
        Me.Label33.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.PaleTurquoise
        Me.Label33.Location = New System.Drawing.Point(474, 159)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(120, 16)
        Me.Label33.TabIndex = 3
        Me.Label33.Text = "Top 10 ePlayaz:"
        '
        'dgvPlayaz
        '
        Me.dgvPlayaz.AllowUserToAddRows = False
        Me.dgvPlayaz.AllowUserToDeleteRows = False
        Me.dgvPlayaz.AllowUserToOrderColumns = True
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgvPlayaz.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPlayaz.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPlayaz.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column26, Me.Column22, Me.Column23, Me.Column24, Me.Column25})
        Me.dgvPlayaz.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPlayaz.Location = New System.Drawing.Point(356, 175)
        Me.dgvPlayaz.Margin = New System.Windows.Forms.Padding(0)
        Me.dgvPlayaz.Name = "dgvPlayaz"
        Me.dgvPlayaz.ReadOnly = True
        Me.dgvPlayaz.RowHeadersVisible = False
        Me.dgvPlayaz.Size = New System.Drawing.Size(356, 131)
        Me.dgvPlayaz.TabIndex = 4
        '
        'Column26
        '
        Me.Column26.HeaderText = "#"
        Me.Column26.Name = "Column26"
        Me.Column26.ReadOnly = True
        Me.Column26.Width = 30
        '
        'Column22
        '
        Me.Column22.HeaderText = "ePlaya"
        Me.Column22.Name = "Column22"
        Me.Column22.ReadOnly = True
        Me.Column22.Width = 90
        '
        'Column23
        '
        Me.Column23.HeaderText = "Rank"
        Me.Column23.Name = "Column23"
        Me.Column23.ReadOnly = True
        Me.Column23.Width = 80
        '
        'Column24
        '
        Me.Column24.HeaderText = "Country"
        Me.Column24.Name = "Column24"
        Me.Column24.ReadOnly = True
        Me.Column24.Width = 80
        '
        'Column25
        '
        Me.Column25.HeaderText = "Watched"
        Me.Column25.Name = "Column25"
        Me.Column25.ReadOnly = True
        Me.Column25.Width = 55
        '
        'tabZsys0
        '
        Me.tabZsys0.Controls.Add(Me.TableLayoutPanel16)
        Me.tabZsys0.Location = New System.Drawing.Point(4, 22)
        Me.tabZsys0.Name = "tabZsys0"
        Me.tabZsys0.Padding = New System.Windows.Forms.Padding(3)
        Me.tabZsys0.Size = New System.Drawing.Size(718, 312)
        Me.tabZsys0.TabIndex = 3
        Me.tabZsys0.Text = "(charts)"
        Me.tabZsys0.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 3
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
        Me.TableLayoutPanel16.Controls.Add(Me.dgvSYSmov, 0, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.lstUSN, 2, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.lstFriends, 0, 1)
        Me.TableLayoutPanel16.Controls.Add(Me.lstRmndrs, 1, 0)
        Me.TableLayoutPanel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 2
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(712, 306)
        Me.TableLayoutPanel16.TabIndex = 0
        '
        'dgvSYSmov
        '
        Me.dgvSYSmov.AllowUserToAddRows = False
        Me.dgvSYSmov.AllowUserToDeleteRows = False
        Me.dgvSYSmov.AllowUserToOrderColumns = True
        Me.dgvSYSmov.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSYSmov.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column27, Me.Column28})
        Me.dgvSYSmov.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSYSmov.Location = New System.Drawing.Point(3, 3)
        Me.dgvSYSmov.Name = "dgvSYSmov"
        Me.dgvSYSmov.ReadOnly = True
        Me.dgvSYSmov.RowHeadersVisible = False
        Me.dgvSYSmov.Size = New System.Drawing.Size(231, 147)
        Me.dgvSYSmov.TabIndex = 1
        '
        'Column27
        '
        Me.Column27.HeaderText = "Title"
        Me.Column27.Name = "Column27"
        Me.Column27.ReadOnly = True
        Me.Column27.Width = 200
        '
        'Column28
        '
        Me.Column28.HeaderText = "Watched"
        Me.Column28.Name = "Column28"
        Me.Column28.ReadOnly = True
        '
        'lstUSN
        '
        Me.lstUSN.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstUSN.FormattingEnabled = True
        Me.lstUSN.Items.AddRange(New Object() {"tester1", "Player2", "NetUser"})
        Me.lstUSN.Location = New System.Drawing.Point(477, 156)
        Me.lstUSN.Name = "lstUSN"
        Me.lstUSN.Size = New System.Drawing.Size(232, 147)
        Me.lstUSN.TabIndex = 2
        '
        'lstFriends
        '
        Me.lstFriends.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFriends.FormattingEnabled = True
        Me.lstFriends.Location = New System.Drawing.Point(3, 156)
        Me.lstFriends.Name = "lstFriends"
        Me.lstFriends.Size = New System.Drawing.Size(231, 147)
        Me.lstFriends.TabIndex = 3
        '
        'lstRmndrs
        '
        Me.lstRmndrs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstRmndrs.FormattingEnabled = True
        Me.lstRmndrs.Location = New System.Drawing.Point(240, 3)
        Me.lstRmndrs.Name = "lstRmndrs"
        Me.lstRmndrs.Size = New System.Drawing.Size(231, 147)
        Me.lstRmndrs.TabIndex = 4
        '
        'tabZfriends
        '
        Me.tabZfriends.BackColor = System.Drawing.Color.Gray
        Me.tabZfriends.Controls.Add(Me.TableLayoutPanel22)
        Me.tabZfriends.Location = New System.Drawing.Point(4, 22)
        Me.tabZfriends.Margin = New System.Windows.Forms.Padding(0)
        Me.tabZfriends.Name = "tabZfriends"
        Me.tabZfriends.Size = New System.Drawing.Size(718, 312)
        Me.tabZfriends.TabIndex = 5
        Me.tabZfriends.Text = "Friends"
        Me.tabZfriends.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel22
        '
        Me.TableLayoutPanel22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel22.ColumnCount = 2
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel22.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel22.Controls.Add(Me.dgvFriends, 1, 1)
        Me.TableLayoutPanel22.Controls.Add(Me.Label5, 0, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.Label39, 0, 2)
        Me.TableLayoutPanel22.Controls.Add(Me.Label40, 1, 0)
        Me.TableLayoutPanel22.Controls.Add(Me.TableLayoutPanel23, 0, 1)
        Me.TableLayoutPanel22.Controls.Add(Me.dgvPendFrnd, 0, 3)
        Me.TableLayoutPanel22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel22.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel22.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel22.Name = "TableLayoutPanel22"
        Me.TableLayoutPanel22.RowCount = 4
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel22.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 55.0!))
        Me.TableLayoutPanel22.Size = New System.Drawing.Size(718, 312)
        Me.TableLayoutPanel22.TabIndex = 1
        '
        'dgvFriends
        '
        Me.dgvFriends.AllowUserToAddRows = False
        Me.dgvFriends.AllowUserToDeleteRows = False
        Me.dgvFriends.AllowUserToOrderColumns = True
        Me.dgvFriends.AllowUserToResizeRows = False
        Me.dgvFriends.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFriends.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column38, Me.Column39, Me.Column41, Me.Column73, Me.Column40, Me.Column72, Me.Column70, Me.Column71})
        Me.dgvFriends.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvFriends.Location = New System.Drawing.Point(290, 26)
        Me.dgvFriends.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.dgvFriends.Name = "dgvFriends"
        Me.dgvFriends.ReadOnly = True
        Me.dgvFriends.RowHeadersVisible = False
        Me.TableLayoutPanel22.SetRowSpan(Me.dgvFriends, 3)
        Me.dgvFriends.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFriends.Size = New System.Drawing.Size(428, 286)
        Me.dgvFriends.TabIndex = 0
        '
        'Column38
        '
        Me.Column38.HeaderText = "Screen name"
        Me.Column38.Name = "Column38"
        Me.Column38.ReadOnly = True
        Me.Column38.Width = 95
        '
        'Column39
        '
        Me.Column39.HeaderText = "Real name"
        Me.Column39.Name = "Column39"
        Me.Column39.ReadOnly = True
        Me.Column39.Width = 90
        '
        'Column41
        '
        Me.Column41.HeaderText = "Sex"
        Me.Column41.Name = "Column41"
        Me.Column41.ReadOnly = True
        Me.Column41.Width = 30
        '
        'Column73
        '
        Me.Column73.HeaderText = "Date of birth"
        Me.Column73.Name = "Column73"
        Me.Column73.ReadOnly = True
        Me.Column73.Width = 90
        '
        'Column40
        '
        Me.Column40.HeaderText = "Remove"
        Me.Column40.Name = "Column40"
        Me.Column40.ReadOnly = True
        Me.Column40.Text = "Remove"
        Me.Column40.UseColumnTextForButtonValue = True
        Me.Column40.Width = 52
        '
        'Column72
        '
        Me.Column72.HeaderText = "Email"
        Me.Column72.Name = "Column72"
        Me.Column72.ReadOnly = True
        Me.Column72.Visible = False
        '
        'Column70
        '
        Me.Column70.HeaderText = "Rank"
        Me.Column70.Name = "Column70"
        Me.Column70.ReadOnly = True
        Me.Column70.Visible = False
        '
        'Column71
        '
        Me.Column71.HeaderText = "Mail"
        Me.Column71.Name = "Column71"
        Me.Column71.ReadOnly = True
        Me.Column71.Text = "Mail"
        Me.Column71.ToolTipText = "Send and email"
        Me.Column71.UseColumnTextForButtonValue = True
        Me.Column71.Width = 60
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(134, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Add / Find friends:"
        '
        'Label39
        '
        Me.Label39.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(3, 153)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(133, 16)
        Me.Label39.TabIndex = 2
        Me.Label39.Text = "Pending requests:"
        '
        'Label40
        '
        Me.Label40.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(290, 10)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(112, 16)
        Me.Label40.TabIndex = 3
        Me.Label40.Text = "Current friends:"
        '
        'TableLayoutPanel23
        '
        Me.TableLayoutPanel23.ColumnCount = 1
        Me.TableLayoutPanel23.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.Controls.Add(Me.Label41, 0, 0)
        Me.TableLayoutPanel23.Controls.Add(Me.txtAddFriend, 0, 1)
        Me.TableLayoutPanel23.Controls.Add(Me.btnAddFriend, 0, 2)
        Me.TableLayoutPanel23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel23.Location = New System.Drawing.Point(3, 29)
        Me.TableLayoutPanel23.Name = "TableLayoutPanel23"
        Me.TableLayoutPanel23.RowCount = 3
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel23.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel23.Size = New System.Drawing.Size(281, 111)
        Me.TableLayoutPanel23.TabIndex = 4
        '
        'Label41
        '
        Me.Label41.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(94, 5)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(93, 15)
        Me.Label41.TabIndex = 0
        Me.Label41.Text = "E-mail address:"
        '
        'dgvPendFrnd
        '
        Me.dgvPendFrnd.AllowUserToAddRows = False
        Me.dgvPendFrnd.AllowUserToDeleteRows = False
        Me.dgvPendFrnd.AllowUserToOrderColumns = True
        Me.dgvPendFrnd.AllowUserToResizeRows = False
        Me.dgvPendFrnd.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPendFrnd.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column42, Me.Column45, Me.Column43, Me.Column44})
        Me.dgvPendFrnd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPendFrnd.Location = New System.Drawing.Point(0, 169)
        Me.dgvPendFrnd.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.dgvPendFrnd.Name = "dgvPendFrnd"
        Me.dgvPendFrnd.ReadOnly = True
        Me.dgvPendFrnd.RowHeadersVisible = False
        Me.dgvPendFrnd.Size = New System.Drawing.Size(285, 143)
        Me.dgvPendFrnd.TabIndex = 5
        '
        'Column42
        '
        Me.Column42.HeaderText = "Name"
        Me.Column42.Name = "Column42"
        Me.Column42.ReadOnly = True
        Me.Column42.Width = 130
        '
        'Column45
        '
        Me.Column45.HeaderText = "ID"
        Me.Column45.Name = "Column45"
        Me.Column45.ReadOnly = True
        Me.Column45.Visible = False
        '
        'Column43
        '
        Me.Column43.HeaderText = "Confirm"
        Me.Column43.Name = "Column43"
        Me.Column43.ReadOnly = True
        Me.Column43.Text = "Confirm"
        Me.Column43.ToolTipText = "Confirm this friend"
        Me.Column43.UseColumnTextForButtonValue = True
        Me.Column43.Width = 60
        '
        'Column44
        '
        Me.Column44.HeaderText = "Deny"
        Me.Column44.Name = "Column44"
        Me.Column44.ReadOnly = True
        Me.Column44.Text = "Deny"
        Me.Column44.ToolTipText = "Deny this friend"
        Me.Column44.UseColumnTextForButtonValue = True
        Me.Column44.Width = 65
        '
        'tabZRmndr
        '
        Me.tabZRmndr.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.tabZRmndr.Controls.Add(Me.TableLayoutPanel28)
        Me.tabZRmndr.Location = New System.Drawing.Point(4, 22)
        Me.tabZRmndr.Margin = New System.Windows.Forms.Padding(0)
        Me.tabZRmndr.Name = "tabZRmndr"
        Me.tabZRmndr.Size = New System.Drawing.Size(718, 312)
        Me.tabZRmndr.TabIndex = 7
        Me.tabZRmndr.Text = "Reminders"
        '
        'TableLayoutPanel28
        '
        Me.TableLayoutPanel28.ColumnCount = 2
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel28.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel28.Controls.Add(Me.TableLayoutPanel29, 0, 0)
        Me.TableLayoutPanel28.Controls.Add(Me.TableLayoutPanel30, 1, 0)
        Me.TableLayoutPanel28.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel28.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel28.Name = "TableLayoutPanel28"
        Me.TableLayoutPanel28.RowCount = 1
        Me.TableLayoutPanel28.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel28.Size = New System.Drawing.Size(718, 312)
        Me.TableLayoutPanel28.TabIndex = 0
        '
        'TableLayoutPanel29
        '
        Me.TableLayoutPanel29.ColumnCount = 2
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TableLayoutPanel29.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.Controls.Add(Me.Label44, 0, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.txtRemN, 1, 3)
        Me.TableLayoutPanel29.Controls.Add(Me.txtRemM, 1, 4)
        Me.TableLayoutPanel29.Controls.Add(Me.Label47, 0, 3)
        Me.TableLayoutPanel29.Controls.Add(Me.Label48, 0, 4)
        Me.TableLayoutPanel29.Controls.Add(Me.calRem, 0, 5)
        Me.TableLayoutPanel29.Controls.Add(Me.btnRemAdd, 1, 0)
        Me.TableLayoutPanel29.Controls.Add(Me.cmbRemF, 1, 2)
        Me.TableLayoutPanel29.Controls.Add(Me.dtpRem, 1, 1)
        Me.TableLayoutPanel29.Controls.Add(Me.Label45, 0, 2)
        Me.TableLayoutPanel29.Controls.Add(Me.Label46, 0, 1)
        Me.TableLayoutPanel29.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel29.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel29.Name = "TableLayoutPanel29"
        Me.TableLayoutPanel29.RowCount = 6
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel29.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel29.Size = New System.Drawing.Size(281, 306)
        Me.TableLayoutPanel29.TabIndex = 0
        '
        'Label44
        '
        Me.Label44.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(3, 1)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(69, 30)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "New reminder:"
        '
        'Label47
        '
        Me.Label47.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(34, 90)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(38, 13)
        Me.Label47.TabIndex = 7
        Me.Label47.Text = "Name:"
        '
        'Label48
        '
        Me.Label48.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(19, 116)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(53, 13)
        Me.Label48.TabIndex = 8
        Me.Label48.Text = "Message:"
        '
        'calRem
        '
        Me.calRem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TableLayoutPanel29.SetColumnSpan(Me.calRem, 2)
        Me.calRem.Location = New System.Drawing.Point(27, 140)
        Me.calRem.Margin = New System.Windows.Forms.Padding(2)
        Me.calRem.MaxSelectionCount = 1
        Me.calRem.Name = "calRem"
        Me.calRem.TabIndex = 10
        '
        'Label45
        '
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(12, 64)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(60, 13)
        Me.Label45.TabIndex = 1
        Me.Label45.Text = "Frequency:"
        '
        'Label46
        '
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(39, 38)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(33, 13)
        Me.Label46.TabIndex = 6
        Me.Label46.Text = "Date:"
        '
        'TableLayoutPanel30
        '
        Me.TableLayoutPanel30.ColumnCount = 1
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel30.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel30.Controls.Add(Me.Label49, 0, 0)
        Me.TableLayoutPanel30.Controls.Add(Me.dgvRemndrs, 0, 1)
        Me.TableLayoutPanel30.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel30.Location = New System.Drawing.Point(290, 3)
        Me.TableLayoutPanel30.Name = "TableLayoutPanel30"
        Me.TableLayoutPanel30.RowCount = 2
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel30.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel30.Size = New System.Drawing.Size(425, 306)
        Me.TableLayoutPanel30.TabIndex = 1
        '
        'Label49
        '
        Me.Label49.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(3, 8)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(127, 15)
        Me.Label49.TabIndex = 1
        Me.Label49.Text = "Current reminders:"
        '
        'dgvRemndrs
        '
        Me.dgvRemndrs.AllowUserToAddRows = False
        Me.dgvRemndrs.AllowUserToDeleteRows = False
        Me.dgvRemndrs.AllowUserToOrderColumns = True
        Me.dgvRemndrs.AllowUserToResizeRows = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvRemndrs.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvRemndrs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRemndrs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column74, Me.Column76, Me.Column75, Me.Column77, Me.Column78})
        Me.dgvRemndrs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRemndrs.Location = New System.Drawing.Point(3, 35)
        Me.dgvRemndrs.Name = "dgvRemndrs"
        Me.dgvRemndrs.ReadOnly = True
        Me.dgvRemndrs.RowHeadersVisible = False
        Me.dgvRemndrs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRemndrs.Size = New System.Drawing.Size(419, 268)
        Me.dgvRemndrs.TabIndex = 2
        '
        'Column74
        '
        Me.Column74.HeaderText = "Date"
        Me.Column74.Name = "Column74"
        Me.Column74.ReadOnly = True
        Me.Column74.Width = 75
        '
        'Column76
        '
        Me.Column76.HeaderText = "Frequency"
        Me.Column76.Items.AddRange(New Object() {"Single", "Annual", "Monthly", "Weekly", "Daily"})
        Me.Column76.Name = "Column76"
        Me.Column76.ReadOnly = True
        Me.Column76.Width = 70
        '
        'Column75
        '
        Me.Column75.HeaderText = "Name"
        Me.Column75.Name = "Column75"
        Me.Column75.ReadOnly = True
        Me.Column75.Width = 70
        '
        'Column77
        '
        Me.Column77.HeaderText = "Message"
        Me.Column77.Name = "Column77"
        Me.Column77.ReadOnly = True
        Me.Column77.Width = 120
        '
        'Column78
        '
        Me.Column78.HeaderText = "Remove"
        Me.Column78.Name = "Column78"
        Me.Column78.ReadOnly = True
        Me.Column78.Text = "Remove"
        Me.Column78.ToolTipText = "Remove this reminder"
        Me.Column78.UseColumnTextForButtonValue = True
        Me.Column78.Width = 62
        '
        'tabPlayer
        '
        Me.tabPlayer.Controls.Add(Me.wmp)
        Me.tabPlayer.Location = New System.Drawing.Point(4, 22)
        Me.tabPlayer.Margin = New System.Windows.Forms.Padding(0)
        Me.tabPlayer.Name = "tabPlayer"
        Me.tabPlayer.Size = New System.Drawing.Size(726, 338)
        Me.tabPlayer.TabIndex = 4
        Me.tabPlayer.Text = "ePlayer"
        Me.tabPlayer.UseVisualStyleBackColor = True
        '
        'tabReg
        '
        Me.tabReg.BackColor = System.Drawing.Color.Silver
        Me.tabReg.Controls.Add(Me.TableLayoutPanel11)
        Me.tabReg.Location = New System.Drawing.Point(4, 22)
        Me.tabReg.Name = "tabReg"
        Me.tabReg.Padding = New System.Windows.Forms.Padding(3)
        Me.tabReg.Size = New System.Drawing.Size(726, 338)
        Me.tabReg.TabIndex = 11
        Me.tabReg.Text = "Register"
        Me.tabReg.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.BackColor = System.Drawing.Color.Gainsboro
        Me.TableLayoutPanel11.ColumnCount = 4
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 60.0!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 70.0!))
        Me.TableLayoutPanel11.Controls.Add(Me.Label6, 1, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.Label7, 1, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.Label8, 1, 4)
        Me.TableLayoutPanel11.Controls.Add(Me.Label9, 1, 5)
        Me.TableLayoutPanel11.Controls.Add(Me.Label10, 1, 6)
        Me.TableLayoutPanel11.Controls.Add(Me.txtReg1, 2, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.txtReg2, 2, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.txtReg3, 2, 4)
        Me.TableLayoutPanel11.Controls.Add(Me.cmbReg, 2, 5)
        Me.TableLayoutPanel11.Controls.Add(Me.dtpReg, 2, 6)
        Me.TableLayoutPanel11.Controls.Add(Me.Label11, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.Label12, 2, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.Label19, 1, 7)
        Me.TableLayoutPanel11.Controls.Add(Me.cmbRegCunt, 2, 7)
        Me.TableLayoutPanel11.Controls.Add(Me.btnReg, 2, 8)
        Me.TableLayoutPanel11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 10
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(720, 332)
        Me.TableLayoutPanel11.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(206, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 15)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "E-mail address:"
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(215, 108)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 15)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Screen name:"
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(228, 141)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 15)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Real name:"
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(268, 174)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 15)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Sex:"
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(223, 207)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 15)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Date of birth:"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(121, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(129, 16)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Become an ePlaya !"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(305, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 16)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Register (for free)"
        '
        'Label19
        '
        Me.Label19.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(248, 240)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(51, 15)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "Country:"
        '
        'btnReg
        '
        Me.btnReg.Location = New System.Drawing.Point(305, 267)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.Size = New System.Drawing.Size(120, 23)
        Me.btnReg.TabIndex = 10
        Me.btnReg.Text = "Register"
        Me.btnReg.UseVisualStyleBackColor = True
        '
        'tabDev
        '
        Me.tabDev.Controls.Add(Me.tabsDev)
        Me.tabDev.Location = New System.Drawing.Point(4, 22)
        Me.tabDev.Name = "tabDev"
        Me.tabDev.Padding = New System.Windows.Forms.Padding(3)

    End Sub

End Class
