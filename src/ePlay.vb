Imports System.Drawing.Imaging
Imports System.IO.StreamReader
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ePlay
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Holds every control of the main ePlay window, plus the form-wide variables that the partial
    ''' class's methods read and write between events. Each control is a Friend WithEvents field, so
    ''' anything in the same assembly can reach it directly. A method with a Handles clause for a
    ''' field is attached to whatever object is assigned to that field and detached from the
    ''' previous one, and while the field is Nothing no handler fires. None of the Private fields
    ''' after the controls is initialized here, so each holds its type's default value until some
    ''' method assigns it.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents EPlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddMoviesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddTVShowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoDownloadDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoUploadDataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ForgetFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' One ToolTip component can serve any number of controls, because each control's text is
    ''' attached separately through SetToolTip, so tips for the whole form can come from this single
    ''' field.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Changing the page from code through SelectedTab or SelectedIndex raises the same Selecting
    ''' and SelectedIndexChanged events as a user click, so any handlers for those events also run
    ''' during programmatic tab switches.
    ''' </summary>
    Friend WithEvents tabs As System.Windows.Forms.TabControl
    Friend WithEvents tabHome As System.Windows.Forms.TabPage
    Friend WithEvents tabMovs As System.Windows.Forms.TabPage
    Friend WithEvents tabTV As System.Windows.Forms.TabPage
    Friend WithEvents StatusBar As System.Windows.Forms.StatusStrip
    ''' <summary>
    ''' A ToolStripProgressBar only accepts a Value between Minimum and Maximum, which default to 0
    ''' and 100. For example, assigning 150 without first raising Maximum throws
    ''' ArgumentOutOfRangeException, so any computed progress must be clamped to the range first.
    ''' </summary>
    Friend WithEvents prgStatus As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents OnlineHelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EnterUnlockCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutEPlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' TextChanged is raised for every change to Text, including assignments made from code, so
    ''' setting or clearing this box programmatically runs the same handler as typing.
    ''' </summary>
    Friend WithEvents txtMovSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnMovSave As System.Windows.Forms.Button
    ''' <summary>
    ''' SelectedIndexChanged also fires when SelectedIndex is set from code, and SelectedIndex is -1
    ''' whenever nothing is chosen, so handlers must allow for -1 before indexing Items.
    ''' </summary>
    Friend WithEvents cmbMovFilt As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AutoCheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlAbout As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents picAbout As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents QuaraTecWebSiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AuthorsWebSiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblVbuild As System.Windows.Forms.Label
    Friend WithEvents lblRted As System.Windows.Forms.Label
    Friend WithEvents lblRegname As System.Windows.Forms.Label
    ''' <summary>
    ''' CellValueChanged fires for values written from code as well as by the user, so filling this
    ''' grid row by row runs any such handler once per changed cell.
    ''' </summary>
    Friend WithEvents dgvMovs As System.Windows.Forms.DataGridView
    Friend WithEvents menMovs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents FilenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SizeonDriveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuyUnlockCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' ShowDialog blocks until the dialog closes, and SelectedPath is meaningful only when it
    ''' returns DialogResult.OK. Because this one object is reused, it keeps the last SelectedPath
    ''' between calls, and a cancelled dialog still reports the previous folder.
    ''' </summary>
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents ForgetTVFolderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IMDBURLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tabPlayer As System.Windows.Forms.TabPage
    ''' <summary>
    ''' An AxWindowsMediaPlayer wraps an ActiveX control, so its URL, settings and Ctlcontrols can
    ''' only be used after the control has been created on the form. Touching them earlier throws
    ''' InvalidActiveXStateException.
    ''' </summary>
    Friend WithEvents wmp As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents BuiltInEPlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UseEPlayerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartFullScreenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RandomMovieToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RandomShowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BritishBBFCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AmericanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlTitle As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblTitAddFile As System.Windows.Forms.Label
    ''' <summary>
    ''' This is a separate player instance from wmp with its own URL and playback state, so stopping
    ''' or closing one leaves the other playing.
    ''' </summary>
    Friend WithEvents wmpTitAdd As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnTitAdd As System.Windows.Forms.Button
    Friend WithEvents cmbTitAdd As System.Windows.Forms.ComboBox
    Friend WithEvents UnlockCodeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AustralianOFLCToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblMovTot As System.Windows.Forms.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread only while Enabled is True, which
    ''' is False by default, with an Interval that defaults to 100 ms. A slow Tick handler delays
    ''' later ticks instead of overlapping them, and it can touch controls without cross-thread
    ''' marshalling.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents SubFldrMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' FileName is valid only after ShowDialog returns DialogResult.OK. Since the same dialog
    ''' object is reused, its FileName, InitialDirectory and Filter settings carry over from one use
    ''' to the next.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FindDuplicatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResolutionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LastWatchedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TransparentModeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabHistory As System.Windows.Forms.TabPage
    Friend WithEvents tabPlayaz As System.Windows.Forms.TabPage
    Friend WithEvents tabReg As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel11 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtReg1 As System.Windows.Forms.TextBox
    Friend WithEvents txtReg2 As System.Windows.Forms.TextBox
    Friend WithEvents txtReg3 As System.Windows.Forms.TextBox
    Friend WithEvents cmbReg As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A DateTimePicker's Value must lie between MinDate and MaxDate, and MinDate defaults to 1
    ''' January 1753. Assigning an earlier date, such as an unset Date field's default of 1 January
    ''' 0001, throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents dtpReg As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnReg As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ShowLogoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabsPlayaz As System.Windows.Forms.TabControl
    Friend WithEvents tabLogin As System.Windows.Forms.TabPage
    Friend WithEvents tabZacc As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel12 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtLog1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' A MaskedTextBox returns Text according to its TextMaskFormat, so whether prompt and literal
    ''' characters are included depends on that setting. Code that compares or stores this text must
    ''' read it the same way everywhere.
    ''' </summary>
    Friend WithEvents txtLog2 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents chkLog2 As System.Windows.Forms.CheckBox
    Friend WithEvents btnLog As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtLog1B As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents dtpLog As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnLogB As System.Windows.Forms.Button
    Friend WithEvents btnRegGo As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmbRegCunt As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel13 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtAcPword As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtAcSname As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtAcRname As System.Windows.Forms.TextBox
    Friend WithEvents btnAcSave As System.Windows.Forms.Button
    Friend WithEvents dtpAcDOB As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cmbAcCunt As System.Windows.Forms.ComboBox
    Friend WithEvents cmbAcSex As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtAcEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel14 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents MaskedTextBox1 As System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents lblAcRank As System.Windows.Forms.Label
    Friend WithEvents lblPlayaStat As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tabZcharts As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel15 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    ''' <summary>
    ''' Rows added from code go through the same validation and DataError paths as user edits, so a
    ''' value of the wrong type for a column is reported through DataError rather than silently
    ''' kept.
    ''' </summary>
    Friend WithEvents dgvPlayaz As System.Windows.Forms.DataGridView
    Friend WithEvents Column26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvTop10Mv As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lblACjoined As System.Windows.Forms.Label
    Friend WithEvents tabZsys0 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel16 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgvSYSmov As System.Windows.Forms.DataGridView
    Friend WithEvents Column27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tabZsets As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel17 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label34 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declaration order here has no effect on layout or tab order. The chkACS0 to chkACS7 boxes
    ''' are independent fields, with chkACS7 declared much further down, so code that treats them as
    ''' a set must name each one explicitly.
    ''' </summary>
    Friend WithEvents chkACS5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkACS1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkACS0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkACS6 As System.Windows.Forms.CheckBox
    Friend WithEvents chkACS3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkACS4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkACS2 As System.Windows.Forms.CheckBox
    Friend WithEvents tabZfriends As System.Windows.Forms.TabPage
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents btnACS0 As System.Windows.Forms.Button
    Friend WithEvents btnACS1 As System.Windows.Forms.Button
    Friend WithEvents btnACSsave As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel18 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' A DataGridView with AllowUserToAddRows left on carries an extra blank new row at the end, so
    ''' Rows.Count is one more than the number of real rows and loops must skip IsNewRow.
    ''' </summary>
    Friend WithEvents dgvHistory As System.Windows.Forms.DataGridView
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents btnPost As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel19 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtTV As System.Windows.Forms.TextBox
    Friend WithEvents btnTVsave As System.Windows.Forms.Button
    Friend WithEvents cmbTV As System.Windows.Forms.ComboBox
    Friend WithEvents lblTV As System.Windows.Forms.Label
    Friend WithEvents menTV As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TVFilenameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TVPathToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TVSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TVAddedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TVResolutionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TVIMDBURLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TVLastWatchedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SelectedRows, CurrentRow and CurrentCell can be empty or Nothing when the grid has no rows,
    ''' so code acting on the current show must check for that first.
    ''' </summary>
    Friend WithEvents dgvTV As System.Windows.Forms.DataGridView
    Friend WithEvents btnTVwatch As System.Windows.Forms.Button
    Friend WithEvents pnlTVtit As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel21 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblTVfile As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents cmbTVtit As System.Windows.Forms.ComboBox
    Friend WithEvents btnTVfind As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator17 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EpisodeTitleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LengthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AirDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CountryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' SelectedIndex is -1 when the list is empty or nothing is chosen. Clearing Items while
    ''' something is selected raises SelectedIndexChanged, so that handler also runs during reloads.
    ''' </summary>
    Friend WithEvents lstEpisodes As System.Windows.Forms.ListBox
    Friend WithEvents btnTVskip As System.Windows.Forms.Button
    Friend WithEvents btnTVokay As System.Windows.Forms.Button
    Friend WithEvents EditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstUSN As System.Windows.Forms.ListBox
    ''' <summary>
    ''' mkcWatchCol and mkcWatchColM are two separate instances of the same colour combo type, and
    ''' each keeps its own selection.
    ''' </summary>
    Friend WithEvents mkcWatchCol As mkc_ColorCombobox.mkc_ColorCombobox
    Friend WithEvents ClearAllColoursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mkcWatchColM As mkc_ColorCombobox.mkc_ColorCombobox
    Friend WithEvents chkSALL As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column34 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A DataGridViewComboBoxColumn cell whose value is not among the column's Items raises the
    ''' grid's DataError event when it is displayed or formatted, so values written from code must
    ''' match an item exactly.
    ''' </summary>
    Friend WithEvents Column37 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Clicking a cell in a button column raises the grid's CellContentClick and CellClick events
    ''' rather than any Button Click event. Handlers must therefore check e.ColumnIndex, and also
    ''' e.RowIndex, which is -1 for header clicks.
    ''' </summary>
    Friend WithEvents DataGridViewButtonColumn1 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column35 As System.Windows.Forms.DataGridViewButtonColumn
    ''' <summary>
    ''' A check box cell only commits its new value when the cell leaves edit mode or CommitEdit is
    ''' called. CellValueChanged therefore lags one step behind the click unless the edit is
    ''' committed from CurrentCellDirtyStateChanged.
    ''' </summary>
    Friend WithEvents Column30 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column47 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel22 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents dgvFriends As System.Windows.Forms.DataGridView
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel23 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtAddFriend As System.Windows.Forms.TextBox
    Friend WithEvents btnAddFriend As System.Windows.Forms.Button
    Friend WithEvents dgvPendFrnd As System.Windows.Forms.DataGridView
    Friend WithEvents Column42 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column45 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column43 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column44 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents lstFriends As System.Windows.Forms.ListBox
    Friend WithEvents tabZhome As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Navigate returns before the page has loaded, so Document is not ready until
    ''' DocumentCompleted. That event can fire more than once for a page with frames.
    ''' </summary>
    Friend WithEvents wwwPlaya As System.Windows.Forms.WebBrowser
    Friend WithEvents tabDev As System.Windows.Forms.TabPage
    Friend WithEvents tabsDev As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lstmPaths As System.Windows.Forms.ListBox
    Friend WithEvents lsttPaths As System.Windows.Forms.ListBox
    Friend WithEvents lstmFiles As System.Windows.Forms.ListBox
    Friend WithEvents lsttFiles As System.Windows.Forms.ListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel20 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lstTree As System.Windows.Forms.ListBox
    Friend WithEvents lstEps As System.Windows.Forms.ListBox
    Friend WithEvents lstShows As System.Windows.Forms.ListBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel24 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lstRandom As System.Windows.Forms.ListBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel25 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel9 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lstLocalTor As System.Windows.Forms.ListBox
    Friend WithEvents lstSrvrTor As System.Windows.Forms.ListBox
    Friend WithEvents tabSYS2 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lstTitles As System.Windows.Forms.ListBox
    Friend WithEvents lblTitTot As System.Windows.Forms.Label
    Friend WithEvents lblTitStat As System.Windows.Forms.Label
    Friend WithEvents lstChtTits As System.Windows.Forms.ListBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel26 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' dgvCentM and dgvCentT are separate grids with their own rows, columns and selection, and
    ''' each has a context menu field of its own below.
    ''' </summary>
    Friend WithEvents dgvCentM As System.Windows.Forms.DataGridView
    Friend WithEvents dgvCentT As System.Windows.Forms.DataGridView
    Friend WithEvents menCntM As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BuildMoviesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column49 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column50 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column51 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column52 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column53 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column54 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column55 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column56 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column57 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column58 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column59 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column60 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column61 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column62 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column63 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column64 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents menCntT As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents BuildTVShowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menPlayaz As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenInBrowserToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstTemp As System.Windows.Forms.ListBox
    Friend WithEvents ToolStripSeparator18 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents UpdateMyProfileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Like the other combo box columns, each cell value here must be one of this column's Items,
    ''' or the grid raises DataError.
    ''' </summary>
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Button cells in this column report clicks only through the owning grid's cell events,
    ''' identified by column index.
    ''' </summary>
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MovMissing As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column46 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lstComments As System.Windows.Forms.ListBox
    Friend WithEvents Column38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column41 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column73 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column40 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column72 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column70 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column71 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents tabZRmndr As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel28 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel29 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents cmbRemF As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Same date-range rule as dtpReg: any Value assigned from code must fall within this picker's
    ''' MinDate and MaxDate.
    ''' </summary>
    Friend WithEvents dtpRem As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtRemN As System.Windows.Forms.TextBox
    Friend WithEvents txtRemM As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    ''' <summary>
    ''' A MonthCalendar exposes a range through SelectionStart and SelectionEnd. With the default
    ''' MaxSelectionCount of 7, dragging across more days is cut back to seven, so a single chosen
    ''' day is SelectionStart.
    ''' </summary>
    Friend WithEvents calRem As System.Windows.Forms.MonthCalendar
    Friend WithEvents btnRemAdd As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel30 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents dgvRemndrs As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Not to be confused with lstRemndrs further down: the two names differ by a single letter but
    ''' are separate controls with separate items.
    ''' </summary>
    Friend WithEvents lstRmndrs As System.Windows.Forms.ListBox
    Friend WithEvents Column74 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column76 As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents Column75 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column77 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column78 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Label50 As System.Windows.Forms.Label
    ''' <summary>
    ''' Value is a Decimal that must stay within Minimum and Maximum, which default to 0 and 100, or
    ''' assigning it throws. If DecimalPlaces is ever raised, converting with CInt rounds half to
    ''' even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Friend WithEvents numACS As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkACS7 As System.Windows.Forms.CheckBox
    Friend WithEvents menHist As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents GenreToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TypeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Column29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column48 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column79 As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Column33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column65 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column80 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column81 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This WebBrowser is independent of wwwPlaya, with its own navigation history and its own
    ''' DocumentCompleted events.
    ''' </summary>
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents VideoTutorialsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator19 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tabTVPL As System.Windows.Forms.TabPage
    Friend WithEvents TableLayoutPanel33 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Items in a ListBox keep their insertion order unless Sorted is set, so any reordering has to
    ''' be done by rebuilding or swapping Items.
    ''' </summary>
    Friend WithEvents lstTVpl As System.Windows.Forms.ListBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel34 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnPLshuf As System.Windows.Forms.Button
    Friend WithEvents btnPLclear As System.Windows.Forms.Button
    Friend WithEvents btnPLwatch As System.Windows.Forms.Button
    Friend WithEvents btnPLrem As System.Windows.Forms.Button
    Friend WithEvents ClearSelectionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator20 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WatchPlaylistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator21 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitEPlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This is a different control from lstRmndrs declared earlier, despite the near-identical
    ''' name, so check which list a change belongs to.
    ''' </summary>
    Friend WithEvents lstRemndrs As System.Windows.Forms.ListBox

    ''' <summary>
    ''' The fields from here to the end are shared state for every method of ePlay. A String field
    ''' starts as Nothing, so calling an instance member such as .Length or .Trim on it throws
    ''' NullReferenceException, while VB's Len() and = comparisons treat Nothing as empty text.
    ''' </summary>
    Private Uname As String
    Private Ucode As String
    Private SecFldr As String
    Private Fldr As String
    Private Regname As String
    ''' <summary>
    ''' Like every Boolean field below, this starts False until a method sets it.
    ''' </summary>
    Private Start As Boolean
    Private PLload As Boolean
    Private PreCon As Boolean
    Private PreConTV As Boolean
    Private TVop As Integer
    ''' <summary>
    ''' The default Color is Color.Empty, which has alpha 0 and IsEmpty True. It does not equal
    ''' Color.Black, whose alpha is 255, so SelColr = Color.Black is False until a colour is
    ''' assigned, and SelColr.IsEmpty tells whether one has been.
    ''' </summary>
    Private SelColr As Color
    Private StringCol As String
    Private XceedM As Boolean
    Private XceedT As Boolean
    'Playaz Details
    Private PlayaOL As Boolean
    Private PlayaEM As String
    Private PlayaPW As String
    Private PlayaSN As String
    Private PlayaRN As String
    Private PlayaSX As String
    ''' <summary>
    ''' An unset Date holds 1 January 0001 at midnight. Assigning it to a DateTimePicker before it
    ''' is set would throw, since the picker's minimum is 1753.
    ''' </summary>
    Private PlayaDB As Date
    Private PlayaOR As String
    ''' <summary>
    ''' Integer fields start at 0, so 0 cannot be told apart from "never set" unless a separate flag
    ''' records that.
    ''' </summary>
    Private PlayaRK As Integer
    Private PlayaRKt As String
    Private PlayaCT As String
    Private PlayaJN As String
    ''' <summary>
    ''' These seven Boolean flags and the Integer after them start as False and 0 respectively.
    ''' </summary>
    Private PlayaZA As Boolean
    Private PlayaZB As Boolean
    Private PlayaZC As Boolean
    Private PlayaZD As Boolean
    Private PlayaZE As Boolean
    Private PlayaZF As Boolean
    Private PlayaZG As Boolean
    Private PlayaZH As Integer
    Private PlayaFRNDS As Integer
    'EPlayer Update Auto Requests
    Private ReqProUpM As Boolean
    Private ReqProUpT As Boolean
    Private ReqProUpW As Boolean
    Private ReqProUpC As Boolean
    'EPlayer Features
    Private ChartsLoad As Boolean
    Private Zuname As String
    Private Zpword As String
    Private Zautlog As Boolean
    Private AutUp As Boolean
    Private AutDn As Boolean
    Private Vcheck As Boolean
    Private UseEPL As Boolean
    Private EPLful As Boolean
    Private EPLogo As Boolean
    Private Transp As Boolean
    Private FreeEd As Boolean
    Private BBFC As String
    ''' <summary>
    ''' The brackets let Await serve as a field name. Inside an Async method the bare word would be
    ''' read as the Await operator, so any reference to the field there must keep the brackets.
    ''' </summary>
    Private [Await] As Boolean
    Private FriendEM As String
    Private subPass As Boolean
    'MOVIES
    Private mPaths As Integer
    Private tPaths As Integer
    ''' <summary>
    ''' Dim at class level declares a Private field. An array declared without bounds is Nothing, so
    ''' UBound, Length or For Each on it fails until it is sized. ReDim Preserve on Nothing simply
    ''' allocates, so ReDim Preserve MovPath(0) yields one empty slot on the first call, and each
    ''' later call keeps the existing entries.
    ''' </summary>
    Dim MovPath() As String
    ''' <summary>
    ''' Follows the same rules as MovPath: it is Nothing until a ReDim gives it bounds.
    ''' </summary>
    Dim TVPath() As String
    Private ProcessPath As String
    ''' <summary>
    ''' These six counters all start at 0. With Integers, VB's / operator returns a Double, so 0 / 0
    ''' gives NaN and 1 / 0 gives Infinity instead of throwing, whereas the \ operator throws
    ''' DivideByZeroException. Any ratio built from them needs a check that the divisor is above
    ''' zero.
    ''' </summary>
    Private SaveMovNum As Integer
    Private TotalMovs As Integer
    Private FoundMovs As Integer
    Private SaveTVNum As Integer
    Private TotalShows As Integer
    Private FoundShows As Integer
    Private TVsub As String
    Private WatchCount As Integer
    ''' <summary>
    ''' Both start at 0, which is a valid row or column index in a DataGridView, so an unset value
    ''' points at the first row or column rather than at none.
    ''' </summary>
    Private ColRef As Integer
    Private dgRef As Integer
    Private CurrTitle As String
    Private SingleFile As String
    ''' <summary>
    ''' Starts False, so until a method sets it the code treats the player as not paused, whatever
    ''' state the player itself is in.
    ''' </summary>
    Private wmpPaused As Boolean
    ''' <summary>
    ''' subfile and subtitle both start as Nothing and stay so until assigned.
    ''' </summary>
    Private subfile As String
    Private subtitle As String
    Private DND As String
End Class
