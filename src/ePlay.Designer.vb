Imports System.IO
Imports System.Math
Imports System.IO.Compression
Imports System.Threading
Imports System.Net.Mail
Imports System.ComponentModel
Imports System.Media
Imports System.Reflection
Imports System.Uri
Imports AxWMPLib

Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.EPlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddMoviesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddTVShowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindDuplicatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitEPlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ClearAllColoursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RandomMovieToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RandomShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WatchPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.SubFldrMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UnlockCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateMyProfileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoDownloadDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutoUploadDataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.AutoCheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.BuiltInEPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UseEPlayerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartFullScreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowLogoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BritishBBFCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AmericanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AustralianOFLCToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ForgetFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForgetTVFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.TransparentModeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlineHelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VideoTutorialsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuaraTecWebSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AuthorsWebSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.BuyUnlockCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnterUnlockCodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CheckForUpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutEPlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtMovSearch = New System.Windows.Forms.TextBox()
        Me.btnMovSave = New System.Windows.Forms.Button()
        Me.cmbMovFilt = New System.Windows.Forms.ComboBox()
        Me.cmbTitAdd = New System.Windows.Forms.ComboBox()
        Me.txtLog1 = New System.Windows.Forms.TextBox()
        Me.txtLog2 = New System.Windows.Forms.MaskedTextBox()
        Me.chkLog2 = New System.Windows.Forms.CheckBox()
        Me.btnLog = New System.Windows.Forms.Button()
        Me.txtLog1B = New System.Windows.Forms.TextBox()
        Me.dtpLog = New System.Windows.Forms.DateTimePicker()
        Me.btnLogB = New System.Windows.Forms.Button()
        Me.btnRegGo = New System.Windows.Forms.Button()
        Me.cmbRegCunt = New System.Windows.Forms.ComboBox()
        Me.txtReg1 = New System.Windows.Forms.TextBox()
        Me.txtReg2 = New System.Windows.Forms.TextBox()
        Me.txtReg3 = New System.Windows.Forms.TextBox()
        Me.cmbReg = New System.Windows.Forms.ComboBox()
        Me.dtpReg = New System.Windows.Forms.DateTimePicker()
        Me.txtAcSname = New System.Windows.Forms.TextBox()
        Me.txtAcPword = New System.Windows.Forms.MaskedTextBox()
        Me.txtAcRname = New System.Windows.Forms.TextBox()
        Me.dtpAcDOB = New System.Windows.Forms.DateTimePicker()
        Me.btnAcSave = New System.Windows.Forms.Button()
        Me.cmbAcCunt = New System.Windows.Forms.ComboBox()
        Me.cmbAcSex = New System.Windows.Forms.ComboBox()
        Me.txtAcEmail = New System.Windows.Forms.TextBox()
        Me.MaskedTextBox1 = New System.Windows.Forms.MaskedTextBox()
        Me.btnACSsave = New System.Windows.Forms.Button()
        Me.btnPost = New System.Windows.Forms.Button()
        Me.txtTV = New System.Windows.Forms.TextBox()
        Me.btnTVsave = New System.Windows.Forms.Button()
        Me.cmbTV = New System.Windows.Forms.ComboBox()
        Me.btnTVwatch = New System.Windows.Forms.Button()
        Me.cmbTVtit = New System.Windows.Forms.ComboBox()
        Me.btnTVfind = New System.Windows.Forms.Button()
        Me.lstEpisodes = New System.Windows.Forms.ListBox()
        Me.btnTVskip = New System.Windows.Forms.Button()
        Me.btnTVokay = New System.Windows.Forms.Button()
        Me.dgvHistory = New System.Windows.Forms.DataGridView()
        Me.Column29 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column31 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column48 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column32 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column17 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column79 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column33 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column65 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column80 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column81 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.mkcWatchCol = New mkc_ColorCombobox.mkc_ColorCombobox()
        Me.mkcWatchColM = New mkc_ColorCombobox.mkc_ColorCombobox()
        Me.txtAddFriend = New System.Windows.Forms.TextBox()
        Me.btnAddFriend = New System.Windows.Forms.Button()
        Me.cmbRemF = New System.Windows.Forms.ComboBox()
        Me.dtpRem = New System.Windows.Forms.DateTimePicker()
        Me.txtRemN = New System.Windows.Forms.TextBox()
        Me.txtRemM = New System.Windows.Forms.TextBox()
        Me.btnRemAdd = New System.Windows.Forms.Button()
        Me.numACS = New System.Windows.Forms.NumericUpDown()
        Me.btnPLshuf = New System.Windows.Forms.Button()
        Me.btnPLclear = New System.Windows.Forms.Button()
        Me.btnPLwatch = New System.Windows.Forms.Button()
        Me.btnPLrem = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.StatusBar = New System.Windows.Forms.StatusStrip()
        Me.lblPlayaStat = New System.Windows.Forms.ToolStripStatusLabel()
        Me.prgStatus = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabs = New System.Windows.Forms.TabControl()
        Me.tabHome = New System.Windows.Forms.TabPage()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.tabMovs = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvMovs = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column16 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column21 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MovMissing = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column46 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.menMovs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FilenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SizeonDriveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResolutionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.IMDBURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LastWatchedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblMovTot = New System.Windows.Forms.Label()
        Me.tabTV = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel19 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvTV = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column36 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column34 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column37 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewButtonColumn1 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column35 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column30 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column47 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.menTV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TVFilenameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TVPathToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TVSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TVAddedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TVResolutionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.EpisodeTitleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LengthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AirDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CountryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TVIMDBURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TVLastWatchedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblTV = New System.Windows.Forms.Label()
        Me.tabHistory = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel18 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.tabPlayaz = New System.Windows.Forms.TabPage()
        Me.tabsPlayaz = New System.Windows.Forms.TabControl()
        Me.tabLogin = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel12 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.tabZhome = New System.Windows.Forms.TabPage()
        Me.wwwPlaya = New System.Windows.Forms.WebBrowser()
        Me.menPlayaz = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenInBrowserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabZacc = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel13 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblAcRank = New System.Windows.Forms.Label()
        Me.lblACjoined = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.tabZsets = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel17 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.chkACS5 = New System.Windows.Forms.CheckBox()
        Me.chkACS0 = New System.Windows.Forms.CheckBox()
        Me.chkACS1 = New System.Windows.Forms.CheckBox()
        Me.chkACS4 = New System.Windows.Forms.CheckBox()
        Me.chkACS3 = New System.Windows.Forms.CheckBox()
        Me.chkACS2 = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.btnACS1 = New System.Windows.Forms.Button()
        Me.btnACS0 = New System.Windows.Forms.Button()
        Me.chkACS6 = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.chkACS7 = New System.Windows.Forms.CheckBox()
        Me.tabZcharts = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel15 = New System.Windows.Forms.TableLayoutPanel()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvTop10Mv = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.dgvPlayaz = New System.Windows.Forms.DataGridView()
        Me.Column26 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column22 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column23 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column24 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column25 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tabZsys0 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel16 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvSYSmov = New System.Windows.Forms.DataGridView()
        Me.Column27 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column28 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lstUSN = New System.Windows.Forms.ListBox()
        Me.lstFriends = New System.Windows.Forms.ListBox()
        Me.lstRmndrs = New System.Windows.Forms.ListBox()
        Me.tabZfriends = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel22 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvFriends = New System.Windows.Forms.DataGridView()
        Me.Column38 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column39 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column41 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column73 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column40 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column72 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column70 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column71 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel23 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.dgvPendFrnd = New System.Windows.Forms.DataGridView()
        Me.Column42 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column45 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column43 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column44 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.tabZRmndr = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel28 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel29 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.calRem = New System.Windows.Forms.MonthCalendar()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel30 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.dgvRemndrs = New System.Windows.Forms.DataGridView()
        Me.Column74 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column76 = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.Column75 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column77 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column78 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.tabPlayer = New System.Windows.Forms.TabPage()
        Me.tabReg = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel11 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnReg = New System.Windows.Forms.Button()
        Me.tabDev = New System.Windows.Forms.TabPage()
        Me.tabsDev = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel26 = New System.Windows.Forms.TableLayoutPanel()
        Me.dgvCentM = New System.Windows.Forms.DataGridView()
        Me.Column49 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column50 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column51 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column52 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column53 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column54 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column55 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column56 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column57 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.menCntM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BuildMoviesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dgvCentT = New System.Windows.Forms.DataGridView()
        Me.Column58 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column59 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column60 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column61 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column62 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column63 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column64 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.menCntT = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BuildTVShowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstmPaths = New System.Windows.Forms.ListBox()
        Me.lsttPaths = New System.Windows.Forms.ListBox()
        Me.lstmFiles = New System.Windows.Forms.ListBox()
        Me.lsttFiles = New System.Windows.Forms.ListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel20 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstTree = New System.Windows.Forms.ListBox()
        Me.lstEps = New System.Windows.Forms.ListBox()
        Me.lstShows = New System.Windows.Forms.ListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstTitles = New System.Windows.Forms.ListBox()
        Me.lblTitTot = New System.Windows.Forms.Label()
        Me.lblTitStat = New System.Windows.Forms.Label()
        Me.lstChtTits = New System.Windows.Forms.ListBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel24 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstRandom = New System.Windows.Forms.ListBox()
        Me.lstTemp = New System.Windows.Forms.ListBox()
        Me.lstComments = New System.Windows.Forms.ListBox()
        Me.lstRemndrs = New System.Windows.Forms.ListBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel25 = New System.Windows.Forms.TableLayoutPanel()
        Me.tabTVPL = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel33 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstTVpl = New System.Windows.Forms.ListBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel34 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlAbout = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.picAbout = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblVbuild = New System.Windows.Forms.Label()
        Me.lblRted = New System.Windows.Forms.Label()
        Me.lblRegname = New System.Windows.Forms.Label()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.pnlTitle = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTitAddFile = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnTitAdd = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TableLayoutPanel14 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.pnlTVtit = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel21 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblTVfile = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.chkSALL = New System.Windows.Forms.CheckBox()
        Me.TableLayoutPanel9 = New System.Windows.Forms.TableLayoutPanel()
        Me.lstLocalTor = New System.Windows.Forms.ListBox()
        Me.lstSrvrTor = New System.Windows.Forms.ListBox()
        Me.tabSYS2 = New System.Windows.Forms.TabPage()
        Me.menHist = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.GenreToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.TypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.wmp = New AxWMPLib.AxWindowsMediaPlayer()
        Me.wmpTitAdd = New AxWMPLib.AxWindowsMediaPlayer()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numACS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.StatusBar.SuspendLayout()
        Me.tabs.SuspendLayout()
        Me.tabHome.SuspendLayout()
        Me.tabMovs.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.dgvMovs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menMovs.SuspendLayout()
        Me.tabTV.SuspendLayout()
        Me.TableLayoutPanel19.SuspendLayout()
        CType(Me.dgvTV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menTV.SuspendLayout()
        Me.tabHistory.SuspendLayout()
        Me.TableLayoutPanel18.SuspendLayout()
        Me.tabPlayaz.SuspendLayout()
        Me.tabsPlayaz.SuspendLayout()
        Me.tabLogin.SuspendLayout()
        Me.TableLayoutPanel12.SuspendLayout()
        Me.tabZhome.SuspendLayout()
        Me.menPlayaz.SuspendLayout()
        Me.tabZacc.SuspendLayout()
        Me.TableLayoutPanel13.SuspendLayout()
        Me.tabZsets.SuspendLayout()
        Me.TableLayoutPanel17.SuspendLayout()
        Me.tabZcharts.SuspendLayout()
        Me.TableLayoutPanel15.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvTop10Mv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPlayaz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabZsys0.SuspendLayout()
        Me.TableLayoutPanel16.SuspendLayout()
        CType(Me.dgvSYSmov, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabZfriends.SuspendLayout()
        Me.TableLayoutPanel22.SuspendLayout()
        CType(Me.dgvFriends, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel23.SuspendLayout()
        CType(Me.dgvPendFrnd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabZRmndr.SuspendLayout()
        Me.TableLayoutPanel28.SuspendLayout()
        Me.TableLayoutPanel29.SuspendLayout()
        Me.TableLayoutPanel30.SuspendLayout()
        CType(Me.dgvRemndrs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPlayer.SuspendLayout()
        Me.tabReg.SuspendLayout()
        Me.TableLayoutPanel11.SuspendLayout()
        Me.tabDev.SuspendLayout()
        Me.tabsDev.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TableLayoutPanel26.SuspendLayout()
        CType(Me.dgvCentM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menCntM.SuspendLayout()
        CType(Me.dgvCentT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menCntT.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TableLayoutPanel20.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TableLayoutPanel24.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.tabTVPL.SuspendLayout()
        Me.TableLayoutPanel33.SuspendLayout()
        Me.TableLayoutPanel34.SuspendLayout()
        Me.pnlAbout.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        CType(Me.picAbout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTitle.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel14.SuspendLayout()
        Me.pnlTVtit.SuspendLayout()
        Me.TableLayoutPanel21.SuspendLayout()
        Me.TableLayoutPanel9.SuspendLayout()
        Me.menHist.SuspendLayout()
        CType(Me.wmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wmpTitAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EPlayToolStripMenuItem, Me.EditToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.SetsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(734, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'EPlayToolStripMenuItem
        '
        Me.EPlayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddMoviesToolStripMenuItem, Me.AddTVShowsToolStripMenuItem, Me.ToolStripSeparator8, Me.FindDuplicatesToolStripMenuItem, Me.ToolStripSeparator21, Me.ExitEPlayToolStripMenuItem})
        Me.EPlayToolStripMenuItem.Name = "EPlayToolStripMenuItem"
        Me.EPlayToolStripMenuItem.ShortcutKeyDisplayString = ""
        Me.EPlayToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.EPlayToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.EPlayToolStripMenuItem.Text = "ePlay™"
        '
        'AddMoviesToolStripMenuItem
        '
        Me.AddMoviesToolStripMenuItem.Name = "AddMoviesToolStripMenuItem"
        Me.AddMoviesToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.AddMoviesToolStripMenuItem.Text = "Add Movies"
        Me.AddMoviesToolStripMenuItem.ToolTipText = "Add a folder containing movies"
        '
        'AddTVShowsToolStripMenuItem
        '
        Me.AddTVShowsToolStripMenuItem.Name = "AddTVShowsToolStripMenuItem"
        Me.AddTVShowsToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.AddTVShowsToolStripMenuItem.Text = "Add TV Shows"
        Me.AddTVShowsToolStripMenuItem.ToolTipText = "Add a folder containing TV Shows"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(151, 6)
        '
        'FindDuplicatesToolStripMenuItem
        '
        Me.FindDuplicatesToolStripMenuItem.Name = "FindDuplicatesToolStripMenuItem"
        Me.FindDuplicatesToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.FindDuplicatesToolStripMenuItem.Text = "Find duplicates"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(151, 6)
        '
        'ExitEPlayToolStripMenuItem
        '
        Me.ExitEPlayToolStripMenuItem.Name = "ExitEPlayToolStripMenuItem"
        Me.ExitEPlayToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.ExitEPlayToolStripMenuItem.Text = "Exit ePlay"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectAllToolStripMenuItem, Me.ClearSelectionToolStripMenuItem, Me.ToolStripSeparator20, Me.ClearAllColoursToolStripMenuItem})
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'SelectAllToolStripMenuItem
        '
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        Me.SelectAllToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SelectAllToolStripMenuItem.Text = "Select all"
        Me.SelectAllToolStripMenuItem.ToolTipText = "Select all TV shows"
        '
        'ClearSelectionToolStripMenuItem
        '
        Me.ClearSelectionToolStripMenuItem.Enabled = False
        Me.ClearSelectionToolStripMenuItem.Name = "ClearSelectionToolStripMenuItem"
        Me.ClearSelectionToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.ClearSelectionToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ClearSelectionToolStripMenuItem.Text = "Clear selection"
        Me.ClearSelectionToolStripMenuItem.ToolTipText = "Clear playlist selection"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(197, 6)
        '
        'ClearAllColoursToolStripMenuItem
        '
        Me.ClearAllColoursToolStripMenuItem.Name = "ClearAllColoursToolStripMenuItem"
        Me.ClearAllColoursToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.ClearAllColoursToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.ClearAllColoursToolStripMenuItem.Text = "Clear all colours"
        Me.ClearAllColoursToolStripMenuItem.ToolTipText = "Clear all colours back to black" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RandomMovieToolStripMenuItem, Me.RandomShowToolStripMenuItem, Me.WatchPlaylistToolStripMenuItem, Me.ToolStripSeparator19, Me.SubFldrMenuItem, Me.UnlockCodeToolStripMenuItem, Me.ToolStripSeparator18, Me.UpdateMyProfileToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'RandomMovieToolStripMenuItem
        '
        Me.RandomMovieToolStripMenuItem.Name = "RandomMovieToolStripMenuItem"
        Me.RandomMovieToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.RandomMovieToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.RandomMovieToolStripMenuItem.Text = "Random Movie"
        Me.RandomMovieToolStripMenuItem.ToolTipText = "Play a random movie" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(from current search)"
        '
        'RandomShowToolStripMenuItem
        '
        Me.RandomShowToolStripMenuItem.Name = "RandomShowToolStripMenuItem"
        Me.RandomShowToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.RandomShowToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.RandomShowToolStripMenuItem.Text = "Random TV show"
        Me.RandomShowToolStripMenuItem.ToolTipText = "Play a random show"
        '
        'WatchPlaylistToolStripMenuItem
        '
        Me.WatchPlaylistToolStripMenuItem.Enabled = False
        Me.WatchPlaylistToolStripMenuItem.Name = "WatchPlaylistToolStripMenuItem"
        Me.WatchPlaylistToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.W), System.Windows.Forms.Keys)
        Me.WatchPlaylistToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.WatchPlaylistToolStripMenuItem.Text = "Watch playlist"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(208, 6)
        '
        'SubFldrMenuItem
        '
        Me.SubFldrMenuItem.Name = "SubFldrMenuItem"
        Me.SubFldrMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SubFldrMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.SubFldrMenuItem.Text = "Subtitles folder"
        Me.SubFldrMenuItem.ToolTipText = "Go to the subtitles folder"
        '
        'UnlockCodeToolStripMenuItem
        '
        Me.UnlockCodeToolStripMenuItem.Name = "UnlockCodeToolStripMenuItem"
        Me.UnlockCodeToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.UnlockCodeToolStripMenuItem.Text = "Unlock code"
        Me.UnlockCodeToolStripMenuItem.Visible = False
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(208, 6)
        '
        'UpdateMyProfileToolStripMenuItem
        '
        Me.UpdateMyProfileToolStripMenuItem.Name = "UpdateMyProfileToolStripMenuItem"
        Me.UpdateMyProfileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.UpdateMyProfileToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.UpdateMyProfileToolStripMenuItem.Text = "Update my profile"
        Me.UpdateMyProfileToolStripMenuItem.ToolTipText = "Updates your ePlayaz web profile"
        '
        'SetsToolStripMenuItem
        '
        Me.SetsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AutoDownloadDataToolStripMenuItem, Me.AutoUploadDataToolStripMenuItem, Me.ToolStripSeparator2, Me.AutoCheckForUpdatesToolStripMenuItem, Me.ToolStripSeparator7, Me.BuiltInEPlayerToolStripMenuItem, Me.CertToolStripMenuItem, Me.ToolStripSeparator6, Me.ForgetFolderToolStripMenuItem, Me.ForgetTVFolderToolStripMenuItem, Me.ToolStripSeparator9, Me.TransparentModeToolStripMenuItem})
        Me.SetsToolStripMenuItem.Name = "SetsToolStripMenuItem"
        Me.SetsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SetsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.SetsToolStripMenuItem.Text = "Settings"
        '
        'AutoDownloadDataToolStripMenuItem
        '
        Me.AutoDownloadDataToolStripMenuItem.Checked = True
        Me.AutoDownloadDataToolStripMenuItem.CheckOnClick = True
        Me.AutoDownloadDataToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoDownloadDataToolStripMenuItem.Name = "AutoDownloadDataToolStripMenuItem"
        Me.AutoDownloadDataToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.AutoDownloadDataToolStripMenuItem.Text = "Auto download data"
        Me.AutoDownloadDataToolStripMenuItem.ToolTipText = "Download info from ePlay database"
        '
        'AutoUploadDataToolStripMenuItem
        '
        Me.AutoUploadDataToolStripMenuItem.Checked = True
        Me.AutoUploadDataToolStripMenuItem.CheckOnClick = True
        Me.AutoUploadDataToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoUploadDataToolStripMenuItem.Enabled = False
        Me.AutoUploadDataToolStripMenuItem.Name = "AutoUploadDataToolStripMenuItem"
        Me.AutoUploadDataToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.AutoUploadDataToolStripMenuItem.Text = "Auto upload data"
        Me.AutoUploadDataToolStripMenuItem.ToolTipText = "Upload missing data to ePlay database" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Can only be disabled in F" &
    "ull Edition!)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(194, 6)
        '
        'AutoCheckForUpdatesToolStripMenuItem
        '
        Me.AutoCheckForUpdatesToolStripMenuItem.Checked = True
        Me.AutoCheckForUpdatesToolStripMenuItem.CheckOnClick = True
        Me.AutoCheckForUpdatesToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoCheckForUpdatesToolStripMenuItem.Name = "AutoCheckForUpdatesToolStripMenuItem"
        Me.AutoCheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.AutoCheckForUpdatesToolStripMenuItem.Text = "Auto check for updates"
        Me.AutoCheckForUpdatesToolStripMenuItem.ToolTipText = "Auto check for updates"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(194, 6)
        '
        'BuiltInEPlayerToolStripMenuItem
        '
        Me.BuiltInEPlayerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UseEPlayerToolStripMenuItem, Me.StartFullScreenToolStripMenuItem, Me.ShowLogoToolStripMenuItem})
        Me.BuiltInEPlayerToolStripMenuItem.Name = "BuiltInEPlayerToolStripMenuItem"
        Me.BuiltInEPlayerToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.BuiltInEPlayerToolStripMenuItem.Text = "Built-in ePlayer"
        Me.BuiltInEPlayerToolStripMenuItem.ToolTipText = "View ePlayer settings"
        '
        'UseEPlayerToolStripMenuItem
        '
        Me.UseEPlayerToolStripMenuItem.Checked = True
        Me.UseEPlayerToolStripMenuItem.CheckOnClick = True
        Me.UseEPlayerToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.UseEPlayerToolStripMenuItem.Name = "UseEPlayerToolStripMenuItem"
        Me.UseEPlayerToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.UseEPlayerToolStripMenuItem.Text = "Use ePlayer"
        Me.UseEPlayerToolStripMenuItem.ToolTipText = "Use built-in ePlayer"
        '
        'StartFullScreenToolStripMenuItem
        '
        Me.StartFullScreenToolStripMenuItem.CheckOnClick = True
        Me.StartFullScreenToolStripMenuItem.Name = "StartFullScreenToolStripMenuItem"
        Me.StartFullScreenToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.StartFullScreenToolStripMenuItem.Text = "Start full screen"
        Me.StartFullScreenToolStripMenuItem.ToolTipText = "Start ePlayer in full screen"
        '
        'ShowLogoToolStripMenuItem
        '
        Me.ShowLogoToolStripMenuItem.Checked = True
        Me.ShowLogoToolStripMenuItem.CheckOnClick = True
        Me.ShowLogoToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowLogoToolStripMenuItem.Enabled = False
        Me.ShowLogoToolStripMenuItem.Name = "ShowLogoToolStripMenuItem"
        Me.ShowLogoToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
        Me.ShowLogoToolStripMenuItem.Text = "Show logo"
        Me.ShowLogoToolStripMenuItem.ToolTipText = "Show ePLay logo at start of videos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Can only be turned off in PRO editi" &
    "on)"
        '
        'CertToolStripMenuItem
        '
        Me.CertToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BritishBBFCToolStripMenuItem, Me.AmericanToolStripMenuItem, Me.AustralianOFLCToolStripMenuItem})
        Me.CertToolStripMenuItem.Name = "CertToolStripMenuItem"
        Me.CertToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CertToolStripMenuItem.Text = "Certification"
        Me.CertToolStripMenuItem.ToolTipText = "Movie certificates can only be" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "changed in the Full edition !"
        '
        'BritishBBFCToolStripMenuItem
        '
        Me.BritishBBFCToolStripMenuItem.Checked = True
        Me.BritishBBFCToolStripMenuItem.CheckOnClick = True
        Me.BritishBBFCToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.BritishBBFCToolStripMenuItem.Name = "BritishBBFCToolStripMenuItem"
        Me.BritishBBFCToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.BritishBBFCToolStripMenuItem.Text = "British [BBFC]"
        Me.BritishBBFCToolStripMenuItem.ToolTipText = "British Board of Film Classification"
        '
        'AmericanToolStripMenuItem
        '
        Me.AmericanToolStripMenuItem.CheckOnClick = True
        Me.AmericanToolStripMenuItem.Enabled = False
        Me.AmericanToolStripMenuItem.Name = "AmericanToolStripMenuItem"
        Me.AmericanToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.AmericanToolStripMenuItem.Text = "American [MPAA]"
        Me.AmericanToolStripMenuItem.ToolTipText = "Motion Picture Association of America"
        '
        'AustralianOFLCToolStripMenuItem
        '
        Me.AustralianOFLCToolStripMenuItem.CheckOnClick = True
        Me.AustralianOFLCToolStripMenuItem.Enabled = False
        Me.AustralianOFLCToolStripMenuItem.Name = "AustralianOFLCToolStripMenuItem"
        Me.AustralianOFLCToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.AustralianOFLCToolStripMenuItem.Text = "Australian [OFLC]"
        Me.AustralianOFLCToolStripMenuItem.ToolTipText = "Office of Film and Literature Classification"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(194, 6)
        '
        'ForgetFolderToolStripMenuItem
        '
        Me.ForgetFolderToolStripMenuItem.Name = "ForgetFolderToolStripMenuItem"
        Me.ForgetFolderToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ForgetFolderToolStripMenuItem.Text = "Forget Movie folder"
        Me.ForgetFolderToolStripMenuItem.ToolTipText = "Forget a previously added  Movie folder"
        '
        'ForgetTVFolderToolStripMenuItem
        '
        Me.ForgetTVFolderToolStripMenuItem.Name = "ForgetTVFolderToolStripMenuItem"
        Me.ForgetTVFolderToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ForgetTVFolderToolStripMenuItem.Text = "Forget TV folder"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(194, 6)
        '
        'TransparentModeToolStripMenuItem
        '
        Me.TransparentModeToolStripMenuItem.CheckOnClick = True
        Me.TransparentModeToolStripMenuItem.Name = "TransparentModeToolStripMenuItem"
        Me.TransparentModeToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.TransparentModeToolStripMenuItem.Text = "Transparent mode"
        Me.TransparentModeToolStripMenuItem.ToolTipText = "Toggle interface opacity"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OnlineHelpToolStripMenuItem, Me.VideoTutorialsToolStripMenuItem, Me.QuaraTecWebSiteToolStripMenuItem, Me.AuthorsWebSiteToolStripMenuItem, Me.ToolStripSeparator3, Me.BuyUnlockCodeToolStripMenuItem, Me.EnterUnlockCodeToolStripMenuItem, Me.ToolStripSeparator4, Me.CheckForUpdatesToolStripMenuItem, Me.AboutEPlayToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'OnlineHelpToolStripMenuItem
        '
        Me.OnlineHelpToolStripMenuItem.Name = "OnlineHelpToolStripMenuItem"
        Me.OnlineHelpToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.OnlineHelpToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.OnlineHelpToolStripMenuItem.Text = "Online Help"
        Me.OnlineHelpToolStripMenuItem.ToolTipText = "Visit online help pages"
        '
        'VideoTutorialsToolStripMenuItem
        '
        Me.VideoTutorialsToolStripMenuItem.Name = "VideoTutorialsToolStripMenuItem"
        Me.VideoTutorialsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.VideoTutorialsToolStripMenuItem.Text = "Video tutorials"
        Me.VideoTutorialsToolStripMenuItem.ToolTipText = "Watch the video tutorials"
        '
        'QuaraTecWebSiteToolStripMenuItem
        '
        Me.QuaraTecWebSiteToolStripMenuItem.Name = "QuaraTecWebSiteToolStripMenuItem"
        Me.QuaraTecWebSiteToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.QuaraTecWebSiteToolStripMenuItem.Text = "ePlay web site"
        Me.QuaraTecWebSiteToolStripMenuItem.ToolTipText = "Visit the ePlay web site"
        '
        'AuthorsWebSiteToolStripMenuItem
        '
        Me.AuthorsWebSiteToolStripMenuItem.Name = "AuthorsWebSiteToolStripMenuItem"
        Me.AuthorsWebSiteToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.AuthorsWebSiteToolStripMenuItem.Text = "Author's web site"
        Me.AuthorsWebSiteToolStripMenuItem.ToolTipText = "Visit the author's web site"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(185, 6)
        '
        'BuyUnlockCodeToolStripMenuItem
        '
        Me.BuyUnlockCodeToolStripMenuItem.Name = "BuyUnlockCodeToolStripMenuItem"
        Me.BuyUnlockCodeToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.BuyUnlockCodeToolStripMenuItem.Text = "Buy unlock code"
        Me.BuyUnlockCodeToolStripMenuItem.ToolTipText = "Buy an unlock code" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "to access ""Full Edition"""
        '
        'EnterUnlockCodeToolStripMenuItem
        '
        Me.EnterUnlockCodeToolStripMenuItem.Name = "EnterUnlockCodeToolStripMenuItem"
        Me.EnterUnlockCodeToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.EnterUnlockCodeToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.EnterUnlockCodeToolStripMenuItem.Text = "Enter unlock code"
        Me.EnterUnlockCodeToolStripMenuItem.ToolTipText = "Enter purchased unlock code"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(185, 6)
        '
        'CheckForUpdatesToolStripMenuItem
        '
        Me.CheckForUpdatesToolStripMenuItem.Name = "CheckForUpdatesToolStripMenuItem"
        Me.CheckForUpdatesToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.CheckForUpdatesToolStripMenuItem.Text = "Check for updates"
        Me.CheckForUpdatesToolStripMenuItem.ToolTipText = "Check to see if ePlay™" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "has been updated !"
        '
        'AboutEPlayToolStripMenuItem
        '
        Me.AboutEPlayToolStripMenuItem.Name = "AboutEPlayToolStripMenuItem"
        Me.AboutEPlayToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.AboutEPlayToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.AboutEPlayToolStripMenuItem.Text = "About ePlay™"
        Me.AboutEPlayToolStripMenuItem.ToolTipText = "About ePlay™"
        '
        'txtMovSearch
        '
        Me.txtMovSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtMovSearch.Location = New System.Drawing.Point(123, 3)
        Me.txtMovSearch.Name = "txtMovSearch"
        Me.txtMovSearch.Size = New System.Drawing.Size(174, 20)
        Me.txtMovSearch.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtMovSearch, "Enter some text to search...")
        '
        'btnMovSave
        '
        Me.btnMovSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMovSave.Location = New System.Drawing.Point(648, 3)
        Me.btnMovSave.Name = "btnMovSave"
        Me.btnMovSave.Size = New System.Drawing.Size(75, 20)
        Me.btnMovSave.TabIndex = 1
        Me.btnMovSave.Text = "Save"
        Me.ToolTip1.SetToolTip(Me.btnMovSave, "Save movie data")
        Me.btnMovSave.UseVisualStyleBackColor = True
        '
        'cmbMovFilt
        '
        Me.cmbMovFilt.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbMovFilt.FormattingEnabled = True
        Me.cmbMovFilt.Items.AddRange(New Object() {"Filename", "Path", "Title", "Genre", "BBFC", "MPAA", "OFLC", "Year", "Country", "Director"})
        Me.cmbMovFilt.Location = New System.Drawing.Point(3, 3)
        Me.cmbMovFilt.Name = "cmbMovFilt"
        Me.cmbMovFilt.Size = New System.Drawing.Size(114, 21)
        Me.cmbMovFilt.TabIndex = 2
        Me.cmbMovFilt.Text = "Title"
        Me.ToolTip1.SetToolTip(Me.cmbMovFilt, "Field filter (for searching)")
        '
        'cmbTitAdd
        '
        Me.cmbTitAdd.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbTitAdd.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbTitAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbTitAdd.FormattingEnabled = True
        Me.cmbTitAdd.Location = New System.Drawing.Point(29, 269)
        Me.cmbTitAdd.Name = "cmbTitAdd"
        Me.cmbTitAdd.Size = New System.Drawing.Size(350, 21)
        Me.cmbTitAdd.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cmbTitAdd, "Enter or select a movie title")
        '
        'txtLog1
        '
        Me.TableLayoutPanel12.SetColumnSpan(Me.txtLog1, 2)
        Me.txtLog1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLog1.Location = New System.Drawing.Point(38, 95)
        Me.txtLog1.Name = "txtLog1"
        Me.txtLog1.Size = New System.Drawing.Size(245, 22)
        Me.txtLog1.TabIndex = 1
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
