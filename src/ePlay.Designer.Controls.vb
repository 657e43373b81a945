Partial Class ePlay
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolTip1.SetToolTip(Me.txtLog1, "Enter your e-mail address")
        Me.TableLayoutPanel12.SetColumnSpan(Me.txtLog2, 2)
        Me.txtLog2.Location = New System.Drawing.Point(38, 158)
        Me.txtLog2.Name = "txtLog2"
        Me.txtLog2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9733)
        Me.txtLog2.Size = New System.Drawing.Size(164, 20)
        Me.txtLog2.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtLog2, "Enter your password")
        '
        'chkLog2
        '
        Me.chkLog2.AutoSize = True
        Me.chkLog2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLog2.Location = New System.Drawing.Point(38, 189)
        Me.chkLog2.Name = "chkLog2"
        Me.chkLog2.Size = New System.Drawing.Size(152, 19)
        Me.chkLog2.TabIndex = 6
        Me.chkLog2.Text = "Automatically log me in"
        Me.ToolTip1.SetToolTip(Me.chkLog2, "Log in automatically" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(remembers your credentials)")
        Me.chkLog2.UseVisualStyleBackColor = True
        '
        'btnLog
        '
        Me.btnLog.Location = New System.Drawing.Point(38, 220)
        Me.btnLog.Name = "btnLog"
        Me.btnLog.Size = New System.Drawing.Size(99, 25)
        Me.btnLog.TabIndex = 7
        Me.btnLog.Text = "Log me in"
        Me.ToolTip1.SetToolTip(Me.btnLog, "Log in to ePlayaz")
        Me.btnLog.UseVisualStyleBackColor = True
        '
        'txtLog1B
        '
        Me.txtLog1B.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLog1B.Location = New System.Drawing.Point(362, 95)
        Me.txtLog1B.Name = "txtLog1B"
        Me.txtLog1B.Size = New System.Drawing.Size(280, 22)
        Me.txtLog1B.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txtLog1B, "Your ePlaya e-mail address")
        '
        'dtpLog
        '
        Me.dtpLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpLog.Location = New System.Drawing.Point(362, 158)
        Me.dtpLog.Name = "dtpLog"
        Me.dtpLog.Size = New System.Drawing.Size(200, 22)
        Me.dtpLog.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.dtpLog, "Your date of birth" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Security verification)")
        '
        'btnLogB
        '
        Me.btnLogB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLogB.Location = New System.Drawing.Point(362, 220)
        Me.btnLogB.Name = "btnLogB"
        Me.btnLogB.Size = New System.Drawing.Size(200, 25)
        Me.btnLogB.TabIndex = 13
        Me.btnLogB.Text = "Retrieve my password"
        Me.ToolTip1.SetToolTip(Me.btnLogB, "E-mail your password")
        Me.btnLogB.UseVisualStyleBackColor = True
        '
        'btnRegGo
        '
        Me.btnRegGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRegGo.Location = New System.Drawing.Point(200, 220)
        Me.btnRegGo.Name = "btnRegGo"
        Me.btnRegGo.Size = New System.Drawing.Size(99, 25)
        Me.btnRegGo.TabIndex = 14
        Me.btnRegGo.Text = "Register"
        Me.ToolTip1.SetToolTip(Me.btnRegGo, "Register a new account")
        Me.btnRegGo.UseVisualStyleBackColor = True
        '
        'cmbRegCunt
        '
        Me.cmbRegCunt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbRegCunt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbRegCunt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbRegCunt.FormattingEnabled = True
        Me.cmbRegCunt.Items.AddRange(New Object() {"Afghanistan", "Albania", "Algeria", "Andorra", "Angola", "Antigua and Barbuda", "Argentina", "Armenia", "Australia", "Austria", "Azerbaijan", "Bahamas, The", "Bahrain", "Bangladesh", "Barbados", "Belarus", "Belgium", "Belize", "Benin", "Bhutan", "Bolivia", "Bosnia and Herzegovina", "Botswana", "Brazil", "Brunei Darussalam", "Bulgaria", "Burkina Faso", "Burma", "Burundi", "Cambodia", "Cameroon", "Canada", "Cape Verde", "Central African Republic", "Chad", "Chile", "China", "Colombia", "Comoros", "Congo (Brazzaville)", "Congo (Kinshasa)", "Costa Rica", "Cote d'Ivoire", "Croatia", "Cuba", "Cyprus", "Czech Republic", "Denmark", "Djibouti", "Dominica", "Dominican Republic", "Ecuador", "Egypt", "El Salvador", "Equatorial Guinea", "Eritrea", "Estonia", "Ethiopia", "Fiji", "Finland", "France", "Gabon", "Gambia, The", "Georgia", "Germany", "Ghana", "Greece", "Grenada", "Guatemala", "Guinea", "Guinea-Bissau", "Guyana", "Haiti", "Holy See", "Honduras", "Hong Kong", "Hungary", "Iceland", "India", "Indonesia", "Iran", "Iraq", "Ireland", "Israel", "Italy", "Jamaica", "Japan", "Jordan", "Kazakhstan", "Kenya", "Kiribati", "Korea, North", "Korea, South", "Kosovo", "Kuwait", "Kyrgyzstan", "Laos", "Latvia", "Lebanon", "Lesotho", "Liberia", "Libya", "Liechtenstein", "Lithuania", "Luxembourg", "Macau", "Macedonia", "Madagascar", "Malawi", "Malaysia", "Maldives", "Mali", "Malta", "Marshall Islands", "Mauritania", "Mauritius", "Mexico", "Micronesia", "Moldova", "Monaco", "Mongolia", "Montenegro", "Morocco", "Mozambique", "Namibia", "Nauru", "Nepal", "Netherlands", "New Zealand", "Nicaragua", "Niger", "Nigeria", "Norway", "Oman", "Pakistan", "Palau", "Palestinian Territories", "Panama", "Papua New Guinea", "Paraguay", "Peru", "Philippines", "Poland", "Portugal", "Qatar", "Romania", "Russia", "Rwanda", "Saint Kitts and Nevis", "Saint Lucia", "Saint Vincent and the Grenadines", "Samoa", "San Marino", "Sao Tome and Principe", "Saudi Arabia", "Senegal", "Serbia", "Seychelles", "Sierra Leone", "Singapore", "Slovakia", "Slovenia", "Solomon Islands", "Somalia", "South Africa", "South Korea", "Spain", "Sri Lanka", "Sudan", "Suriname", "Swaziland", "Sweden", "Switzerland", "Syria", "Taiwan", "Tajikistan", "Tanzania", "Thailand", "Timor-Leste", "Togo", "Tonga", "Trinidad and Tobago", "Tunisia", "Turkey", "Turkmenistan", "Tuvalu", "Uganda", "Ukraine", "United Arab Emirates", "United Kingdom", "United States", "Uruguay", "Uzbekistan", "Vanuatu", "Venezuela", "Vietnam", "Yemen", "Zambia", "Zimbabwe"})
        Me.cmbRegCunt.Location = New System.Drawing.Point(305, 234)
        Me.cmbRegCunt.Name = "cmbRegCunt"
        Me.cmbRegCunt.Size = New System.Drawing.Size(233, 24)
        Me.cmbRegCunt.TabIndex = 14
        Me.cmbRegCunt.Text = "United Kingdom"
        Me.ToolTip1.SetToolTip(Me.cmbRegCunt, "Country of residence:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Used for national holiday and event reminders, a" & _
        "nd" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "helps us determine ePlay charts demographically)")
        '
        'txtReg1
        '
        Me.txtReg1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtReg1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReg1.Location = New System.Drawing.Point(305, 71)
        Me.txtReg1.Name = "txtReg1"
        Me.txtReg1.Size = New System.Drawing.Size(260, 22)
        Me.txtReg1.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtReg1, "E-mail address:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(This acts as your username" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and ca" & _
        "n only be seen by friends)")
        '
        'txtReg2
        '
        Me.txtReg2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtReg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReg2.Location = New System.Drawing.Point(305, 104)
        Me.txtReg2.Name = "txtReg2"
        Me.txtReg2.Size = New System.Drawing.Size(111, 22)
        Me.txtReg2.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.txtReg2, "Screen name:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Your ePlaya name - shown" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "on messages" & _
        " etc...)")
        '
        'txtReg3
        '
        Me.txtReg3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtReg3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReg3.Location = New System.Drawing.Point(305, 137)
        Me.txtReg3.Name = "txtReg3"
        Me.txtReg3.Size = New System.Drawing.Size(260, 22)
        Me.txtReg3.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtReg3, "Real name:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Can only be seen by friends)")
        '
        'cmbReg
        '
        Me.cmbReg.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbReg.FormattingEnabled = True
        Me.cmbReg.Items.AddRange(New Object() {"I'm a boy", "I'm a girl"})
        Me.cmbReg.Location = New System.Drawing.Point(305, 169)
        Me.cmbReg.Name = "cmbReg"
        Me.cmbReg.Size = New System.Drawing.Size(88, 24)
        Me.cmbReg.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cmbReg, "Sex:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(For colour of messages)")
        '
        'dtpReg
        '
        Me.dtpReg.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.dtpReg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpReg.Location = New System.Drawing.Point(305, 203)
        Me.dtpReg.Name = "dtpReg"
        Me.dtpReg.Size = New System.Drawing.Size(167, 22)
        Me.dtpReg.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.dtpReg, "Date of birth:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(To remind friends of birthdays" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "and for security verific" & _
        "ation)")
        '
        'txtAcSname
        '
        Me.txtAcSname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcSname.Location = New System.Drawing.Point(38, 183)
        Me.txtAcSname.Name = "txtAcSname"
        Me.txtAcSname.ReadOnly = True
        Me.txtAcSname.Size = New System.Drawing.Size(154, 22)
        Me.txtAcSname.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtAcSname, "Your sceen name (public)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        '
        'txtAcPword
        '
        Me.TableLayoutPanel13.SetColumnSpan(Me.txtAcPword, 2)
        Me.txtAcPword.Location = New System.Drawing.Point(38, 123)
        Me.txtAcPword.Name = "txtAcPword"
        Me.txtAcPword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9733)
        Me.txtAcPword.Size = New System.Drawing.Size(177, 20)
        Me.txtAcPword.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtAcPword, "Your password")
        '
        'txtAcRname
        '
        Me.TableLayoutPanel13.SetColumnSpan(Me.txtAcRname, 2)
        Me.txtAcRname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcRname.Location = New System.Drawing.Point(38, 243)
        Me.txtAcRname.Name = "txtAcRname"
        Me.txtAcRname.Size = New System.Drawing.Size(241, 22)
        Me.txtAcRname.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.txtAcRname, "Your real name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(visible only to friends)")
        '
        'dtpAcDOB
        '
        Me.dtpAcDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAcDOB.Location = New System.Drawing.Point(358, 123)
        Me.dtpAcDOB.Name = "dtpAcDOB"
        Me.dtpAcDOB.Size = New System.Drawing.Size(200, 22)
        Me.dtpAcDOB.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.dtpAcDOB, "Your date of birth" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Security verification)")
        '
        'btnAcSave
        '
        Me.btnAcSave.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAcSave.Location = New System.Drawing.Point(461, 273)
        Me.btnAcSave.Name = "btnAcSave"
        Me.btnAcSave.Size = New System.Drawing.Size(108, 25)
        Me.btnAcSave.TabIndex = 7
        Me.btnAcSave.Text = "Save changes"
        Me.ToolTip1.SetToolTip(Me.btnAcSave, "Save changes to my profile")
        Me.btnAcSave.UseVisualStyleBackColor = True
        '
        'cmbAcCunt
        '
        Me.cmbAcCunt.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbAcCunt.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbAcCunt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAcCunt.FormattingEnabled = True
        Me.cmbAcCunt.Items.AddRange(New Object() {"Afghanistan", "Albania", "Algeria", "Andorra", "Angola", "Antigua and Barbuda", "Argentina", "Armenia", "Australia", "Austria", "Azerbaijan", "Bahamas, The", "Bahrain", "Bangladesh", "Barbados", "Belarus", "Belgium", "Belize", "Benin", "Bhutan", "Bolivia", "Bosnia and Herzegovina", "Botswana", "Brazil", "Brunei Darussalam", "Bulgaria", "Burkina Faso", "Burma", "Burundi", "Cambodia", "Cameroon", "Canada", "Cape Verde", "Central African Republic", "Chad", "Chile", "China", "Colombia", "Comoros", "Congo (Brazzaville)", "Congo (Kinshasa)", "Costa Rica", "Cote d'Ivoire", "Croatia", "Cuba", "Cyprus", "Czech Republic", "Denmark", "Djibouti", "Dominica", "Dominican Republic", "Ecuador", "Egypt", "El Salvador", "Equatorial Guinea", "Eritrea", "Estonia", "Ethiopia", "Fiji", "Finland", "France", "Gabon", "Gambia, The", "Georgia", "Germany", "Ghana", "Greece", "Grenada", "Guatemala", "Guinea", "Guinea-Bissau", "Guyana", "Haiti", "Holy See", "Honduras", "Hong Kong", "Hungary", "Iceland", "India", "Indonesia", "Iran", "Iraq", "Ireland", "Israel", "Italy", "Jamaica", "Japan", "Jordan", "Kazakhstan", "Kenya", "Kiribati", "Korea, North", "Korea, South", "Kosovo", "Kuwait", "Kyrgyzstan", "Laos", "Latvia", "Lebanon", "Lesotho", "Liberia", "Libya", "Liechtenstein", "Lithuania", "Luxembourg", "Macau", "Macedonia", "Madagascar", "Malawi", "Malaysia", "Maldives", "Mali", "Malta", "Marshall Islands", "Mauritania", "Mauritius", "Mexico", "Micronesia", "Moldova", "Monaco", "Mongolia", "Montenegro", "Morocco", "Mozambique", "Namibia", "Nauru", "Nepal", "Netherlands", "New Zealand", "Nicaragua", "Niger", "Nigeria", "Norway", "Oman", "Pakistan", "Palau", "Palestinian Territories", "Panama", "Papua New Guinea", "Paraguay", "Peru", "Philippines", "Poland", "Portugal", "Qatar", "Romania", "Russia", "Rwanda", "Saint Kitts and Nevis", "Saint Lucia", "Saint Vincent and the Grenadines", "Samoa", "San Marino", "Sao Tome and Principe", "Saudi Arabia", "Senegal", "Serbia", "Seychelles", "Sierra Leone", "Singapore", "Slovakia", "Slovenia", "Solomon Islands", "Somalia", "South Africa", "South Korea", "Spain", "Sri Lanka", "Sudan", "Suriname", "Swaziland", "Sweden", "Switzerland", "Syria", "Taiwan", "Tajikistan", "Tanzania", "Thailand", "Timor-Leste", "Togo", "Tonga", "Trinidad and Tobago", "Tunisia", "Turkey", "Turkmenistan", "Tuvalu", "Uganda", "Ukraine", "United Arab Emirates", "United Kingdom", "United States", "Uruguay", "Uzbekistan", "Vanuatu", "Venezuela", "Vietnam", "Yemen", "Zambia", "Zimbabwe"})
        Me.cmbAcCunt.Location = New System.Drawing.Point(358, 183)
        Me.cmbAcCunt.Name = "cmbAcCunt"
        Me.cmbAcCunt.Size = New System.Drawing.Size(242, 24)
        Me.cmbAcCunt.TabIndex = 17
        Me.cmbAcCunt.Text = "United Kingdom"
        Me.ToolTip1.SetToolTip(Me.cmbAcCunt, "Country of residence:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Used for national holiday and event reminders, a" & _
        "nd" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "helps us determine ePlay charts demographically)")
        '
        'cmbAcSex
        '
        Me.cmbAcSex.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.cmbAcSex.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbAcSex.FormattingEnabled = True
        Me.cmbAcSex.Items.AddRange(New Object() {"I'm a boy", "I'm a girl"})
        Me.cmbAcSex.Location = New System.Drawing.Point(358, 63)
        Me.cmbAcSex.Name = "cmbAcSex"
        Me.cmbAcSex.Size = New System.Drawing.Size(88, 24)
        Me.cmbAcSex.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.cmbAcSex, "Sex:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(For colour of messages)")
        '
        'txtAcEmail
        '
        Me.TableLayoutPanel13.SetColumnSpan(Me.txtAcEmail, 2)
        Me.txtAcEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcEmail.Location = New System.Drawing.Point(38, 63)
        Me.txtAcEmail.Name = "txtAcEmail"
        Me.txtAcEmail.Size = New System.Drawing.Size(264, 22)
        Me.txtAcEmail.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.txtAcEmail, "Your e-mail address")
        '
        'MaskedTextBox1
        '
        Me.TableLayoutPanel14.SetColumnSpan(Me.MaskedTextBox1, 2)
        Me.MaskedTextBox1.Location = New System.Drawing.Point(38, 83)
        Me.MaskedTextBox1.Name = "MaskedTextBox1"
        Me.MaskedTextBox1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9733)
        Me.MaskedTextBox1.Size = New System.Drawing.Size(58, 20)
        Me.MaskedTextBox1.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.MaskedTextBox1, "Enter your password")
        '
        'btnACSsave
        '
        Me.btnACSsave.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.TableLayoutPanel17.SetColumnSpan(Me.btnACSsave, 2)
        Me.btnACSsave.Location = New System.Drawing.Point(480, 273)
        Me.btnACSsave.Name = "btnACSsave"
        Me.btnACSsave.Size = New System.Drawing.Size(108, 25)
        Me.btnACSsave.TabIndex = 12
        Me.btnACSsave.Text = "Save changes"
        Me.ToolTip1.SetToolTip(Me.btnACSsave, "Save changes to my profile")
        Me.btnACSsave.UseVisualStyleBackColor = True
        '
        'btnPost
        '
        Me.btnPost.Location = New System.Drawing.Point(507, 3)
        Me.btnPost.Name = "btnPost"
        Me.btnPost.Size = New System.Drawing.Size(182, 23)
        Me.btnPost.TabIndex = 2
        Me.btnPost.Text = "Post comments and ratings"
        Me.ToolTip1.SetToolTip(Me.btnPost, "Comments / ratings can be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "seen by friends in th" & _
        "e ePlayaz" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "community when they watch" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the same things " & _
        "you do !")
        Me.btnPost.UseVisualStyleBackColor = True
        '
        'txtTV
        '
        Me.txtTV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtTV.Location = New System.Drawing.Point(103, 3)
        Me.txtTV.Name = "txtTV"
        Me.txtTV.Size = New System.Drawing.Size(166, 20)
        Me.txtTV.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtTV, "Enter some text to search...")
        '
        'btnTVsave
        '
        Me.btnTVsave.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnTVsave.Location = New System.Drawing.Point(559, 3)
        Me.btnTVsave.Name = "btnTVsave"
        Me.btnTVsave.Size = New System.Drawing.Size(69, 20)
        Me.btnTVsave.TabIndex = 1
        Me.btnTVsave.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.btnTVsave, "Save TV data")
        Me.btnTVsave.UseVisualStyleBackColor = True
        '
        'cmbTV
        '
        Me.cmbTV.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbTV.FormattingEnabled = True
        Me.cmbTV.Items.AddRange(New Object() {"Filename", "Path", "TV Show", "Episode title", "Genre", "Air date", "Year", "Country", "Creator"})
        Me.cmbTV.Location = New System.Drawing.Point(3, 3)
        Me.cmbTV.Name = "cmbTV"
        Me.cmbTV.Size = New System.Drawing.Size(94, 21)
        Me.cmbTV.TabIndex = 2
        Me.cmbTV.Text = "TV Show"
        Me.ToolTip1.SetToolTip(Me.cmbTV, "Field filter (for searching)")
        '
        'btnTVwatch
        '
        Me.btnTVwatch.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnTVwatch.Enabled = False
        Me.btnTVwatch.Location = New System.Drawing.Point(634, 3)
        Me.btnTVwatch.Name = "btnTVwatch"
        Me.btnTVwatch.Size = New System.Drawing.Size(89, 20)
        Me.btnTVwatch.TabIndex = 6
        Me.btnTVwatch.Text = "Watch now"
        Me.ToolTip1.SetToolTip(Me.btnTVwatch, "Watch selected shows")
        Me.btnTVwatch.UseVisualStyleBackColor = True
        '
        'cmbTVtit
        '
        Me.cmbTVtit.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTVtit.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.TableLayoutPanel21.SetColumnSpan(Me.cmbTVtit, 2)
        Me.cmbTVtit.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTVtit.FormattingEnabled = True
        Me.cmbTVtit.Location = New System.Drawing.Point(23, 57)
        Me.cmbTVtit.Name = "cmbTVtit"
        Me.cmbTVtit.Size = New System.Drawing.Size(280, 21)
        Me.cmbTVtit.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cmbTVtit, "Enter or select a movie title")
        '
        'btnTVfind
        '
        Me.btnTVfind.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnTVfind.Location = New System.Drawing.Point(309, 48)
        Me.btnTVfind.Name = "btnTVfind"
        Me.TableLayoutPanel21.SetRowSpan(Me.btnTVfind, 2)
        Me.btnTVfind.Size = New System.Drawing.Size(60, 28)
        Me.btnTVfind.TabIndex = 4
        Me.btnTVfind.Text = "Find"
        Me.ToolTip1.SetToolTip(Me.btnTVfind, "Find episodes")
        Me.btnTVfind.UseVisualStyleBackColor = True
        '
        'lstEpisodes
        '
        Me.TableLayoutPanel21.SetColumnSpan(Me.lstEpisodes, 3)
        Me.lstEpisodes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstEpisodes.FormattingEnabled = True
        Me.lstEpisodes.Items.AddRange(New Object() {"< EPISODE NOT LISTED >"})
        Me.lstEpisodes.Location = New System.Drawing.Point(23, 97)
        Me.lstEpisodes.Name = "lstEpisodes"
        Me.TableLayoutPanel21.SetRowSpan(Me.lstEpisodes, 2)
        Me.lstEpisodes.Size = New System.Drawing.Size(346, 199)
        Me.lstEpisodes.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.lstEpisodes, "Episodes found on server")
        '
        'btnTVskip
        '
        Me.btnTVskip.Location = New System.Drawing.Point(375, 97)
        Me.btnTVskip.Name = "btnTVskip"
        Me.btnTVskip.Size = New System.Drawing.Size(82, 30)
        Me.btnTVskip.TabIndex = 7
        Me.btnTVskip.Text = "Skip file"
        Me.ToolTip1.SetToolTip(Me.btnTVskip, "Tag this episode later !")
        Me.btnTVskip.UseVisualStyleBackColor = True
        '
        'btnTVokay
        '
        Me.btnTVokay.Location = New System.Drawing.Point(375, 198)
        Me.btnTVokay.Name = "btnTVokay"
        Me.btnTVokay.Size = New System.Drawing.Size(75, 68)
        Me.btnTVokay.TabIndex = 8
        Me.btnTVokay.Text = "Okay"
        Me.ToolTip1.SetToolTip(Me.btnTVokay, "Select the episode and" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "click okay to tag it !")
        Me.btnTVokay.UseVisualStyleBackColor = True
        '
        'dgvHistory
        '
        Me.dgvHistory.AllowUserToAddRows = False
        Me.dgvHistory.AllowUserToDeleteRows = False
        Me.dgvHistory.AllowUserToResizeRows = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.dgvHistory.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHistory.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column29, Me.Column31, Me.Column48, Me.Column32, Me.Column17, Me.Column18, Me.Column79, Me.Column33, Me.Column65, Me.Column80, Me.Column81})
        Me.TableLayoutPanel18.SetColumnSpan(Me.dgvHistory, 2)
        Me.dgvHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvHistory.Location = New System.Drawing.Point(3, 33)
        Me.dgvHistory.Name = "dgvHistory"
        Me.dgvHistory.RowHeadersVisible = False
        Me.dgvHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvHistory.Size = New System.Drawing.Size(714, 296)
        Me.dgvHistory.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.dgvHistory, "Don't forget to post comments for your friends to see !")
        '
        'Column29
        '
        Me.Column29.HeaderText = "Date/time"
        Me.Column29.MaxInputLength = 327
        Me.Column29.Name = "Column29"
        Me.Column29.ReadOnly = True
        Me.Column29.Width = 120
        '
        'Column31
        '
        Me.Column31.HeaderText = "Item"
        Me.Column31.Name = "Column31"
        Me.Column31.ReadOnly = True
        Me.Column31.Width = 160
        '
        'Column48
        '
        Me.Column48.HeaderText = "Genre"
        Me.Column48.Name = "Column48"
        Me.Column48.ReadOnly = True
        Me.Column48.Visible = False
        Me.Column48.Width = 80
        '
        'Column32
        '
        Me.Column32.HeaderText = "Type"
        Me.Column32.Name = "Column32"
        Me.Column32.ReadOnly = True
        Me.Column32.Visible = False
        Me.Column32.Width = 90
        '
        'Column17
        '
        Me.Column17.HeaderText = "-"
        Me.Column17.MinimumWidth = 20
        Me.Column17.Name = "Column17"
        Me.Column17.Text = "-"
        Me.Column17.UseColumnTextForButtonValue = True
        Me.Column17.Width = 20
        '
        'Column18
        '
        Me.Column18.HeaderText = "Rating"
        Me.Column18.MinimumWidth = 70
        Me.Column18.Name = "Column18"
        Me.Column18.ReadOnly = True
        Me.Column18.Width = 70
        '
        'Column79
        '
        Me.Column79.HeaderText = "+"
        Me.Column79.MinimumWidth = 20
        Me.Column79.Name = "Column79"
        Me.Column79.Text = "+"
        Me.Column79.UseColumnTextForButtonValue = True
        Me.Column79.Width = 20
        '
        'Column33
        '
        Me.Column33.HeaderText = "Comments - (shared with friends)"
        Me.Column33.Name = "Column33"
        Me.Column33.Width = 300
        '
        'Column65
        '
        Me.Column65.HeaderText = "Tcharts"
        Me.Column65.Name = "Column65"
        Me.Column65.Visible = False
        '
        'Column80
        '
        Me.Column80.HeaderText = "X"
        Me.Column80.Name = "Column80"
        Me.Column80.ReadOnly = True
        Me.Column80.Visible = False
        '
        'Column81
        '
        Me.Column81.HeaderText = "Y"
        Me.Column81.Name = "Column81"
        Me.Column81.ReadOnly = True
        Me.Column81.Visible = False
        '
        'mkcWatchCol
        '
        Me.mkcWatchCol.ColorType = mkc_ColorCombobox.mkc_ColorCombobox.ColorEnum.Base
        Me.TableLayoutPanel19.SetColumnSpan(Me.mkcWatchCol, 2)
        Me.mkcWatchCol.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mkcWatchCol.FocusStyle = mkc_ColorCombobox.mkc_ColorCombobox.FocusStyleEnum.complete_control
        Me.mkcWatchCol.Location = New System.Drawing.Point(275, 3)
        Me.mkcWatchCol.Name = "mkcWatchCol"
        Me.mkcWatchCol.SelectedColor = System.Drawing.Color.Blue
        Me.mkcWatchCol.Size = New System.Drawing.Size(153, 20)
        Me.mkcWatchCol.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.mkcWatchCol, "Watched colour")
        '
        'mkcWatchColM
        '
        Me.mkcWatchColM.ColorType = mkc_ColorCombobox.mkc_ColorCombobox.ColorEnum.Base
        Me.mkcWatchColM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mkcWatchColM.FocusStyle = mkc_ColorCombobox.mkc_ColorCombobox.FocusStyleEnum.complete_control
        Me.mkcWatchColM.Location = New System.Drawing.Point(303, 3)
        Me.mkcWatchColM.Name = "mkcWatchColM"
        Me.mkcWatchColM.SelectedColor = System.Drawing.Color.Blue
        Me.mkcWatchColM.Size = New System.Drawing.Size(149, 20)
        Me.mkcWatchColM.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.mkcWatchColM, "Watched colour")
        '
        'txtAddFriend
        '
        Me.txtAddFriend.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtAddFriend.Location = New System.Drawing.Point(41, 25)
        Me.txtAddFriend.Name = "txtAddFriend"
        Me.txtAddFriend.Size = New System.Drawing.Size(199, 20)
        Me.txtAddFriend.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtAddFriend, "Enter your friend's e-mail address")
        '
        'btnAddFriend
        '
        Me.btnAddFriend.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnAddFriend.Location = New System.Drawing.Point(96, 53)
        Me.btnAddFriend.Name = "btnAddFriend"
        Me.btnAddFriend.Size = New System.Drawing.Size(89, 23)
        Me.btnAddFriend.TabIndex = 2
        Me.btnAddFriend.Text = "Add friend"
        Me.ToolTip1.SetToolTip(Me.btnAddFriend, "Serach & add friend")
        Me.btnAddFriend.UseVisualStyleBackColor = True
        '
        'cmbRemF
        '
        Me.cmbRemF.FormattingEnabled = True
        Me.cmbRemF.Items.AddRange(New Object() {"Single", "Annual", "Monthly", "Weekly", "Daily"})
        Me.cmbRemF.Location = New System.Drawing.Point(78, 61)
        Me.cmbRemF.Name = "cmbRemF"
        Me.cmbRemF.Size = New System.Drawing.Size(83, 21)
        Me.cmbRemF.TabIndex = 2
        Me.cmbRemF.Text = "Single"
        Me.ToolTip1.SetToolTip(Me.cmbRemF, "Frequency of reminder")
        '
        'dtpRem
        '
        Me.dtpRem.Location = New System.Drawing.Point(78, 35)
        Me.dtpRem.Name = "dtpRem"
        Me.dtpRem.Size = New System.Drawing.Size(162, 20)
        Me.dtpRem.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.dtpRem, "Date of event")
        '
        'txtRemN
        '
        Me.txtRemN.Location = New System.Drawing.Point(78, 87)
        Me.txtRemN.Name = "txtRemN"
        Me.txtRemN.Size = New System.Drawing.Size(100, 20)
        Me.txtRemN.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtRemN, "Name this reminder" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(must be unique!)")
        '
        'txtRemM
        '
        Me.txtRemM.Location = New System.Drawing.Point(78, 113)
        Me.txtRemM.Name = "txtRemM"
        Me.txtRemM.Size = New System.Drawing.Size(187, 20)
        Me.txtRemM.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtRemM, "Message displayed for reminder")
        '
        'btnRemAdd
        '
        Me.btnRemAdd.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnRemAdd.Location = New System.Drawing.Point(124, 6)
        Me.btnRemAdd.Name = "btnRemAdd"
        Me.btnRemAdd.Size = New System.Drawing.Size(107, 23)
        Me.btnRemAdd.TabIndex = 9
        Me.btnRemAdd.Text = "Add reminder"
        Me.ToolTip1.SetToolTip(Me.btnRemAdd, "Add new reminder")
        Me.btnRemAdd.UseVisualStyleBackColor = True
        '
        'numACS
        '
        Me.numACS.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.numACS.Location = New System.Drawing.Point(629, 95)
        Me.numACS.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numACS.Name = "numACS"
        Me.numACS.Size = New System.Drawing.Size(49, 20)
        Me.numACS.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.numACS, "The number of ""recently watched items""" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "that your friends see on your web" & _
        " profile")
        Me.numACS.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'btnPLshuf
        '
        Me.btnPLshuf.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPLshuf.Location = New System.Drawing.Point(36, 188)
        Me.btnPLshuf.Name = "btnPLshuf"
        Me.btnPLshuf.Size = New System.Drawing.Size(159, 36)
        Me.btnPLshuf.TabIndex = 1
        Me.btnPLshuf.Text = "Shuffle playlist"
        Me.ToolTip1.SetToolTip(Me.btnPLshuf, "Shuffle the playlist")
        Me.btnPLshuf.UseVisualStyleBackColor = True
        '
        'btnPLclear
        '
        Me.btnPLclear.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPLclear.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPLclear.Location = New System.Drawing.Point(36, 11)
        Me.btnPLclear.Name = "btnPLclear"
        Me.btnPLclear.Size = New System.Drawing.Size(159, 36)
        Me.btnPLclear.TabIndex = 0
        Me.btnPLclear.Text = "Clear playlist"
        Me.ToolTip1.SetToolTip(Me.btnPLclear, "Clear the playlist")
        Me.btnPLclear.UseVisualStyleBackColor = True
        '
        'btnPLwatch
        '
        Me.btnPLwatch.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPLwatch.Location = New System.Drawing.Point(36, 248)
        Me.btnPLwatch.Name = "btnPLwatch"
        Me.btnPLwatch.Size = New System.Drawing.Size(159, 36)
        Me.btnPLwatch.TabIndex = 2
        Me.btnPLwatch.Text = "Watch now"
        Me.ToolTip1.SetToolTip(Me.btnPLwatch, "Watch now")
        Me.btnPLwatch.UseVisualStyleBackColor = True
        '
        'btnPLrem
        '
        Me.btnPLrem.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPLrem.Location = New System.Drawing.Point(36, 70)
        Me.btnPLrem.Name = "btnPLrem"
        Me.btnPLrem.Size = New System.Drawing.Size(159, 36)
        Me.btnPLrem.TabIndex = 3
        Me.btnPLrem.Text = "Remove selected item"
        Me.ToolTip1.SetToolTip(Me.btnPLrem, "Remove selected playlist item")
        Me.btnPLrem.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.StatusBar, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tabs, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 24)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(734, 390)
        Me.TableLayoutPanel1.TabIndex = 2
        '
        'StatusBar
        '
        Me.TableLayoutPanel1.SetColumnSpan(Me.StatusBar, 2)
        Me.StatusBar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblPlayaStat, Me.prgStatus, Me.lblStatus})
        Me.StatusBar.Location = New System.Drawing.Point(0, 368)
        Me.StatusBar.Name = "StatusBar"
        Me.StatusBar.Size = New System.Drawing.Size(734, 22)
        Me.StatusBar.TabIndex = 3
        Me.StatusBar.Text = "StatusStrip1"
        '
        'lblPlayaStat
        '
        Me.lblPlayaStat.Name = "lblPlayaStat"
        Me.lblPlayaStat.Size = New System.Drawing.Size(88, 17)
        Me.lblPlayaStat.Text = "ePlayaz: Offline"
        '
        'prgStatus
        '
        Me.prgStatus.Name = "prgStatus"
        Me.prgStatus.Size = New System.Drawing.Size(250, 16)
        Me.prgStatus.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(70, 17)
        Me.lblStatus.Text = "Initialising..."
        '
        'tabs
        '
        Me.tabs.Controls.Add(Me.tabHome)
        Me.tabs.Controls.Add(Me.tabMovs)
        Me.tabs.Controls.Add(Me.tabTV)
        Me.tabs.Controls.Add(Me.tabHistory)
        Me.tabs.Controls.Add(Me.tabPlayaz)
        Me.tabs.Controls.Add(Me.tabPlayer)
        Me.tabs.Controls.Add(Me.tabReg)
        Me.tabs.Controls.Add(Me.tabDev)
        Me.tabs.Controls.Add(Me.tabTVPL)
        Me.tabs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabs.Location = New System.Drawing.Point(0, 0)
        Me.tabs.Margin = New System.Windows.Forms.Padding(0)
        Me.tabs.Name = "tabs"
        Me.tabs.SelectedIndex = 0
        Me.tabs.Size = New System.Drawing.Size(734, 364)
        Me.tabs.TabIndex = 2
        '
        'tabHome
        '
        Me.tabHome.Controls.Add(Me.WebBrowser1)
        Me.tabHome.Location = New System.Drawing.Point(4, 22)
        Me.tabHome.Margin = New System.Windows.Forms.Padding(0)
        Me.tabHome.Name = "tabHome"
        Me.tabHome.Size = New System.Drawing.Size(726, 338)
        Me.tabHome.TabIndex = 0
        Me.tabHome.Text = "Home"
        Me.tabHome.UseVisualStyleBackColor = True
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(726, 338)
        Me.WebBrowser1.TabIndex = 0
        Me.WebBrowser1.Url = New System.Uri("http://www.mediaportal.example/apps/ePlay/appindex.html", System.UriKind.Absolute)
        '
        'tabMovs
        '
        Me.tabMovs.Controls.Add(Me.TableLayoutPanel2)
        Me.tabMovs.Location = New System.Drawing.Point(4, 22)
        Me.tabMovs.Margin = New System.Windows.Forms.Padding(0)
        Me.tabMovs.Name = "tabMovs"
        Me.tabMovs.Size = New System.Drawing.Size(726, 338)
        Me.tabMovs.TabIndex = 1
        Me.tabMovs.Text = "Movies"
        Me.tabMovs.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 120.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 155.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 40.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 20.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtMovSearch, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.cmbMovFilt, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.dgvMovs, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.btnMovSave, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lblMovTot, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.mkcWatchColM, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(726, 338)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'dgvMovs
        '
        Me.dgvMovs.AllowUserToAddRows = False
        Me.dgvMovs.AllowUserToDeleteRows = False
        Me.dgvMovs.AllowUserToOrderColumns = True
        Me.dgvMovs.AllowUserToResizeRows = False
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvMovs.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvMovs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMovs.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column11, Me.Column12, Me.Column19, Me.Column20, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column15, Me.Column16, Me.Column6, Me.Column13, Me.Column7, Me.Column8, Me.Column9, Me.Column10, Me.Column21, Me.MovMissing, Me.Column14, Me.Column46})
        Me.TableLayoutPanel2.SetColumnSpan(Me.dgvMovs, 5)
        Me.dgvMovs.ContextMenuStrip = Me.menMovs
        Me.dgvMovs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMovs.Location = New System.Drawing.Point(3, 29)
        Me.dgvMovs.MultiSelect = False
        Me.dgvMovs.Name = "dgvMovs"
        Me.dgvMovs.RowHeadersVisible = False
        Me.dgvMovs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvMovs.Size = New System.Drawing.Size(720, 306)
        Me.dgvMovs.TabIndex = 3
        '
        'Column1
        '
        Me.Column1.HeaderText = "Filename"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Visible = False
        '
        'Column11
        '
        Me.Column11.HeaderText = "Path"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column11.Visible = False
        '
        'Column12
        '
        Me.Column12.HeaderText = "Size"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column12.Visible = False
        Me.Column12.Width = 50
        '
        'Column19
        '
        Me.Column19.HeaderText = "Added"
        Me.Column19.Name = "Column19"
        Me.Column19.ReadOnly = True
        Me.Column19.Visible = False
        Me.Column19.Width = 120
        '
        'Column20
        '
        Me.Column20.HeaderText = "Resolution"
        Me.Column20.Name = "Column20"
        Me.Column20.ReadOnly = True
    End Sub

End Class
