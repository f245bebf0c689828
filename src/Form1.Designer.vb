Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer()
        Me.toolstripGeneralButtons = New System.Windows.Forms.ToolStrip()
        Me.toolbutSetup = New System.Windows.Forms.ToolStripButton()
        Me.toolbutGridSettings = New System.Windows.Forms.ToolStripButton()
        Me.toolbutDeleteBug = New System.Windows.Forms.ToolStripButton()
        Me.toolbutSortMiniDic = New System.Windows.Forms.ToolStripButton()
        Me.toolbutRefreshMinidic = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolbutFootnotes = New System.Windows.Forms.ToolStripButton()
        Me.toolbutLithology = New System.Windows.Forms.ToolStripButton()
        Me.toolbutBiostratComment = New System.Windows.Forms.ToolStripButton()
        Me.toolbutPaleoBath = New System.Windows.Forms.ToolStripButton()
        Me.toolbutSampAttribs = New System.Windows.Forms.ToolStripButton()
        Me.dropbutCountMultiplier = New System.Windows.Forms.ToolStripDropDownButton()
        Me.UserMultiplierText = New System.Windows.Forms.ToolStripTextBox()
        Me.Multiply_2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Multiply_3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Multiply_4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Multiply_5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Multiply_10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Multiply_100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolbutAbundHisto = New System.Windows.Forms.ToolStripButton()
        Me.lblCurrentBugCount = New System.Windows.Forms.Label()
        Me.lblCurrentBugNumber = New System.Windows.Forms.Label()
        Me.lblCurrentBug = New System.Windows.Forms.Label()
        Me.ToolStripMiniDict = New System.Windows.Forms.ToolStrip()
        Me.cboProjects = New System.Windows.Forms.ToolStripComboBox()
        Me.toolbutViewEditDataFile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cboSamples = New System.Windows.Forms.ToolStripComboBox()
        Me.ts1butNewSample = New System.Windows.Forms.ToolStripButton()
        Me.ts1butCloseSaveCurrentSample = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.cboMiniDicts = New System.Windows.Forms.ToolStripComboBox()
        Me.toolbutViewEditMiniDic = New System.Windows.Forms.ToolStripButton()
        Me.toolbutSpeakBug = New System.Windows.Forms.ToolStripButton()
        Me.toolbutSpeechOn = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolbutBugCAD = New System.Windows.Forms.ToolStripButton()
        Me.cmbBugCADdefaults = New System.Windows.Forms.ToolStripComboBox()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnubutNewProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenProject = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSaveProjectAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.SampleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStartNewSample = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCloseSample = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_cboOpenExistingSample = New System.Windows.Forms.ToolStripComboBox()
        Me.mnuAbortCurrentSample = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteExistingSampleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecoverBackupSamplesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MasterDictionaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectMasterDictionaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewEditMasterDictToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCheckMasterIntegrity = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDictionaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectMiniDictionaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateNewMiniDicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewEditCurrrentMiniDic = New System.Windows.Forms.ToolStripMenuItem()
        Me.RefreshMiniDicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QuickExcelDataLoadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenDataFileInWordPadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CreateCommaDelimitedFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLoadDataIntoExcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportFromDEXSbugsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExcelGraphicalChartingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectSummaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectSummaryExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectSummaryBELDEVIAAllSamplesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProjectTaxaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToIODPDESCFormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToMSWordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAutoExpand = New System.Windows.Forms.ToolStripMenuItem()
        Me.RenameDENDEFToBWDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CombineTaxaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CombineSplitForamSamplesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BugCADToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddTVDDepthsToBWDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BELDEZOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SynchronizeSampleIDWithDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportToIODPDESCFormatToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BugWinUserForumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuDictColors = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrangeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YelloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AzureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeigeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChartreuseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChocolateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CoralToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CyanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DarkBlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForestGreenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LavenderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RoyalBlueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TomatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextMenuMiniDict = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.contextMiniZero = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextMiniPlus10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextMiniPlus100 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFlagAsPlusBug2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFlagQuestionable2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFlagsPlus = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuImpFirstOcc = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSigReocc = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMultiplyIndivBugCount = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtMultiplyIndivBugCount = New System.Windows.Forms.ToolStripTextBox()
        Me.mnuSpeciesCommentTxtBox = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtSpeciesCommentTxtBox = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ShowImageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeeTaxonInNannoTaxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CenozoicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MesozoicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowAbundanceHistogramsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditThisBugNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColorsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgRed = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgBlue = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgGreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgOrange = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgYellow = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgAzure = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgBeige = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgChartreuse = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgChocolate = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgCoral = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgCyan = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgDarkBlue = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgForestGreen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgGold = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgGray = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgLavender = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgPlum = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgRoyalBlue = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgTomato = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgBlack = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniDicBkgWhite = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlueMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.GreenMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.OrangeMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.YellowMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.AzureMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.BeigeMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChartreuseMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChocolateMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.CoralMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.CyanMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.DarkBlueMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForestGreenMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.GoldMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrayMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.LavenderMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlumMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.BlackMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.WhiteMiniDicText = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripContainer2 = New System.Windows.Forms.ToolStripContainer()
        Me.ContextMenuFootnotes = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuInsertCurrTaxon = New System.Windows.Forms.ToolStripMenuItem()
        Me.DataGridMiniDict = New System.Windows.Forms.DataGridView()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.grpSampleAttributes = New System.Windows.Forms.GroupBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtEvent = New System.Windows.Forms.TextBox()
        Me.txtSequence = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbConfidence = New System.Windows.Forms.ComboBox()
        Me.chkRemembSampSize = New System.Windows.Forms.CheckBox()
        Me.chkRemembSampType = New System.Windows.Forms.CheckBox()
        Me.chkRemembPreservation = New System.Windows.Forms.CheckBox()
        Me.chkRememberAccessLith = New System.Windows.Forms.CheckBox()
        Me.chkRememberLith = New System.Windows.Forms.CheckBox()
        Me.chkRememberBath = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtMa = New System.Windows.Forms.TextBox()
        Me.txtZone = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.dgvFootnotes = New System.Windows.Forms.DataGridView()
        Me.colFootnotes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lblFootnotes = New System.Windows.Forms.Label()
        Me.txtAccessLith = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtBiostrat = New System.Windows.Forms.TextBox()
        Me.ContextMenuBiostratInsertBug = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.InsertCurrentTaxonToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtSampleLith = New System.Windows.Forms.TextBox()
        Me.lblCurrentSample = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboSamplePres = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboSampleSize2 = New System.Windows.Forms.ComboBox()
        Me.txtSecondaryComment = New System.Windows.Forms.TextBox()
        Me.cboSampleType2 = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBathymetry = New System.Windows.Forms.TextBox()
        Me.grpMasterDict = New System.Windows.Forms.GroupBox()
        Me.DataGridMastDict = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStripCurrentSample = New System.Windows.Forms.ToolStrip()
        Me.butSaveCurrentSample = New System.Windows.Forms.ToolStripButton()
        Me.butNewSample = New System.Windows.Forms.ToolStripButton()
        Me.butEditDataFile = New System.Windows.Forms.ToolStripButton()
        Me.butShowSampleInfo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.butShowMaster = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.txtSearchMaster = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.butSearchMaster = New System.Windows.Forms.ToolStripButton()
        Me.butIncreaseFont = New System.Windows.Forms.ToolStripButton()
        Me.butDecreaseFont = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.toolbutSampleAttribs = New System.Windows.Forms.ToolStripButton()
        Me.grpCurrentSample = New System.Windows.Forms.GroupBox()
        Me.DataGridCurrentSamp = New System.Windows.Forms.DataGridView()
        Me.grpBugWinEditor = New System.Windows.Forms.GroupBox()
        Me.txtBugWinEditor = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuMastDictMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCountPlus1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCountMinus1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSendToMini = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMasterShowPicture = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertRowAboveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertRowBelowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteCurrentRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMasterDictViewEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.SortMasterDictionaryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyDownCellsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMastDictApplyChanges = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.statlblProject = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statlblSample = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statlblTotAbund = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statlblTimer = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statlblNumSamples = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statlblMasterDict = New System.Windows.Forms.ToolStripStatusLabel()
        Me.statlblMiniDic = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.toolstripGeneralButtons.SuspendLayout()
        Me.ToolStripMiniDict.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuDictColors.SuspendLayout()
        Me.ContextMenuMiniDict.SuspendLayout()
        Me.ToolStripContainer2.SuspendLayout()
        Me.ContextMenuFootnotes.SuspendLayout()
        CType(Me.DataGridMiniDict, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.grpSampleAttributes.SuspendLayout()
        CType(Me.dgvFootnotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuBiostratInsertBug.SuspendLayout()
        Me.grpMasterDict.SuspendLayout()
        CType(Me.DataGridMastDict, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStripCurrentSample.SuspendLayout()
        Me.grpCurrentSample.SuspendLayout()
        CType(Me.DataGridCurrentSamp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBugWinEditor.SuspendLayout()
        Me.ContextMenuMastDictMenu.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripContainer1
        '
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.toolstripGeneralButtons)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.lblCurrentBugCount)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.lblCurrentBugNumber)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.lblCurrentBug)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.ToolStripMiniDict)
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.MenuStrip1)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(1912, 138)
        Me.ToolStripContainer1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ToolStripContainer1.Location = New System.Drawing.Point(6, 6)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.Size = New System.Drawing.Size(1912, 163)
        Me.ToolStripContainer1.TabIndex = 0
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        '
        'ToolStripContainer1.TopToolStripPanel
        '
        Me.ToolStripContainer1.TopToolStripPanel.BackColor = System.Drawing.Color.AliceBlue
        Me.ToolStripContainer1.TopToolStripPanel.Enabled = False
        Me.ToolStripContainer1.TopToolStripPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        '
        'toolstripGeneralButtons
        '
        Me.toolstripGeneralButtons.AutoSize = False
        Me.toolstripGeneralButtons.Dock = System.Windows.Forms.DockStyle.None
        Me.toolstripGeneralButtons.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.toolstripGeneralButtons.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolbutSetup, Me.toolbutGridSettings, Me.toolbutDeleteBug, Me.toolbutSortMiniDic, Me.toolbutRefreshMinidic, Me.ToolStripSeparator9, Me.toolbutFootnotes, Me.toolbutLithology, Me.toolbutBiostratComment, Me.toolbutPaleoBath, Me.toolbutSampAttribs, Me.dropbutCountMultiplier, Me.toolbutAbundHisto})
        Me.toolstripGeneralButtons.Location = New System.Drawing.Point(614, 80)
        Me.toolstripGeneralButtons.Name = "toolstripGeneralButtons"
        Me.toolstripGeneralButtons.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.toolstripGeneralButtons.Size = New System.Drawing.Size(592, 49)
        Me.toolstripGeneralButtons.Stretch = True
        Me.toolstripGeneralButtons.TabIndex = 8
        '
        'toolbutSetup
        '
        Me.toolbutSetup.AutoSize = False
        Me.toolbutSetup.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutSetup.Image = CType(resources.GetObject("toolbutSetup.Image"), System.Drawing.Image)
        Me.toolbutSetup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutSetup.Name = "toolbutSetup"
        Me.toolbutSetup.Size = New System.Drawing.Size(23, 42)
        Me.toolbutSetup.ToolTipText = "Modify default settings."
        '
        'toolbutGridSettings
        '
        Me.toolbutGridSettings.AutoSize = False
        Me.toolbutGridSettings.BackColor = System.Drawing.Color.LightYellow
        Me.toolbutGridSettings.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutGridSettings.Image = CType(resources.GetObject("toolbutGridSettings.Image"), System.Drawing.Image)
        Me.toolbutGridSettings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutGridSettings.Name = "toolbutGridSettings"
        Me.toolbutGridSettings.Size = New System.Drawing.Size(32, 27)
        Me.toolbutGridSettings.ToolTipText = "Grid Settings"
        '
        'toolbutDeleteBug
        '
        Me.toolbutDeleteBug.AutoSize = False
        Me.toolbutDeleteBug.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutDeleteBug.Image = CType(resources.GetObject("toolbutDeleteBug.Image"), System.Drawing.Image)
        Me.toolbutDeleteBug.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutDeleteBug.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.toolbutDeleteBug.Name = "toolbutDeleteBug"
        Me.toolbutDeleteBug.Size = New System.Drawing.Size(32, 27)
        Me.toolbutDeleteBug.ToolTipText = "Cut currently selected taxon from Mini-Dict only."
        '
        'toolbutSortMiniDic
        '
        Me.toolbutSortMiniDic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutSortMiniDic.Image = CType(resources.GetObject("toolbutSortMiniDic.Image"), System.Drawing.Image)
        Me.toolbutSortMiniDic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutSortMiniDic.Margin = New System.Windows.Forms.Padding(1, 1, 1, 2)
        Me.toolbutSortMiniDic.Name = "toolbutSortMiniDic"
        Me.toolbutSortMiniDic.Size = New System.Drawing.Size(34, 46)
        Me.toolbutSortMiniDic.ToolTipText = "Sort Mini Dic"
        '
        'toolbutRefreshMinidic
        '
        Me.toolbutRefreshMinidic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutRefreshMinidic.Image = CType(resources.GetObject("toolbutRefreshMinidic.Image"), System.Drawing.Image)
        Me.toolbutRefreshMinidic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutRefreshMinidic.Name = "toolbutRefreshMinidic"
        Me.toolbutRefreshMinidic.Size = New System.Drawing.Size(34, 44)
        Me.toolbutRefreshMinidic.Text = "ToolStripButton1"
        Me.toolbutRefreshMinidic.ToolTipText = "Refresh Grid"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(6, 49)
        '
        'toolbutFootnotes
        '
        Me.toolbutFootnotes.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutFootnotes.Image = CType(resources.GetObject("toolbutFootnotes.Image"), System.Drawing.Image)
        Me.toolbutFootnotes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutFootnotes.Name = "toolbutFootnotes"
        Me.toolbutFootnotes.Size = New System.Drawing.Size(34, 44)
        Me.toolbutFootnotes.Text = "Footnotes"
        Me.toolbutFootnotes.Visible = False
        '
        'toolbutLithology
        '
        Me.toolbutLithology.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutLithology.Image = CType(resources.GetObject("toolbutLithology.Image"), System.Drawing.Image)
        Me.toolbutLithology.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutLithology.Name = "toolbutLithology"
        Me.toolbutLithology.Size = New System.Drawing.Size(34, 44)
        Me.toolbutLithology.ToolTipText = "Lithology"
        '
        'toolbutBiostratComment
        '
        Me.toolbutBiostratComment.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutBiostratComment.Image = CType(resources.GetObject("toolbutBiostratComment.Image"), System.Drawing.Image)
        Me.toolbutBiostratComment.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutBiostratComment.Name = "toolbutBiostratComment"
        Me.toolbutBiostratComment.Size = New System.Drawing.Size(34, 44)
        Me.toolbutBiostratComment.ToolTipText = "Biostrat Comments"
        '
        'toolbutPaleoBath
        '
        Me.toolbutPaleoBath.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutPaleoBath.Image = CType(resources.GetObject("toolbutPaleoBath.Image"), System.Drawing.Image)
        Me.toolbutPaleoBath.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutPaleoBath.Name = "toolbutPaleoBath"
        Me.toolbutPaleoBath.Size = New System.Drawing.Size(34, 44)
        Me.toolbutPaleoBath.ToolTipText = "Paleobathymetry"
        '
        'toolbutSampAttribs
        '
        Me.toolbutSampAttribs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutSampAttribs.Image = CType(resources.GetObject("toolbutSampAttribs.Image"), System.Drawing.Image)
        Me.toolbutSampAttribs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutSampAttribs.Name = "toolbutSampAttribs"
        Me.toolbutSampAttribs.Size = New System.Drawing.Size(34, 44)
        Me.toolbutSampAttribs.ToolTipText = "Sample Attributes (Size, Preservation, Type, etc.)"
        '
        'dropbutCountMultiplier
        '
        Me.dropbutCountMultiplier.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.dropbutCountMultiplier.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UserMultiplierText, Me.Multiply_2, Me.Multiply_3, Me.Multiply_4, Me.Multiply_5, Me.Multiply_10, Me.Multiply_100})
        Me.dropbutCountMultiplier.Image = CType(resources.GetObject("dropbutCountMultiplier.Image"), System.Drawing.Image)
        Me.dropbutCountMultiplier.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.dropbutCountMultiplier.Name = "dropbutCountMultiplier"
        Me.dropbutCountMultiplier.Size = New System.Drawing.Size(42, 44)
        Me.dropbutCountMultiplier.ToolTipText = "Count Multiplier"
        '
        'UserMultiplierText
        '
        Me.UserMultiplierText.BackColor = System.Drawing.SystemColors.Menu
        Me.UserMultiplierText.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.UserMultiplierText.Name = "UserMultiplierText"
        Me.UserMultiplierText.Size = New System.Drawing.Size(100, 31)
        '
        'Multiply_2
        '
        Me.Multiply_2.Name = "Multiply_2"
        Me.Multiply_2.Size = New System.Drawing.Size(190, 34)
        Me.Multiply_2.Text = "2"
        '
        'Multiply_3
        '
        Me.Multiply_3.Name = "Multiply_3"
        Me.Multiply_3.Size = New System.Drawing.Size(190, 34)
        Me.Multiply_3.Text = "3"
        '
        'Multiply_4
        '
        Me.Multiply_4.Name = "Multiply_4"
        Me.Multiply_4.Size = New System.Drawing.Size(190, 34)
        Me.Multiply_4.Text = "4"
        '
        'Multiply_5
        '
        Me.Multiply_5.Name = "Multiply_5"
        Me.Multiply_5.Size = New System.Drawing.Size(190, 34)
        Me.Multiply_5.Text = "5"
        '
        'Multiply_10
        '
        Me.Multiply_10.Name = "Multiply_10"
        Me.Multiply_10.Size = New System.Drawing.Size(190, 34)
        Me.Multiply_10.Text = "10"
        '
        'Multiply_100
        '
        Me.Multiply_100.Name = "Multiply_100"
        Me.Multiply_100.Size = New System.Drawing.Size(190, 34)
        Me.Multiply_100.Text = "100"
        '
        'toolbutAbundHisto
        '
        Me.toolbutAbundHisto.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutAbundHisto.Image = CType(resources.GetObject("toolbutAbundHisto.Image"), System.Drawing.Image)
        Me.toolbutAbundHisto.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutAbundHisto.Name = "toolbutAbundHisto"
        Me.toolbutAbundHisto.Size = New System.Drawing.Size(34, 44)
        Me.toolbutAbundHisto.ToolTipText = "Abundance Histograms"
        '
        'lblCurrentBugCount
        '
        Me.lblCurrentBugCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrentBugCount.Location = New System.Drawing.Point(447, 85)
        Me.lblCurrentBugCount.Name = "lblCurrentBugCount"
        Me.lblCurrentBugCount.Size = New System.Drawing.Size(63, 28)
        Me.lblCurrentBugCount.TabIndex = 7
        '
        'lblCurrentBugNumber
        '
        Me.lblCurrentBugNumber.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lblCurrentBugNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrentBugNumber.Location = New System.Drawing.Point(21, 85)
        Me.lblCurrentBugNumber.Name = "lblCurrentBugNumber"
        Me.lblCurrentBugNumber.Size = New System.Drawing.Size(51, 28)
        Me.lblCurrentBugNumber.TabIndex = 6
        '
        'lblCurrentBug
        '
        Me.lblCurrentBug.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lblCurrentBug.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrentBug.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentBug.Location = New System.Drawing.Point(82, 85)
        Me.lblCurrentBug.Name = "lblCurrentBug"
        Me.lblCurrentBug.Size = New System.Drawing.Size(354, 28)
        Me.lblCurrentBug.TabIndex = 5
        '
        'ToolStripMiniDict
        '
        Me.ToolStripMiniDict.AllowItemReorder = True
        Me.ToolStripMiniDict.AutoSize = False
        Me.ToolStripMiniDict.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ToolStripMiniDict.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ToolStripMiniDict.GripMargin = New System.Windows.Forms.Padding(4)
        Me.ToolStripMiniDict.ImageScalingSize = New System.Drawing.Size(40, 40)
        Me.ToolStripMiniDict.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cboProjects, Me.toolbutViewEditDataFile, Me.ToolStripSeparator6, Me.cboSamples, Me.ts1butNewSample, Me.ts1butCloseSaveCurrentSample, Me.ToolStripSeparator7, Me.cboMiniDicts, Me.toolbutViewEditMiniDic, Me.toolbutSpeakBug, Me.toolbutSpeechOn, Me.ToolStripSeparator12, Me.toolbutBugCAD, Me.cmbBugCADdefaults})
        Me.ToolStripMiniDict.Location = New System.Drawing.Point(0, 35)
        Me.ToolStripMiniDict.Name = "ToolStripMiniDict"
        Me.ToolStripMiniDict.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStripMiniDict.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStripMiniDict.Size = New System.Drawing.Size(1912, 45)
        Me.ToolStripMiniDict.Stretch = True
        Me.ToolStripMiniDict.TabIndex = 4
        '
        'cboProjects
        '
        Me.cboProjects.AutoToolTip = True
        Me.cboProjects.Name = "cboProjects"
        Me.cboProjects.Size = New System.Drawing.Size(450, 45)
        Me.cboProjects.Text = "Project"
        Me.cboProjects.ToolTipText = "Current Project"
        '
        'toolbutViewEditDataFile
        '
        Me.toolbutViewEditDataFile.AutoSize = False
        Me.toolbutViewEditDataFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutViewEditDataFile.Image = CType(resources.GetObject("toolbutViewEditDataFile.Image"), System.Drawing.Image)
        Me.toolbutViewEditDataFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutViewEditDataFile.Name = "toolbutViewEditDataFile"
        Me.toolbutViewEditDataFile.Size = New System.Drawing.Size(35, 28)
        Me.toolbutViewEditDataFile.ToolTipText = "View/Edit Current Project Data"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.AutoSize = False
        Me.ToolStripSeparator6.BackColor = System.Drawing.Color.Red
        Me.ToolStripSeparator6.ForeColor = System.Drawing.Color.Red
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(50, 25)
        '
        'cboSamples
        '
        Me.cboSamples.AutoSize = False
        Me.cboSamples.AutoToolTip = True
        Me.cboSamples.Name = "cboSamples"
        Me.cboSamples.Size = New System.Drawing.Size(196, 33)
        Me.cboSamples.Text = "Existing Samples"
        Me.cboSamples.ToolTipText = "Re-Open Existing Sample"
        '
        'ts1butNewSample
        '
        Me.ts1butNewSample.AutoSize = False
        Me.ts1butNewSample.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts1butNewSample.Image = CType(resources.GetObject("ts1butNewSample.Image"), System.Drawing.Image)
        Me.ts1butNewSample.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts1butNewSample.Name = "ts1butNewSample"
        Me.ts1butNewSample.Size = New System.Drawing.Size(38, 30)
        Me.ts1butNewSample.ToolTipText = "Start New Sample (current sample is closed & saved)."
        '
        'ts1butCloseSaveCurrentSample
        '
        Me.ts1butCloseSaveCurrentSample.AutoSize = False
        Me.ts1butCloseSaveCurrentSample.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ts1butCloseSaveCurrentSample.Image = CType(resources.GetObject("ts1butCloseSaveCurrentSample.Image"), System.Drawing.Image)
        Me.ts1butCloseSaveCurrentSample.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ts1butCloseSaveCurrentSample.Name = "ts1butCloseSaveCurrentSample"
        Me.ts1butCloseSaveCurrentSample.Size = New System.Drawing.Size(35, 30)
        Me.ts1butCloseSaveCurrentSample.ToolTipText = "Save/Close Current Sample"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.AutoSize = False
        Me.ToolStripSeparator7.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(50, 25)
        '
        'cboMiniDicts
        '
        Me.cboMiniDicts.AutoSize = False
        Me.cboMiniDicts.AutoToolTip = True
        Me.cboMiniDicts.Name = "cboMiniDicts"
        Me.cboMiniDicts.Size = New System.Drawing.Size(224, 33)
        Me.cboMiniDicts.Text = "Mini-Dict"
        Me.cboMiniDicts.ToolTipText = "Mini-Dictionary"
        '
        'toolbutViewEditMiniDic
        '
        Me.toolbutViewEditMiniDic.AutoSize = False
        Me.toolbutViewEditMiniDic.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutViewEditMiniDic.Image = CType(resources.GetObject("toolbutViewEditMiniDic.Image"), System.Drawing.Image)
        Me.toolbutViewEditMiniDic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutViewEditMiniDic.Margin = New System.Windows.Forms.Padding(5, 1, 0, 2)
        Me.toolbutViewEditMiniDic.Name = "toolbutViewEditMiniDic"
        Me.toolbutViewEditMiniDic.Size = New System.Drawing.Size(35, 30)
        Me.toolbutViewEditMiniDic.ToolTipText = "View/Edit Mini Dict"
        '
        'toolbutSpeakBug
        '
        Me.toolbutSpeakBug.Checked = True
        Me.toolbutSpeakBug.CheckOnClick = True
        Me.toolbutSpeakBug.CheckState = System.Windows.Forms.CheckState.Checked
        Me.toolbutSpeakBug.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutSpeakBug.Image = CType(resources.GetObject("toolbutSpeakBug.Image"), System.Drawing.Image)
        Me.toolbutSpeakBug.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutSpeakBug.Name = "toolbutSpeakBug"
        Me.toolbutSpeakBug.Size = New System.Drawing.Size(44, 40)
        Me.toolbutSpeakBug.ToolTipText = "Toggle Speech Recognition"
        '
        'toolbutSpeechOn
        '
        Me.toolbutSpeechOn.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutSpeechOn.Image = CType(resources.GetObject("toolbutSpeechOn.Image"), System.Drawing.Image)
        Me.toolbutSpeechOn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutSpeechOn.Name = "toolbutSpeechOn"
        Me.toolbutSpeechOn.Size = New System.Drawing.Size(44, 40)
        Me.toolbutSpeechOn.ToolTipText = "Toggle Speech Recognition"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 45)
        '
        'toolbutBugCAD
        '
        Me.toolbutBugCAD.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutBugCAD.Image = CType(resources.GetObject("toolbutBugCAD.Image"), System.Drawing.Image)
        Me.toolbutBugCAD.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutBugCAD.Name = "toolbutBugCAD"
        Me.toolbutBugCAD.Size = New System.Drawing.Size(44, 40)
        Me.toolbutBugCAD.ToolTipText = "Draw BugCAD chart with current default template."
        Me.toolbutBugCAD.Visible = False
        '
        'cmbBugCADdefaults
        '
        Me.cmbBugCADdefaults.Name = "cmbBugCADdefaults"
        Me.cmbBugCADdefaults.Size = New System.Drawing.Size(280, 45)
        Me.cmbBugCADdefaults.ToolTipText = "Current BugCAD Default Template."
        Me.cmbBugCADdefaults.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.GripMargin = New System.Windows.Forms.Padding(2, 2, 0, 2)
        Me.MenuStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.SampleToolStripMenuItem, Me.MasterDictionaryToolStripMenuItem, Me.MiniDictionaryToolStripMenuItem, Me.DataToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.BELDEZOToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(6, 3, 0, 3)
        Me.MenuStrip1.Size = New System.Drawing.Size(1912, 35)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnubutNewProject, Me.mnuOpenProject, Me.mnuSaveProjectAs, Me.SetupToolStripMenuItem, Me.mnuExit})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(54, 29)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'mnubutNewProject
        '
        Me.mnubutNewProject.Name = "mnubutNewProject"
        Me.mnubutNewProject.Size = New System.Drawing.Size(282, 34)
        Me.mnubutNewProject.Text = "Start New Project"
        '
        'mnuOpenProject
        '
        Me.mnuOpenProject.Name = "mnuOpenProject"
        Me.mnuOpenProject.Size = New System.Drawing.Size(282, 34)
        Me.mnuOpenProject.Text = "Open Existing Project"
        '
        'mnuSaveProjectAs
        '
        Me.mnuSaveProjectAs.Name = "mnuSaveProjectAs"
        Me.mnuSaveProjectAs.Size = New System.Drawing.Size(282, 34)
        Me.mnuSaveProjectAs.Text = "Save Project As..."
        '
        'SetupToolStripMenuItem
        '
        Me.SetupToolStripMenuItem.Name = "SetupToolStripMenuItem"
        Me.SetupToolStripMenuItem.Size = New System.Drawing.Size(282, 34)
        Me.SetupToolStripMenuItem.Text = "Setup"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(282, 34)
        Me.mnuExit.Text = "Exit"
        '
        'SampleToolStripMenuItem
        '
        Me.SampleToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStartNewSample, Me.mnuCloseSample, Me.mnu_cboOpenExistingSample, Me.mnuAbortCurrentSample, Me.DeleteExistingSampleToolStripMenuItem, Me.RecoverBackupSamplesToolStripMenuItem, Me.ToolStripMenuItem1})
        Me.SampleToolStripMenuItem.Name = "SampleToolStripMenuItem"
        Me.SampleToolStripMenuItem.Size = New System.Drawing.Size(87, 29)
        Me.SampleToolStripMenuItem.Text = "Sample"
        '
        'mnuStartNewSample
        '
        Me.mnuStartNewSample.Name = "mnuStartNewSample"
        Me.mnuStartNewSample.Size = New System.Drawing.Size(328, 34)
        Me.mnuStartNewSample.Text = "Start New Sample"
        '
        'mnuCloseSample
        '
        Me.mnuCloseSample.Name = "mnuCloseSample"
        Me.mnuCloseSample.Size = New System.Drawing.Size(328, 34)
        Me.mnuCloseSample.Text = "Save/Close Current Sample"
        '
        'mnu_cboOpenExistingSample
        '
        Me.mnu_cboOpenExistingSample.AutoSize = False
        Me.mnu_cboOpenExistingSample.DropDownWidth = 221
        Me.mnu_cboOpenExistingSample.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.mnu_cboOpenExistingSample.Name = "mnu_cboOpenExistingSample"
        Me.mnu_cboOpenExistingSample.Size = New System.Drawing.Size(221, 23)
        Me.mnu_cboOpenExistingSample.Text = "Re-Open Existing Sample"
        Me.mnu_cboOpenExistingSample.ToolTipText = "Re-opens an existing sample for counting."
        '
        'mnuAbortCurrentSample
        '
        Me.mnuAbortCurrentSample.Name = "mnuAbortCurrentSample"
        Me.mnuAbortCurrentSample.Size = New System.Drawing.Size(328, 34)
        Me.mnuAbortCurrentSample.Text = "Abort Current Sample"
        '
        'DeleteExistingSampleToolStripMenuItem
        '
        Me.DeleteExistingSampleToolStripMenuItem.Name = "DeleteExistingSampleToolStripMenuItem"
        Me.DeleteExistingSampleToolStripMenuItem.Size = New System.Drawing.Size(328, 34)
        Me.DeleteExistingSampleToolStripMenuItem.Text = "Delete Existing Sample"
        '
        'RecoverBackupSamplesToolStripMenuItem
        '
        Me.RecoverBackupSamplesToolStripMenuItem.Name = "RecoverBackupSamplesToolStripMenuItem"
        Me.RecoverBackupSamplesToolStripMenuItem.Size = New System.Drawing.Size(328, 34)
        Me.RecoverBackupSamplesToolStripMenuItem.Text = "Recover Backup Samples"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(328, 34)
        Me.ToolStripMenuItem1.Text = "Sort Samples in Project"
        '
        'MasterDictionaryToolStripMenuItem
        '
        Me.MasterDictionaryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectMasterDictionaryToolStripMenuItem, Me.ViewEditMasterDictToolStripMenuItem, Me.mnuCheckMasterIntegrity})
        Me.MasterDictionaryToolStripMenuItem.Name = "MasterDictionaryToolStripMenuItem"
        Me.MasterDictionaryToolStripMenuItem.Size = New System.Drawing.Size(167, 29)
        Me.MasterDictionaryToolStripMenuItem.Text = "Master Dictionary"
        '
        'SelectMasterDictionaryToolStripMenuItem
        '
        Me.SelectMasterDictionaryToolStripMenuItem.Name = "SelectMasterDictionaryToolStripMenuItem"
        Me.SelectMasterDictionaryToolStripMenuItem.Size = New System.Drawing.Size(398, 34)
        Me.SelectMasterDictionaryToolStripMenuItem.Text = "Select Master Dictionary"
        '
        'ViewEditMasterDictToolStripMenuItem
        '
        Me.ViewEditMasterDictToolStripMenuItem.Name = "ViewEditMasterDictToolStripMenuItem"
        Me.ViewEditMasterDictToolStripMenuItem.Size = New System.Drawing.Size(398, 34)
        Me.ViewEditMasterDictToolStripMenuItem.Text = "View/Edit Master Dict"
        '
        'mnuCheckMasterIntegrity
        '
        Me.mnuCheckMasterIntegrity.Checked = True
        Me.mnuCheckMasterIntegrity.CheckOnClick = True
        Me.mnuCheckMasterIntegrity.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCheckMasterIntegrity.Name = "mnuCheckMasterIntegrity"
        Me.mnuCheckMasterIntegrity.Size = New System.Drawing.Size(398, 34)
        Me.mnuCheckMasterIntegrity.Text = "Check Integrity of Master Dictionary"
        '
        'MiniDictionaryToolStripMenuItem
        '
        Me.MiniDictionaryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectMiniDictionaryToolStripMenuItem, Me.CreateNewMiniDicToolStripMenuItem, Me.mnuViewEditCurrrentMiniDic, Me.RefreshMiniDicToolStripMenuItem})
        Me.MiniDictionaryToolStripMenuItem.Name = "MiniDictionaryToolStripMenuItem"
        Me.MiniDictionaryToolStripMenuItem.Size = New System.Drawing.Size(147, 29)
        Me.MiniDictionaryToolStripMenuItem.Text = "Mini Dictionary"
        '
        'SelectMiniDictionaryToolStripMenuItem
        '
        Me.SelectMiniDictionaryToolStripMenuItem.Name = "SelectMiniDictionaryToolStripMenuItem"
        Me.SelectMiniDictionaryToolStripMenuItem.Size = New System.Drawing.Size(326, 34)
        Me.SelectMiniDictionaryToolStripMenuItem.Text = "Select Mini Dictionary"
        '
        'CreateNewMiniDicToolStripMenuItem
        '
        Me.CreateNewMiniDicToolStripMenuItem.Name = "CreateNewMiniDicToolStripMenuItem"
        Me.CreateNewMiniDicToolStripMenuItem.Size = New System.Drawing.Size(326, 34)
        Me.CreateNewMiniDicToolStripMenuItem.Text = "Create New Mini Dic"
        '
        'mnuViewEditCurrrentMiniDic
        '
        Me.mnuViewEditCurrrentMiniDic.Name = "mnuViewEditCurrrentMiniDic"
        Me.mnuViewEditCurrrentMiniDic.Size = New System.Drawing.Size(326, 34)
        Me.mnuViewEditCurrrentMiniDic.Text = "View/Edit Currrent Mini Dic"
        '
        'RefreshMiniDicToolStripMenuItem
        '
        Me.RefreshMiniDicToolStripMenuItem.Name = "RefreshMiniDicToolStripMenuItem"
        Me.RefreshMiniDicToolStripMenuItem.Size = New System.Drawing.Size(326, 34)
        Me.RefreshMiniDicToolStripMenuItem.Text = "Refresh Mini Dic"
        '
        'DataToolStripMenuItem
        '
        Me.DataToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QuickExcelDataLoadToolStripMenuItem, Me.OpenDataFileInWordPadToolStripMenuItem, Me.CreateCommaDelimitedFileToolStripMenuItem, Me.mnuLoadDataIntoExcel, Me.ImportExcelToolStripMenuItem, Me.ImportFromDEXSbugsToolStripMenuItem, Me.ExcelGraphicalChartingToolStripMenuItem, Me.ProjectSummaryToolStripMenuItem, Me.ProjectSummaryExcelToolStripMenuItem, Me.ProjectSummaryBELDEVIAAllSamplesToolStripMenuItem, Me.ProjectTaxaToolStripMenuItem, Me.ExportToIODPDESCFormatToolStripMenuItem, Me.ExportToMSWordToolStripMenuItem})
        Me.DataToolStripMenuItem.Name = "DataToolStripMenuItem"
        Me.DataToolStripMenuItem.Size = New System.Drawing.Size(65, 29)
        Me.DataToolStripMenuItem.Text = "Data"
        '
        'QuickExcelDataLoadToolStripMenuItem
        '
        Me.QuickExcelDataLoadToolStripMenuItem.Name = "QuickExcelDataLoadToolStripMenuItem"
        Me.QuickExcelDataLoadToolStripMenuItem.Size = New System.Drawing.Size(406, 34)
        Me.QuickExcelDataLoadToolStripMenuItem.Text = "Quick Excel Data Load"
        '
        'OpenDataFileInWordPadToolStripMenuItem
        '
        Me.OpenDataFileInWordPadToolStripMenuItem.Name = "OpenDataFileInWordPadToolStripMenuItem"
        Me.OpenDataFileInWordPadToolStripMenuItem.Size = New System.Drawing.Size(406, 34)
        Me.OpenDataFileInWordPadToolStripMenuItem.Text = "Open Data File in WordPad"
        '
        'CreateCommaDelimitedFileToolStripMenuItem
        '
        Me.CreateCommaDelimitedFileToolStripMenuItem.Name = "CreateCommaDelimitedFileToolStripMenuItem"
        Me.CreateCommaDelimitedFileToolStripMenuItem.Size = New System.Drawing.Size(406, 34)
        Me.CreateCommaDelimitedFileToolStripMenuItem.Text = "Create Comma Delimited File"
        '
        'mnuLoadDataIntoExcel
        '
        Me.mnuLoadDataIntoExcel.Name = "mnuLoadDataIntoExcel"
        Me.mnuLoadDataIntoExcel.Size = New System.Drawing.Size(406, 34)
        Me.mnuLoadDataIntoExcel.Text = "View CSV in Default Spreadsheet"
        '
        'ImportExcelToolStripMenuItem
        '
        Me.ImportExcelToolStripMenuItem.Name = "ImportExcelToolStripMenuItem"
        Me.ImportExcelToolStripMenuItem.Size = New System.Drawing.Size(406, 34)
        Me.ImportExcelToolStripMenuItem.Text = "Import Data from Excel"
        '
        'ImportFromDEXSbugsToolStripMenuItem
        '
        Me.ImportFromDEXSbugsToolStripMenuItem.Name = "ImportFromDEXSbugsToolStripMenuItem"
        Me.ImportFromDEXSbugsToolStripMenuItem.Size = New System.Drawing.Size(406, 34)
        Me.ImportFromDEXSbugsToolStripMenuItem.Text = "Import from DEX (Sbugs)"
        '
        'ExcelGraphicalChartingToolStripMenuItem
        '
        Me.ExcelGraphicalChartingToolStripMenuItem.Name = "ExcelGraphicalChartingToolStripMenuItem"
        Me.ExcelGraphicalChartingToolStripMenuItem.Size = New System.Drawing.Size(406, 34)
        Me.ExcelGraphicalChartingToolStripMenuItem.Text = "Excel Graphical Charting"
        Me.ExcelGraphicalChartingToolStripMenuItem.Visible = False
        '
        'ProjectSummaryToolStripMenuItem
        '
        Me.ProjectSummaryToolStripMenuItem.Name = "ProjectSummaryToolStripMenuItem"
        Me.ProjectSummaryToolStripMenuItem.Size = New System.Drawing.Size(406, 34)
        Me.ProjectSummaryToolStripMenuItem.Text = "Project Summary (plain text)"
        '
        'ProjectSummaryExcelToolStripMenuItem
        '
        Me.ProjectSummaryExcelToolStripMenuItem.Name = "ProjectSummaryExcelToolStripMenuItem"
        Me.ProjectSummaryExcelToolStripMenuItem.Size = New System.Drawing.Size(406, 34)
        Me.ProjectSummaryExcelToolStripMenuItem.Text = "Project Summary (Excel)"
        '
        'ProjectSummaryBELDEVIAAllSamplesToolStripMenuItem
        '
        Me.ProjectSummaryBELDEVIAAllSamplesToolStripMenuItem.Name = "ProjectSummaryBELDEVIAAllSamplesToolStripMenuItem"
        Me.ProjectSummaryBELDEVIAAllSamplesToolStripMenuItem.Size = New System.Drawing.Size(406, 34)
        Me.ProjectSummaryBELDEVIAAllSamplesToolStripMenuItem.Text = "Project Summary - BELDEVIA - All samples"
        '
        'ProjectTaxaToolStripMenuItem
        '
        Me.ProjectTaxaToolStripMenuItem.Name = "ProjectTaxaToolStripMenuItem"
        Me.ProjectTaxaToolStripMenuItem.Size = New System.Drawing.Size(406, 34)
        Me.ProjectTaxaToolStripMenuItem.Text = "Project Taxa List"
        '
        'ExportToIODPDESCFormatToolStripMenuItem
        '
        Me.ExportToIODPDESCFormatToolStripMenuItem.Name = "ExportToIODPDESCFormatToolStripMenuItem"
        Me.ExportToIODPDESCFormatToolStripMenuItem.Size = New System.Drawing.Size(406, 34)
        Me.ExportToIODPDESCFormatToolStripMenuItem.Text = "Export to BELDEZO DESC Format"
        '
        'ExportToMSWordToolStripMenuItem
        '
        Me.ExportToMSWordToolStripMenuItem.Name = "ExportToMSWordToolStripMenuItem"
        Me.ExportToMSWordToolStripMenuItem.Size = New System.Drawing.Size(406, 34)
        Me.ExportToMSWordToolStripMenuItem.Text = "Export to MS Word"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAutoExpand, Me.RenameDENDEFToBWDToolStripMenuItem, Me.CombineTaxaToolStripMenuItem, Me.CombineSplitForamSamplesToolStripMenuItem, Me.BugCADToolStripMenuItem, Me.AddTVDDepthsToBWDToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(69, 29)
        Me.ToolsToolStripMenuItem.Text = "Tools"
        '
        'mnuAutoExpand
        '
        Me.mnuAutoExpand.CheckOnClick = True
        Me.mnuAutoExpand.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.mnuAutoExpand.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.mnuAutoExpand.Name = "mnuAutoExpand"
        Me.mnuAutoExpand.Size = New System.Drawing.Size(352, 34)
        Me.mnuAutoExpand.Text = "Auto-Expand Frames"
        Me.mnuAutoExpand.ToolTipText = "Expand the frame when the mouse moves into it."
        '
        'RenameDENDEFToBWDToolStripMenuItem
        '
        Me.RenameDENDEFToBWDToolStripMenuItem.Name = "RenameDENDEFToBWDToolStripMenuItem"
        Me.RenameDENDEFToBWDToolStripMenuItem.Size = New System.Drawing.Size(352, 34)
        Me.RenameDENDEFToBWDToolStripMenuItem.Text = "Rename DEN/DEF to BWD"
        '
        'CombineTaxaToolStripMenuItem
        '
        Me.CombineTaxaToolStripMenuItem.Name = "CombineTaxaToolStripMenuItem"
        Me.CombineTaxaToolStripMenuItem.Size = New System.Drawing.Size(352, 34)
        Me.CombineTaxaToolStripMenuItem.Text = "Combine taxa"
        '
        'CombineSplitForamSamplesToolStripMenuItem
        '
        Me.CombineSplitForamSamplesToolStripMenuItem.Name = "CombineSplitForamSamplesToolStripMenuItem"
        Me.CombineSplitForamSamplesToolStripMenuItem.Size = New System.Drawing.Size(352, 34)
        Me.CombineSplitForamSamplesToolStripMenuItem.Text = "Combine split Foram Samples"
        '
        'BugCADToolStripMenuItem
        '
        Me.BugCADToolStripMenuItem.Image = CType(resources.GetObject("BugCADToolStripMenuItem.Image"), System.Drawing.Image)
        Me.BugCADToolStripMenuItem.Name = "BugCADToolStripMenuItem"
        Me.BugCADToolStripMenuItem.Size = New System.Drawing.Size(352, 34)
        Me.BugCADToolStripMenuItem.Text = "BugCAD"
        Me.BugCADToolStripMenuItem.Visible = False
        '
        'AddTVDDepthsToBWDToolStripMenuItem
        '
        Me.AddTVDDepthsToBWDToolStripMenuItem.Name = "AddTVDDepthsToBWDToolStripMenuItem"
        Me.AddTVDDepthsToBWDToolStripMenuItem.Size = New System.Drawing.Size(352, 34)
        Me.AddTVDDepthsToBWDToolStripMenuItem.Text = "Add TVD Depths to BWD"
        '
        'BELDEZOToolStripMenuItem
        '
        Me.BELDEZOToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SynchronizeSampleIDWithDatabaseToolStripMenuItem, Me.ExportToIODPDESCFormatToolStripMenuItem1})
        Me.BELDEZOToolStripMenuItem.Name = "BELDEZOToolStripMenuItem"
        Me.BELDEZOToolStripMenuItem.Size = New System.Drawing.Size(70, 29)
        Me.BELDEZOToolStripMenuItem.Text = "BELDEZO"
        '
        'SynchronizeSampleIDWithDatabaseToolStripMenuItem
        '
        Me.SynchronizeSampleIDWithDatabaseToolStripMenuItem.Enabled = True
        Me.SynchronizeSampleIDWithDatabaseToolStripMenuItem.Name = "SynchronizeSampleIDWithDatabaseToolStripMenuItem"
        Me.SynchronizeSampleIDWithDatabaseToolStripMenuItem.Size = New System.Drawing.Size(412, 34)
        Me.SynchronizeSampleIDWithDatabaseToolStripMenuItem.Text = "Synchronize Sample ID with Database"
        '
        'ExportToIODPDESCFormatToolStripMenuItem1
        '
        Me.ExportToIODPDESCFormatToolStripMenuItem1.Name = "ExportToIODPDESCFormatToolStripMenuItem1"
        Me.ExportToIODPDESCFormatToolStripMenuItem1.Size = New System.Drawing.Size(412, 34)
        Me.ExportToIODPDESCFormatToolStripMenuItem1.Text = "Export to BELDEZO DESC Format"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.BugWinUserForumToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(65, 29)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(273, 34)
        Me.AboutToolStripMenuItem.Text = "About..."
        '
        'BugWinUserForumToolStripMenuItem
        '
        Me.BugWinUserForumToolStripMenuItem.Name = "BugWinUserForumToolStripMenuItem"
        Me.BugWinUserForumToolStripMenuItem.Size = New System.Drawing.Size(273, 34)
        Me.BugWinUserForumToolStripMenuItem.Text = "BugWin User Forum"
        '
        'ContextMenuDictColors
        '
        Me.ContextMenuDictColors.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuDictColors.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RedToolStripMenuItem, Me.BlueToolStripMenuItem, Me.GreenToolStripMenuItem, Me.OrangeToolStripMenuItem, Me.YelloToolStripMenuItem, Me.AzureToolStripMenuItem, Me.BeigeToolStripMenuItem, Me.ChartreuseToolStripMenuItem, Me.ChocolateToolStripMenuItem, Me.CoralToolStripMenuItem, Me.CyanToolStripMenuItem, Me.DarkBlueToolStripMenuItem, Me.ForestGreenToolStripMenuItem, Me.GoldToolStripMenuItem, Me.GrayToolStripMenuItem, Me.LavenderToolStripMenuItem, Me.PlumToolStripMenuItem, Me.RoyalBlueToolStripMenuItem, Me.TomatoToolStripMenuItem, Me.BlackToolStripMenuItem, Me.WhiteToolStripMenuItem})
        Me.ContextMenuDictColors.Name = "ContextMenuDictColors"
        Me.ContextMenuDictColors.Size = New System.Drawing.Size(180, 676)
        Me.ContextMenuDictColors.Text = "Red"
        '
        'RedToolStripMenuItem
        '
        Me.RedToolStripMenuItem.Name = "RedToolStripMenuItem"
        Me.RedToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.RedToolStripMenuItem.Text = "Red"
        '
        'BlueToolStripMenuItem
        '
        Me.BlueToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.BlueToolStripMenuItem.Name = "BlueToolStripMenuItem"
        Me.BlueToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.BlueToolStripMenuItem.Text = "Blue"
        '
        'GreenToolStripMenuItem
        '
        Me.GreenToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.GreenToolStripMenuItem.Name = "GreenToolStripMenuItem"
        Me.GreenToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.GreenToolStripMenuItem.Text = "Green"
        '
        'OrangeToolStripMenuItem
        '
        Me.OrangeToolStripMenuItem.Name = "OrangeToolStripMenuItem"
        Me.OrangeToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.OrangeToolStripMenuItem.Text = "Orange"
        '
        'YelloToolStripMenuItem
        '
        Me.YelloToolStripMenuItem.Name = "YelloToolStripMenuItem"
        Me.YelloToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.YelloToolStripMenuItem.Text = "Yellow"
        '
        'AzureToolStripMenuItem
        '
        Me.AzureToolStripMenuItem.Name = "AzureToolStripMenuItem"
        Me.AzureToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.AzureToolStripMenuItem.Text = "Azure"
        '
        'BeigeToolStripMenuItem
        '
        Me.BeigeToolStripMenuItem.Name = "BeigeToolStripMenuItem"
        Me.BeigeToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.BeigeToolStripMenuItem.Text = "Beige"
        '
        'ChartreuseToolStripMenuItem
        '
        Me.ChartreuseToolStripMenuItem.Name = "ChartreuseToolStripMenuItem"
        Me.ChartreuseToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.ChartreuseToolStripMenuItem.Text = "Chartreuse"
        '
        'ChocolateToolStripMenuItem
        '
        Me.ChocolateToolStripMenuItem.Name = "ChocolateToolStripMenuItem"
        Me.ChocolateToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.ChocolateToolStripMenuItem.Text = "Chocolate"
        '
        'CoralToolStripMenuItem
        '
        Me.CoralToolStripMenuItem.Name = "CoralToolStripMenuItem"
        Me.CoralToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.CoralToolStripMenuItem.Text = "Coral"
        '
        'CyanToolStripMenuItem
        '
        Me.CyanToolStripMenuItem.Name = "CyanToolStripMenuItem"
        Me.CyanToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.CyanToolStripMenuItem.Text = "Cyan"
        '
        'DarkBlueToolStripMenuItem
        '
        Me.DarkBlueToolStripMenuItem.Name = "DarkBlueToolStripMenuItem"
        Me.DarkBlueToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.DarkBlueToolStripMenuItem.Text = "DarkBlue"
        '
        'ForestGreenToolStripMenuItem
        '
        Me.ForestGreenToolStripMenuItem.Name = "ForestGreenToolStripMenuItem"
        Me.ForestGreenToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.ForestGreenToolStripMenuItem.Text = "ForestGreen"
        '
        'GoldToolStripMenuItem
        '
        Me.GoldToolStripMenuItem.Name = "GoldToolStripMenuItem"
        Me.GoldToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.GoldToolStripMenuItem.Text = "Gold"
        '
        'GrayToolStripMenuItem
        '
        Me.GrayToolStripMenuItem.Name = "GrayToolStripMenuItem"
        Me.GrayToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.GrayToolStripMenuItem.Text = "Gray"
        '
        'LavenderToolStripMenuItem
        '
        Me.LavenderToolStripMenuItem.Name = "LavenderToolStripMenuItem"
        Me.LavenderToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.LavenderToolStripMenuItem.Text = "Lavender"
        '
        'PlumToolStripMenuItem
        '
        Me.PlumToolStripMenuItem.Name = "PlumToolStripMenuItem"
        Me.PlumToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.PlumToolStripMenuItem.Text = "Plum"
        '
        'RoyalBlueToolStripMenuItem
        '
        Me.RoyalBlueToolStripMenuItem.Name = "RoyalBlueToolStripMenuItem"
        Me.RoyalBlueToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.RoyalBlueToolStripMenuItem.Text = "RoyalBlue"
        '
        'TomatoToolStripMenuItem
        '
        Me.TomatoToolStripMenuItem.Name = "TomatoToolStripMenuItem"
        Me.TomatoToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.TomatoToolStripMenuItem.Text = "Tomato"
        '
        'BlackToolStripMenuItem
        '
        Me.BlackToolStripMenuItem.Name = "BlackToolStripMenuItem"
        Me.BlackToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.BlackToolStripMenuItem.Text = "Black"
        '
        'WhiteToolStripMenuItem
        '
        Me.WhiteToolStripMenuItem.Name = "WhiteToolStripMenuItem"
        Me.WhiteToolStripMenuItem.Size = New System.Drawing.Size(179, 32)
        Me.WhiteToolStripMenuItem.Text = "White"
        '
        'ContextMenuMiniDict
        '
        Me.ContextMenuMiniDict.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuMiniDict.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contextMiniZero, Me.ToolStripMenuItem2, Me.contextMiniPlus10, Me.contextMiniPlus100, Me.ToolStripSeparator1, Me.mnuFlagAsPlusBug2, Me.mnuMultiplyIndivBugCount, Me.mnuSpeciesCommentTxtBox, Me.ToolStripSeparator10, Me.ShowImageToolStripMenuItem, Me.SeeTaxonInNannoTaxToolStripMenuItem, Me.ShowAbundanceHistogramsToolStripMenuItem, Me.ToolStripSeparator4, Me.EditThisBugNameToolStripMenuItem, Me.ColorsToolStripMenuItem})
        Me.ContextMenuMiniDict.Name = "ContextMenuMiniDict"
        Me.ContextMenuMiniDict.Size = New System.Drawing.Size(329, 406)
        '
        'contextMiniZero
        '
        Me.contextMiniZero.Name = "contextMiniZero"
        Me.contextMiniZero.Size = New System.Drawing.Size(328, 32)
        Me.contextMiniZero.Text = "0"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(328, 32)
        Me.ToolStripMenuItem2.Text = "-1"
        '
        'contextMiniPlus10
        '
        Me.contextMiniPlus10.Name = "contextMiniPlus10"
        Me.contextMiniPlus10.Size = New System.Drawing.Size(328, 32)
        Me.contextMiniPlus10.Text = "+10"
        '
        'contextMiniPlus100
        '
        Me.contextMiniPlus100.Name = "contextMiniPlus100"
        Me.contextMiniPlus100.Size = New System.Drawing.Size(328, 32)
        Me.contextMiniPlus100.Text = "+100"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(325, 6)
        '
        'mnuFlagAsPlusBug2
        '
        Me.mnuFlagAsPlusBug2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFlagQuestionable2, Me.mnuFlagsPlus, Me.mnuImpFirstOcc, Me.mnuSigReocc})
        Me.mnuFlagAsPlusBug2.Name = "mnuFlagAsPlusBug2"
        Me.mnuFlagAsPlusBug2.Size = New System.Drawing.Size(328, 32)
        Me.mnuFlagAsPlusBug2.Text = "Flags"
        '
        'mnuFlagQuestionable2
        '
        Me.mnuFlagQuestionable2.Name = "mnuFlagQuestionable2"
        Me.mnuFlagQuestionable2.Size = New System.Drawing.Size(325, 34)
        Me.mnuFlagQuestionable2.Text = "?"
        '
        'mnuFlagsPlus
        '
        Me.mnuFlagsPlus.Name = "mnuFlagsPlus"
        Me.mnuFlagsPlus.Size = New System.Drawing.Size(325, 34)
        Me.mnuFlagsPlus.Text = "+"
        '
        'mnuImpFirstOcc
        '
        Me.mnuImpFirstOcc.Name = "mnuImpFirstOcc"
        Me.mnuImpFirstOcc.Size = New System.Drawing.Size(325, 34)
        Me.mnuImpFirstOcc.Text = "Important First Occurrence"
        '
        'mnuSigReocc
        '
        Me.mnuSigReocc.Name = "mnuSigReocc"
        Me.mnuSigReocc.Size = New System.Drawing.Size(325, 34)
        Me.mnuSigReocc.Text = "Significant Reoccurrence"
        '
        'mnuMultiplyIndivBugCount
        '
        Me.mnuMultiplyIndivBugCount.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtMultiplyIndivBugCount})
        Me.mnuMultiplyIndivBugCount.Name = "mnuMultiplyIndivBugCount"
        Me.mnuMultiplyIndivBugCount.Size = New System.Drawing.Size(328, 32)
        Me.mnuMultiplyIndivBugCount.Text = "Multiply"
        Me.mnuMultiplyIndivBugCount.ToolTipText = "Enter a number to multiply this bug count by."
        '
        'txtMultiplyIndivBugCount
        '
        Me.txtMultiplyIndivBugCount.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtMultiplyIndivBugCount.Name = "txtMultiplyIndivBugCount"
        Me.txtMultiplyIndivBugCount.Size = New System.Drawing.Size(100, 31)
        '
        'mnuSpeciesCommentTxtBox
        '
        Me.mnuSpeciesCommentTxtBox.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.txtSpeciesCommentTxtBox})
        Me.mnuSpeciesCommentTxtBox.Name = "mnuSpeciesCommentTxtBox"
        Me.mnuSpeciesCommentTxtBox.Size = New System.Drawing.Size(328, 32)
        Me.mnuSpeciesCommentTxtBox.Text = "Species Comment"
        '
        'txtSpeciesCommentTxtBox
        '
        Me.txtSpeciesCommentTxtBox.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSpeciesCommentTxtBox.Name = "txtSpeciesCommentTxtBox"
        Me.txtSpeciesCommentTxtBox.Size = New System.Drawing.Size(100, 31)
        Me.txtSpeciesCommentTxtBox.ToolTipText = "10 character maximum comment, then hit ENTER"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(325, 6)
        '
        'ShowImageToolStripMenuItem
        '
        Me.ShowImageToolStripMenuItem.Image = CType(resources.GetObject("ShowImageToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ShowImageToolStripMenuItem.Name = "ShowImageToolStripMenuItem"
        Me.ShowImageToolStripMenuItem.Size = New System.Drawing.Size(328, 32)
        Me.ShowImageToolStripMenuItem.Text = "Show Image "
        '
        'SeeTaxonInNannoTaxToolStripMenuItem
        '
        Me.SeeTaxonInNannoTaxToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CenozoicToolStripMenuItem, Me.MesozoicToolStripMenuItem})
        Me.SeeTaxonInNannoTaxToolStripMenuItem.Name = "SeeTaxonInNannoTaxToolStripMenuItem"
        Me.SeeTaxonInNannoTaxToolStripMenuItem.Size = New System.Drawing.Size(328, 32)
        Me.SeeTaxonInNannoTaxToolStripMenuItem.Text = "NannoTax"
        '
        'CenozoicToolStripMenuItem
        '
        Me.CenozoicToolStripMenuItem.Name = "CenozoicToolStripMenuItem"
        Me.CenozoicToolStripMenuItem.Size = New System.Drawing.Size(189, 34)
        Me.CenozoicToolStripMenuItem.Text = "Cenozoic"
        '
        'MesozoicToolStripMenuItem
        '
        Me.MesozoicToolStripMenuItem.Name = "MesozoicToolStripMenuItem"
        Me.MesozoicToolStripMenuItem.Size = New System.Drawing.Size(189, 34)
        Me.MesozoicToolStripMenuItem.Text = "Mesozoic"
        '
        'ShowAbundanceHistogramsToolStripMenuItem
        '
        Me.ShowAbundanceHistogramsToolStripMenuItem.Name = "ShowAbundanceHistogramsToolStripMenuItem"
        Me.ShowAbundanceHistogramsToolStripMenuItem.Size = New System.Drawing.Size(328, 32)
        Me.ShowAbundanceHistogramsToolStripMenuItem.Text = "Show Abundance Histograms"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(325, 6)
        '
        'EditThisBugNameToolStripMenuItem
        '
        Me.EditThisBugNameToolStripMenuItem.Name = "EditThisBugNameToolStripMenuItem"
        Me.EditThisBugNameToolStripMenuItem.Size = New System.Drawing.Size(328, 32)
        Me.EditThisBugNameToolStripMenuItem.Text = "Edit This Bug Name"
        '
        'ColorsToolStripMenuItem
        '
        Me.ColorsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BackgroundToolStripMenuItem, Me.TextToolStripMenuItem})
        Me.ColorsToolStripMenuItem.Name = "ColorsToolStripMenuItem"
        Me.ColorsToolStripMenuItem.Size = New System.Drawing.Size(328, 32)
        Me.ColorsToolStripMenuItem.Text = "Colors"
        '
        'BackgroundToolStripMenuItem
        '
        Me.BackgroundToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MiniDicBkgRed, Me.MiniDicBkgBlue, Me.MiniDicBkgGreen, Me.MiniDicBkgOrange, Me.MiniDicBkgYellow, Me.MiniDicBkgAzure, Me.MiniDicBkgBeige, Me.MiniDicBkgChartreuse, Me.MiniDicBkgChocolate, Me.MiniDicBkgCoral, Me.MiniDicBkgCyan, Me.MiniDicBkgDarkBlue, Me.MiniDicBkgForestGreen, Me.MiniDicBkgGold, Me.MiniDicBkgGray, Me.MiniDicBkgLavender, Me.MiniDicBkgPlum, Me.MiniDicBkgRoyalBlue, Me.MiniDicBkgTomato, Me.MiniDicBkgBlack, Me.MiniDicBkgWhite})
        Me.BackgroundToolStripMenuItem.Name = "BackgroundToolStripMenuItem"
        Me.BackgroundToolStripMenuItem.Size = New System.Drawing.Size(209, 34)
        Me.BackgroundToolStripMenuItem.Text = "Background"
        '
        'MiniDicBkgRed
        '
        Me.MiniDicBkgRed.Name = "MiniDicBkgRed"
        Me.MiniDicBkgRed.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgRed.Text = "Red"
        '
        'MiniDicBkgBlue
        '
        Me.MiniDicBkgBlue.Name = "MiniDicBkgBlue"
        Me.MiniDicBkgBlue.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgBlue.Text = "Blue"
        '
        'MiniDicBkgGreen
        '
        Me.MiniDicBkgGreen.Name = "MiniDicBkgGreen"
        Me.MiniDicBkgGreen.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgGreen.Text = "Green"
        '
        'MiniDicBkgOrange
        '
        Me.MiniDicBkgOrange.Name = "MiniDicBkgOrange"
        Me.MiniDicBkgOrange.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgOrange.Text = "Orange "
        '
        'MiniDicBkgYellow
        '
        Me.MiniDicBkgYellow.Name = "MiniDicBkgYellow"
        Me.MiniDicBkgYellow.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgYellow.Text = "Yellow "
        '
        'MiniDicBkgAzure
        '
        Me.MiniDicBkgAzure.Name = "MiniDicBkgAzure"
        Me.MiniDicBkgAzure.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgAzure.Text = "Azure "
        '
        'MiniDicBkgBeige
        '
        Me.MiniDicBkgBeige.Name = "MiniDicBkgBeige"
        Me.MiniDicBkgBeige.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgBeige.Text = "Beige "
        '
        'MiniDicBkgChartreuse
        '
        Me.MiniDicBkgChartreuse.Name = "MiniDicBkgChartreuse"
        Me.MiniDicBkgChartreuse.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgChartreuse.Text = "Chartreuse "
        '
        'MiniDicBkgChocolate
        '
        Me.MiniDicBkgChocolate.Name = "MiniDicBkgChocolate"
        Me.MiniDicBkgChocolate.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgChocolate.Text = "Chocolate "
        '
        'MiniDicBkgCoral
        '
        Me.MiniDicBkgCoral.Name = "MiniDicBkgCoral"
        Me.MiniDicBkgCoral.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgCoral.Text = "Coral "
        '
        'MiniDicBkgCyan
        '
        Me.MiniDicBkgCyan.Name = "MiniDicBkgCyan"
        Me.MiniDicBkgCyan.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgCyan.Text = "Cyan "
        '
        'MiniDicBkgDarkBlue
        '
        Me.MiniDicBkgDarkBlue.Name = "MiniDicBkgDarkBlue"
        Me.MiniDicBkgDarkBlue.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgDarkBlue.Text = "DarkBlue "
        '
        'MiniDicBkgForestGreen
        '
        Me.MiniDicBkgForestGreen.Name = "MiniDicBkgForestGreen"
        Me.MiniDicBkgForestGreen.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgForestGreen.Text = "ForestGreen "
        '
        'MiniDicBkgGold
        '
        Me.MiniDicBkgGold.Name = "MiniDicBkgGold"
        Me.MiniDicBkgGold.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgGold.Text = "Gold "
        '
        'MiniDicBkgGray
        '
        Me.MiniDicBkgGray.Name = "MiniDicBkgGray"
        Me.MiniDicBkgGray.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgGray.Text = "Gray "
        '
        'MiniDicBkgLavender
        '
        Me.MiniDicBkgLavender.Name = "MiniDicBkgLavender"
        Me.MiniDicBkgLavender.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgLavender.Text = "Lavender "
        '
        'MiniDicBkgPlum
        '
        Me.MiniDicBkgPlum.Name = "MiniDicBkgPlum"
        Me.MiniDicBkgPlum.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgPlum.Text = "Plum "
        '
        'MiniDicBkgRoyalBlue
        '
        Me.MiniDicBkgRoyalBlue.Name = "MiniDicBkgRoyalBlue"
        Me.MiniDicBkgRoyalBlue.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgRoyalBlue.Text = "RoyalBlue "
        '
        'MiniDicBkgTomato
        '
        Me.MiniDicBkgTomato.Name = "MiniDicBkgTomato"
        Me.MiniDicBkgTomato.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgTomato.Text = "Tomato "
        '
        'MiniDicBkgBlack
        '
        Me.MiniDicBkgBlack.Name = "MiniDicBkgBlack"
        Me.MiniDicBkgBlack.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgBlack.Text = "Black "
        '
        'MiniDicBkgWhite
        '
        Me.MiniDicBkgWhite.Name = "MiniDicBkgWhite"
        Me.MiniDicBkgWhite.Size = New System.Drawing.Size(214, 34)
        Me.MiniDicBkgWhite.Text = "White"
        '
        'TextToolStripMenuItem
        '
        Me.TextToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RedMiniDicText, Me.BlueMiniDicText, Me.GreenMiniDicText, Me.OrangeMiniDicText, Me.YellowMiniDicText, Me.AzureMiniDicText, Me.BeigeMiniDicText, Me.ChartreuseMiniDicText, Me.ChocolateMiniDicText, Me.CoralMiniDicText, Me.CyanMiniDicText, Me.DarkBlueMiniDicText, Me.ForestGreenMiniDicText, Me.GoldMiniDicText, Me.GrayMiniDicText, Me.LavenderMiniDicText, Me.PlumMiniDicText, Me.BlackMiniDicText, Me.WhiteMiniDicText})
        Me.TextToolStripMenuItem.Name = "TextToolStripMenuItem"
        Me.TextToolStripMenuItem.Size = New System.Drawing.Size(209, 34)
        Me.TextToolStripMenuItem.Text = "Text"
        '
        'RedMiniDicText
        '
        Me.RedMiniDicText.Name = "RedMiniDicText"
        Me.RedMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.RedMiniDicText.Text = "Red "
        '
        'BlueMiniDicText
        '
        Me.BlueMiniDicText.Name = "BlueMiniDicText"
        Me.BlueMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.BlueMiniDicText.Text = "Blue "
        '
        'GreenMiniDicText
        '
        Me.GreenMiniDicText.Name = "GreenMiniDicText"
        Me.GreenMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.GreenMiniDicText.Text = "Green "
        '
        'OrangeMiniDicText
        '
        Me.OrangeMiniDicText.Name = "OrangeMiniDicText"
        Me.OrangeMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.OrangeMiniDicText.Text = "Orange "
        '
        'YellowMiniDicText
        '
        Me.YellowMiniDicText.Name = "YellowMiniDicText"
        Me.YellowMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.YellowMiniDicText.Text = "Yellow "
        '
        'AzureMiniDicText
        '
        Me.AzureMiniDicText.Name = "AzureMiniDicText"
        Me.AzureMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.AzureMiniDicText.Text = "Azure "
        '
        'BeigeMiniDicText
        '
        Me.BeigeMiniDicText.Name = "BeigeMiniDicText"
        Me.BeigeMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.BeigeMiniDicText.Text = "Beige "
        '
        'ChartreuseMiniDicText
        '
        Me.ChartreuseMiniDicText.Name = "ChartreuseMiniDicText"
        Me.ChartreuseMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.ChartreuseMiniDicText.Text = "Chartreuse "
        '
        'ChocolateMiniDicText
        '
        Me.ChocolateMiniDicText.Name = "ChocolateMiniDicText"
        Me.ChocolateMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.ChocolateMiniDicText.Text = "Chocolate "
        '
        'CoralMiniDicText
        '
        Me.CoralMiniDicText.Name = "CoralMiniDicText"
        Me.CoralMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.CoralMiniDicText.Text = "Coral "
        '
        'CyanMiniDicText
        '
        Me.CyanMiniDicText.Name = "CyanMiniDicText"
        Me.CyanMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.CyanMiniDicText.Text = "Cyan "
        '
        'DarkBlueMiniDicText
        '
        Me.DarkBlueMiniDicText.Name = "DarkBlueMiniDicText"
        Me.DarkBlueMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.DarkBlueMiniDicText.Text = "DarkBlue "
        '
        'ForestGreenMiniDicText
        '
        Me.ForestGreenMiniDicText.Name = "ForestGreenMiniDicText"
        Me.ForestGreenMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.ForestGreenMiniDicText.Text = "ForestGreen "
        '
        'GoldMiniDicText
        '
        Me.GoldMiniDicText.Name = "GoldMiniDicText"
        Me.GoldMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.GoldMiniDicText.Text = "Gold "
        '
        'GrayMiniDicText
        '
        Me.GrayMiniDicText.Name = "GrayMiniDicText"
        Me.GrayMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.GrayMiniDicText.Text = "Gray "
        '
        'LavenderMiniDicText
        '
        Me.LavenderMiniDicText.Name = "LavenderMiniDicText"
        Me.LavenderMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.LavenderMiniDicText.Text = "Lavender "
        '
        'PlumMiniDicText
        '
        Me.PlumMiniDicText.Name = "PlumMiniDicText"
        Me.PlumMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.PlumMiniDicText.Text = "Plum "
        '
        'BlackMiniDicText
        '
        Me.BlackMiniDicText.Name = "BlackMiniDicText"
        Me.BlackMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.BlackMiniDicText.Text = "Black "
        '
        'WhiteMiniDicText
        '
        Me.WhiteMiniDicText.Name = "WhiteMiniDicText"
        Me.WhiteMiniDicText.Size = New System.Drawing.Size(214, 34)
        Me.WhiteMiniDicText.Text = "White"
        '
        'ToolStripContainer2
        '
        Me.ToolStripContainer2.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer2.ContentPanel
        '
        Me.ToolStripContainer2.ContentPanel.Size = New System.Drawing.Size(620, 41)
        Me.ToolStripContainer2.LeftToolStripPanelVisible = False
        Me.ToolStripContainer2.Location = New System.Drawing.Point(6, 9)
        Me.ToolStripContainer2.Name = "ToolStripContainer2"
        Me.ToolStripContainer2.RightToolStripPanelVisible = False
        Me.ToolStripContainer2.Size = New System.Drawing.Size(620, 66)
        Me.ToolStripContainer2.TabIndex = 8
        Me.ToolStripContainer2.Text = "ToolStripContainer2"
        '
        'ContextMenuFootnotes
        '
        Me.ContextMenuFootnotes.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuFootnotes.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInsertCurrTaxon})
        Me.ContextMenuFootnotes.Name = "ContextMenuFootnotes"
        Me.ContextMenuFootnotes.Size = New System.Drawing.Size(242, 36)
        '
        'mnuInsertCurrTaxon
        '
        Me.mnuInsertCurrTaxon.Name = "mnuInsertCurrTaxon"
        Me.mnuInsertCurrTaxon.Size = New System.Drawing.Size(241, 32)
        Me.mnuInsertCurrTaxon.Text = "Insert Current Taxon"
        '
        'DataGridMiniDict
        '
        Me.DataGridMiniDict.AllowUserToAddRows = False
        Me.DataGridMiniDict.AllowUserToDeleteRows = False
        Me.DataGridMiniDict.AllowUserToResizeColumns = False
        Me.DataGridMiniDict.AllowUserToResizeRows = False
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridMiniDict.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridMiniDict.ColumnHeadersHeight = 34
        Me.DataGridMiniDict.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridMiniDict.ColumnHeadersVisible = False
        Me.DataGridMiniDict.ContextMenuStrip = Me.ContextMenuMiniDict
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridMiniDict.DefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridMiniDict.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridMiniDict.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnKeystroke
        Me.DataGridMiniDict.Location = New System.Drawing.Point(0, 0)
        Me.DataGridMiniDict.MultiSelect = False
        Me.DataGridMiniDict.Name = "DataGridMiniDict"
        Me.DataGridMiniDict.ReadOnly = True
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridMiniDict.RowHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridMiniDict.RowHeadersVisible = False
        Me.DataGridMiniDict.RowHeadersWidth = 62
        Me.DataGridMiniDict.RowTemplate.Height = 24
        Me.DataGridMiniDict.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridMiniDict.Size = New System.Drawing.Size(868, 827)
        Me.DataGridMiniDict.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 169)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.DataGridMiniDict)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.AutoScroll = True
        Me.SplitContainer1.Panel2.Controls.Add(Me.grpSampleAttributes)
        Me.SplitContainer1.Panel2.Controls.Add(Me.grpMasterDict)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStripCurrentSample)
        Me.SplitContainer1.Panel2.Controls.Add(Me.grpCurrentSample)
        Me.SplitContainer1.Panel2.Controls.Add(Me.grpBugWinEditor)
        Me.ToolTip1.SetToolTip(Me.SplitContainer1.Panel2, "Remember this value in next sample")
        Me.SplitContainer1.Size = New System.Drawing.Size(1912, 831)
        Me.SplitContainer1.SplitterDistance = 872
        Me.SplitContainer1.SplitterWidth = 12
        Me.SplitContainer1.TabIndex = 8
        '
        'grpSampleAttributes
        '
        Me.grpSampleAttributes.AutoSize = True
        Me.grpSampleAttributes.Controls.Add(Me.Label15)
        Me.grpSampleAttributes.Controls.Add(Me.txtEvent)
        Me.grpSampleAttributes.Controls.Add(Me.txtSequence)
        Me.grpSampleAttributes.Controls.Add(Me.Label14)
        Me.grpSampleAttributes.Controls.Add(Me.Label13)
        Me.grpSampleAttributes.Controls.Add(Me.cmbConfidence)
        Me.grpSampleAttributes.Controls.Add(Me.chkRemembSampSize)
        Me.grpSampleAttributes.Controls.Add(Me.chkRemembSampType)
        Me.grpSampleAttributes.Controls.Add(Me.chkRemembPreservation)
        Me.grpSampleAttributes.Controls.Add(Me.chkRememberAccessLith)
        Me.grpSampleAttributes.Controls.Add(Me.chkRememberLith)
        Me.grpSampleAttributes.Controls.Add(Me.chkRememberBath)
        Me.grpSampleAttributes.Controls.Add(Me.Label12)
        Me.grpSampleAttributes.Controls.Add(Me.Label11)
        Me.grpSampleAttributes.Controls.Add(Me.txtMa)
        Me.grpSampleAttributes.Controls.Add(Me.txtZone)
        Me.grpSampleAttributes.Controls.Add(Me.Label10)
        Me.grpSampleAttributes.Controls.Add(Me.txtAge)
        Me.grpSampleAttributes.Controls.Add(Me.dgvFootnotes)
        Me.grpSampleAttributes.Controls.Add(Me.lblFootnotes)
        Me.grpSampleAttributes.Controls.Add(Me.txtAccessLith)
        Me.grpSampleAttributes.Controls.Add(Me.Label8)
        Me.grpSampleAttributes.Controls.Add(Me.Label9)
        Me.grpSampleAttributes.Controls.Add(Me.Label6)
        Me.grpSampleAttributes.Controls.Add(Me.txtBiostrat)
        Me.grpSampleAttributes.Controls.Add(Me.Label5)
        Me.grpSampleAttributes.Controls.Add(Me.Label7)
        Me.grpSampleAttributes.Controls.Add(Me.txtSampleLith)
        Me.grpSampleAttributes.Controls.Add(Me.lblCurrentSample)
        Me.grpSampleAttributes.Controls.Add(Me.Label4)
        Me.grpSampleAttributes.Controls.Add(Me.Label3)
        Me.grpSampleAttributes.Controls.Add(Me.cboSamplePres)
        Me.grpSampleAttributes.Controls.Add(Me.Label1)
        Me.grpSampleAttributes.Controls.Add(Me.cboSampleSize2)
        Me.grpSampleAttributes.Controls.Add(Me.txtSecondaryComment)
        Me.grpSampleAttributes.Controls.Add(Me.cboSampleType2)
        Me.grpSampleAttributes.Controls.Add(Me.Label2)
        Me.grpSampleAttributes.Controls.Add(Me.txtBathymetry)
        Me.grpSampleAttributes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSampleAttributes.Location = New System.Drawing.Point(0, 75)
        Me.grpSampleAttributes.Name = "grpSampleAttributes"
        Me.grpSampleAttributes.Size = New System.Drawing.Size(987, 1008)
        Me.grpSampleAttributes.TabIndex = 16
        Me.grpSampleAttributes.TabStop = False
        Me.grpSampleAttributes.Text = "Sample Attributes"
        Me.grpSampleAttributes.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(392, 323)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 20)
        Me.Label15.TabIndex = 45
        Me.Label15.Text = "Event:"
        '
        'txtEvent
        '
        Me.txtEvent.Location = New System.Drawing.Point(396, 348)
        Me.txtEvent.Name = "txtEvent"
        Me.txtEvent.Size = New System.Drawing.Size(134, 31)
        Me.txtEvent.TabIndex = 44
        Me.ToolTip1.SetToolTip(Me.txtEvent, "Type in Zone or double clikc for full Biostrat window.")
        '
        'txtSequence
        '
        Me.txtSequence.Location = New System.Drawing.Point(28, 269)
        Me.txtSequence.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtSequence.Name = "txtSequence"
        Me.txtSequence.Size = New System.Drawing.Size(184, 31)
        Me.txtSequence.TabIndex = 43
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(24, 245)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(97, 20)
        Me.Label14.TabIndex = 42
        Me.Label14.Text = "Sequence:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(420, 245)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(109, 20)
        Me.Label13.TabIndex = 41
        Me.Label13.Text = "Confidence:"
        '
        'cmbConfidence
        '
        Me.cmbConfidence.FormattingEnabled = True
        Me.cmbConfidence.Location = New System.Drawing.Point(424, 269)
        Me.cmbConfidence.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cmbConfidence.Name = "cmbConfidence"
        Me.cmbConfidence.Size = New System.Drawing.Size(241, 33)
        Me.cmbConfidence.TabIndex = 40
        '
        'chkRemembSampSize
        '
        Me.chkRemembSampSize.AutoSize = True
        Me.chkRemembSampSize.Checked = True
        Me.chkRemembSampSize.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemembSampSize.Location = New System.Drawing.Point(204, 640)
        Me.chkRemembSampSize.Name = "chkRemembSampSize"
        Me.chkRemembSampSize.Size = New System.Drawing.Size(22, 21)
        Me.chkRemembSampSize.TabIndex = 39
        Me.ToolTip1.SetToolTip(Me.chkRemembSampSize, "Remember this value for every sample")
        Me.chkRemembSampSize.UseVisualStyleBackColor = True
        '
        'chkRemembSampType
        '
        Me.chkRemembSampType.AutoSize = True
        Me.chkRemembSampType.Checked = True
        Me.chkRemembSampType.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemembSampType.Location = New System.Drawing.Point(406, 640)
        Me.chkRemembSampType.Name = "chkRemembSampType"
        Me.chkRemembSampType.Size = New System.Drawing.Size(22, 21)
        Me.chkRemembSampType.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.chkRemembSampType, "Remember this value for every sample")
        Me.chkRemembSampType.UseVisualStyleBackColor = True
        '
        'chkRemembPreservation
        '
        Me.chkRemembPreservation.AutoSize = True
        Me.chkRemembPreservation.Checked = True
        Me.chkRemembPreservation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRemembPreservation.Location = New System.Drawing.Point(642, 638)
        Me.chkRemembPreservation.Name = "chkRemembPreservation"
        Me.chkRemembPreservation.Size = New System.Drawing.Size(22, 21)
        Me.chkRemembPreservation.TabIndex = 37
        Me.ToolTip1.SetToolTip(Me.chkRemembPreservation, "Remember this value for every sample")
        Me.chkRemembPreservation.UseVisualStyleBackColor = True
        '
        'chkRememberAccessLith
        '
        Me.chkRememberAccessLith.AutoSize = True
        Me.chkRememberAccessLith.Checked = True
        Me.chkRememberAccessLith.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRememberAccessLith.Location = New System.Drawing.Point(642, 563)
        Me.chkRememberAccessLith.Name = "chkRememberAccessLith"
        Me.chkRememberAccessLith.Size = New System.Drawing.Size(22, 21)
        Me.chkRememberAccessLith.TabIndex = 36
        Me.ToolTip1.SetToolTip(Me.chkRememberAccessLith, "Remember this value for every sample")
        Me.chkRememberAccessLith.UseVisualStyleBackColor = True
        '
        'chkRememberLith
        '
        Me.chkRememberLith.AutoSize = True
        Me.chkRememberLith.Checked = True
        Me.chkRememberLith.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRememberLith.Location = New System.Drawing.Point(642, 497)
        Me.chkRememberLith.Name = "chkRememberLith"
        Me.chkRememberLith.Size = New System.Drawing.Size(22, 21)
        Me.chkRememberLith.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.chkRememberLith, "Remember this value for every sample")
        Me.chkRememberLith.UseVisualStyleBackColor = True
        '
        'chkRememberBath
        '
        Me.chkRememberBath.AutoSize = True
        Me.chkRememberBath.Checked = True
        Me.chkRememberBath.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRememberBath.Location = New System.Drawing.Point(642, 428)
        Me.chkRememberBath.Name = "chkRememberBath"
        Me.chkRememberBath.Size = New System.Drawing.Size(22, 21)
        Me.chkRememberBath.TabIndex = 34
        Me.ToolTip1.SetToolTip(Me.chkRememberBath, "Remember this value for every sample.")
        Me.chkRememberBath.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(566, 323)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 20)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "Ma:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(206, 323)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 20)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Zone:"
        '
        'txtMa
        '
        Me.txtMa.Location = New System.Drawing.Point(570, 348)
        Me.txtMa.Name = "txtMa"
        Me.txtMa.Size = New System.Drawing.Size(62, 31)
        Me.txtMa.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.txtMa, "Type in Millions of years ago age or double clikc for full Biostrat window.")
        '
        'txtZone
        '
        Me.txtZone.Location = New System.Drawing.Point(210, 348)
        Me.txtZone.Name = "txtZone"
        Me.txtZone.Size = New System.Drawing.Size(134, 31)
        Me.txtZone.TabIndex = 30
        Me.ToolTip1.SetToolTip(Me.txtZone, "Type in Zone or double clikc for full Biostrat window.")
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(24, 323)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 20)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Age:"
        '
        'txtAge
        '
        Me.txtAge.Location = New System.Drawing.Point(24, 348)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(144, 31)
        Me.txtAge.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.txtAge, "Type in Age or double clikc for full Biostrat window.")
        '
        'dgvFootnotes
        '
        Me.dgvFootnotes.ColumnHeadersHeight = 18
        Me.dgvFootnotes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvFootnotes.ColumnHeadersVisible = False
        Me.dgvFootnotes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFootnotes})
        Me.dgvFootnotes.ContextMenuStrip = Me.ContextMenuFootnotes
        Me.dgvFootnotes.Location = New System.Drawing.Point(22, 711)
        Me.dgvFootnotes.Name = "dgvFootnotes"
        Me.dgvFootnotes.RowHeadersWidth = 62
        Me.dgvFootnotes.RowTemplate.Height = 24
        Me.dgvFootnotes.Size = New System.Drawing.Size(663, 249)
        Me.dgvFootnotes.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.dgvFootnotes, "Type in a footnote, then hit Enter.")
        '
        'colFootnotes
        '
        Me.colFootnotes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colFootnotes.HeaderText = "Type in footnote, then hit ENTER."
        Me.colFootnotes.MinimumWidth = 8
        Me.colFootnotes.Name = "colFootnotes"
        Me.colFootnotes.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'lblFootnotes
        '
        Me.lblFootnotes.AutoSize = True
        Me.lblFootnotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFootnotes.Location = New System.Drawing.Point(21, 688)
        Me.lblFootnotes.Name = "lblFootnotes"
        Me.lblFootnotes.Size = New System.Drawing.Size(596, 20)
        Me.lblFootnotes.TabIndex = 10
        Me.lblFootnotes.Text = "Footnotes: Type in footnote, hit Enter.  Right-click to insert current taxon."
        '
        'txtAccessLith
        '
        Me.txtAccessLith.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccessLith.Location = New System.Drawing.Point(28, 555)
        Me.txtAccessLith.Name = "txtAccessLith"
        Me.txtAccessLith.Size = New System.Drawing.Size(604, 31)
        Me.txtAccessLith.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.txtAccessLith, "Double-click to assign accessory lithologic values.")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(460, 608)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(114, 20)
        Me.Label8.TabIndex = 24
        Me.Label8.Text = "Preservation:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(21, 532)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(131, 20)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Accessory Lith:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(21, 608)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 20)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Sample Size:"
        '
        'txtBiostrat
        '
        Me.txtBiostrat.ContextMenuStrip = Me.ContextMenuBiostratInsertBug
        Me.txtBiostrat.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiostrat.Location = New System.Drawing.Point(28, 120)
        Me.txtBiostrat.Name = "txtBiostrat"
        Me.txtBiostrat.Size = New System.Drawing.Size(637, 31)
        Me.txtBiostrat.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.txtBiostrat, "Type in secondary comment or doulbe click for full Biostrat window.")
        '
        'ContextMenuBiostratInsertBug
        '
        Me.ContextMenuBiostratInsertBug.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuBiostratInsertBug.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InsertCurrentTaxonToolStripMenuItem})
        Me.ContextMenuBiostratInsertBug.Name = "ContextMenuBiostratInsertBug"
        Me.ContextMenuBiostratInsertBug.Size = New System.Drawing.Size(242, 36)
        '
        'InsertCurrentTaxonToolStripMenuItem
        '
        Me.InsertCurrentTaxonToolStripMenuItem.Name = "InsertCurrentTaxonToolStripMenuItem"
        Me.InsertCurrentTaxonToolStripMenuItem.Size = New System.Drawing.Size(241, 32)
        Me.InsertCurrentTaxonToolStripMenuItem.Text = "Insert Current Taxon"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(260, 608)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 20)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Sample Type:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(18, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(126, 25)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Sample ID:"
        '
        'txtSampleLith
        '
        Me.txtSampleLith.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSampleLith.Location = New System.Drawing.Point(28, 489)
        Me.txtSampleLith.Name = "txtSampleLith"
        Me.txtSampleLith.Size = New System.Drawing.Size(604, 31)
        Me.txtSampleLith.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.txtSampleLith, "Double-click to assign lithologic values.")
        '
        'lblCurrentSample
        '
        Me.lblCurrentSample.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrentSample.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentSample.Location = New System.Drawing.Point(156, 38)
        Me.lblCurrentSample.Name = "lblCurrentSample"
        Me.lblCurrentSample.Size = New System.Drawing.Size(498, 37)
        Me.lblCurrentSample.TabIndex = 7
        Me.lblCurrentSample.Text = "                                                             "
        Me.ToolTip1.SetToolTip(Me.lblCurrentSample, "Current Sample ID")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 463)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 20)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "Lithology:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(24, 97)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(222, 20)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Primary Biostrat Comment:"
        '
        'cboSamplePres
        '
        Me.cboSamplePres.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSamplePres.FormattingEnabled = True
        Me.cboSamplePres.ItemHeight = 25
        Me.cboSamplePres.Location = New System.Drawing.Point(464, 632)
        Me.cboSamplePres.Name = "cboSamplePres"
        Me.cboSamplePres.Size = New System.Drawing.Size(172, 33)
        Me.cboSamplePres.TabIndex = 19
        Me.ToolTip1.SetToolTip(Me.cboSamplePres, "Select Sample Preservation.")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(21, 163)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(180, 20)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Secondary Comment:"
        '
        'cboSampleSize2
        '
        Me.cboSampleSize2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSampleSize2.FormattingEnabled = True
        Me.cboSampleSize2.ItemHeight = 25
        Me.cboSampleSize2.Location = New System.Drawing.Point(22, 631)
        Me.cboSampleSize2.Name = "cboSampleSize2"
        Me.cboSampleSize2.Size = New System.Drawing.Size(174, 33)
        Me.cboSampleSize2.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.cboSampleSize2, "Select Sample Size.")
        '
        'txtSecondaryComment
        '
        Me.txtSecondaryComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSecondaryComment.Location = New System.Drawing.Point(28, 191)
        Me.txtSecondaryComment.Name = "txtSecondaryComment"
        Me.txtSecondaryComment.Size = New System.Drawing.Size(637, 31)
        Me.txtSecondaryComment.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.txtSecondaryComment, "Type in secondary comment or doulbe click for full Biostrat window.")
        '
        'cboSampleType2
        '
        Me.cboSampleType2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSampleType2.FormattingEnabled = True
        Me.cboSampleType2.ItemHeight = 25
        Me.cboSampleType2.Location = New System.Drawing.Point(264, 632)
        Me.cboSampleType2.Name = "cboSampleType2"
        Me.cboSampleType2.Size = New System.Drawing.Size(136, 33)
        Me.cboSampleType2.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.cboSampleType2, "Select Sample Type (Core, Cuttings, etc.)")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 397)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 20)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Bathymetry:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBathymetry
        '
        Me.txtBathymetry.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBathymetry.Location = New System.Drawing.Point(28, 420)
        Me.txtBathymetry.Name = "txtBathymetry"
        Me.txtBathymetry.Size = New System.Drawing.Size(604, 31)
        Me.txtBathymetry.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.txtBathymetry, "Double-click to get bathymetry dialog.")
        '
        'grpMasterDict
        '
        Me.grpMasterDict.Controls.Add(Me.DataGridMastDict)
        Me.grpMasterDict.Location = New System.Drawing.Point(993, 311)
        Me.grpMasterDict.Name = "grpMasterDict"
        Me.grpMasterDict.Size = New System.Drawing.Size(402, 298)
        Me.grpMasterDict.TabIndex = 11
        Me.grpMasterDict.TabStop = False
        Me.grpMasterDict.Visible = False
        '
        'DataGridMastDict
        '
        Me.DataGridMastDict.AllowUserToAddRows = False
        Me.DataGridMastDict.AllowUserToDeleteRows = False
        Me.DataGridMastDict.AllowUserToResizeRows = False
        Me.DataGridMastDict.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridMastDict.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridMastDict.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridMastDict.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        Me.DataGridMastDict.ContextMenuStrip = Me.ContextMenuDictColors
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridMastDict.DefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridMastDict.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridMastDict.Location = New System.Drawing.Point(3, 22)
        Me.DataGridMastDict.Name = "DataGridMastDict"
        Me.DataGridMastDict.RightToLeft = System.Windows.Forms.RightToLeft.No
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridMastDict.RowHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridMastDict.RowHeadersWidth = 62
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridMastDict.RowsDefaultCellStyle = DataGridViewCellStyle32
        Me.DataGridMastDict.RowTemplate.Height = 24
        Me.DataGridMastDict.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridMastDict.Size = New System.Drawing.Size(396, 273)
        Me.DataGridMastDict.TabIndex = 9
        '
        'Column1
        '
        Me.Column1.DividerWidth = 1
        Me.Column1.HeaderText = "Full Species Name"
        Me.Column1.MinimumWidth = 8
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 74
        '
        'Column2
        '
        Me.Column2.HeaderText = "Abbreviation"
        Me.Column2.MinimumWidth = 8
        Me.Column2.Name = "Column2"
        Me.Column2.Width = 73
        '
        'Column3
        '
        Me.Column3.HeaderText = "Code"
        Me.Column3.MinimumWidth = 8
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 73
        '
        'Column4
        '
        Me.Column4.HeaderText = "Bkgrnd Color"
        Me.Column4.MinimumWidth = 8
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 73
        '
        'Column5
        '
        Me.Column5.HeaderText = "Text Color"
        Me.Column5.MinimumWidth = 8
        Me.Column5.Name = "Column5"
        Me.Column5.Width = 73
        '
        'ToolStripCurrentSample
        '
        Me.ToolStripCurrentSample.ImageScalingSize = New System.Drawing.Size(34, 34)
        Me.ToolStripCurrentSample.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.butSaveCurrentSample, Me.butNewSample, Me.butEditDataFile, Me.butShowSampleInfo, Me.ToolStripSeparator3, Me.butShowMaster, Me.ToolStripSeparator8, Me.txtSearchMaster, Me.ToolStripSeparator5, Me.butSearchMaster, Me.butIncreaseFont, Me.butDecreaseFont, Me.ToolStripSeparator11, Me.toolbutSampleAttribs})
        Me.ToolStripCurrentSample.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripCurrentSample.Name = "ToolStripCurrentSample"
        Me.ToolStripCurrentSample.Padding = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.ToolStripCurrentSample.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStripCurrentSample.Size = New System.Drawing.Size(1395, 43)
        Me.ToolStripCurrentSample.Stretch = True
        Me.ToolStripCurrentSample.TabIndex = 15
        Me.ToolStripCurrentSample.Text = "ToolStrip2"
        '
        'butSaveCurrentSample
        '
        Me.butSaveCurrentSample.AutoSize = False
        Me.butSaveCurrentSample.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butSaveCurrentSample.Image = CType(resources.GetObject("butSaveCurrentSample.Image"), System.Drawing.Image)
        Me.butSaveCurrentSample.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butSaveCurrentSample.Name = "butSaveCurrentSample"
        Me.butSaveCurrentSample.Size = New System.Drawing.Size(32, 28)
        Me.butSaveCurrentSample.ToolTipText = "Save/Close Current Sample"
        '
        'butNewSample
        '
        Me.butNewSample.AutoSize = False
        Me.butNewSample.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butNewSample.Image = CType(resources.GetObject("butNewSample.Image"), System.Drawing.Image)
        Me.butNewSample.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butNewSample.Name = "butNewSample"
        Me.butNewSample.Size = New System.Drawing.Size(32, 28)
        Me.butNewSample.ToolTipText = "Start New Sample (current sample is closed & saved)."
        '
        'butEditDataFile
        '
        Me.butEditDataFile.Image = CType(resources.GetObject("butEditDataFile.Image"), System.Drawing.Image)
        Me.butEditDataFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butEditDataFile.Name = "butEditDataFile"
        Me.butEditDataFile.Size = New System.Drawing.Size(38, 38)
        Me.butEditDataFile.ToolTipText = "View Current Data File"
        '
        'butShowSampleInfo
        '
        Me.butShowSampleInfo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butShowSampleInfo.Image = CType(resources.GetObject("butShowSampleInfo.Image"), System.Drawing.Image)
        Me.butShowSampleInfo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butShowSampleInfo.Name = "butShowSampleInfo"
        Me.butShowSampleInfo.Size = New System.Drawing.Size(38, 38)
        Me.butShowSampleInfo.ToolTipText = "Show Sample Data"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 43)
        '
        'butShowMaster
        '
        Me.butShowMaster.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butShowMaster.Image = CType(resources.GetObject("butShowMaster.Image"), System.Drawing.Image)
        Me.butShowMaster.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butShowMaster.Name = "butShowMaster"
        Me.butShowMaster.Size = New System.Drawing.Size(38, 38)
        Me.butShowMaster.ToolTipText = "Show Master Dictionary"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 43)
        '
        'txtSearchMaster
        '
        Me.txtSearchMaster.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSearchMaster.Name = "txtSearchMaster"
        Me.txtSearchMaster.Size = New System.Drawing.Size(112, 43)
        Me.txtSearchMaster.Visible = False
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 43)
        '
        'butSearchMaster
        '
        Me.butSearchMaster.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butSearchMaster.Image = CType(resources.GetObject("butSearchMaster.Image"), System.Drawing.Image)
        Me.butSearchMaster.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butSearchMaster.Name = "butSearchMaster"
        Me.butSearchMaster.Size = New System.Drawing.Size(38, 38)
        Me.butSearchMaster.ToolTipText = "Click to Search"
        Me.butSearchMaster.Visible = False
        '
        'butIncreaseFont
        '
        Me.butIncreaseFont.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butIncreaseFont.Image = CType(resources.GetObject("butIncreaseFont.Image"), System.Drawing.Image)
        Me.butIncreaseFont.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butIncreaseFont.Name = "butIncreaseFont"
        Me.butIncreaseFont.Size = New System.Drawing.Size(38, 38)
        '
        'butDecreaseFont
        '
        Me.butDecreaseFont.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.butDecreaseFont.Image = CType(resources.GetObject("butDecreaseFont.Image"), System.Drawing.Image)
        Me.butDecreaseFont.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.butDecreaseFont.Name = "butDecreaseFont"
        Me.butDecreaseFont.Size = New System.Drawing.Size(38, 38)
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 43)
        '
        'toolbutSampleAttribs
        '
        Me.toolbutSampleAttribs.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolbutSampleAttribs.Image = CType(resources.GetObject("toolbutSampleAttribs.Image"), System.Drawing.Image)
        Me.toolbutSampleAttribs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolbutSampleAttribs.Name = "toolbutSampleAttribs"
        Me.toolbutSampleAttribs.Size = New System.Drawing.Size(38, 38)
        Me.toolbutSampleAttribs.ToolTipText = "View/Edit Sample Attributes for this sample (Preservation, Lithology, etc.)"
        '
        'grpCurrentSample
        '
        Me.grpCurrentSample.Controls.Add(Me.DataGridCurrentSamp)
        Me.grpCurrentSample.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpCurrentSample.Location = New System.Drawing.Point(38, 75)
        Me.grpCurrentSample.Name = "grpCurrentSample"
        Me.grpCurrentSample.Size = New System.Drawing.Size(746, 409)
        Me.grpCurrentSample.TabIndex = 14
        Me.grpCurrentSample.TabStop = False
        '
        'DataGridCurrentSamp
        '
        Me.DataGridCurrentSamp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridCurrentSamp.Location = New System.Drawing.Point(22, 31)
        Me.DataGridCurrentSamp.Name = "DataGridCurrentSamp"
        Me.DataGridCurrentSamp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DataGridCurrentSamp.RowHeadersVisible = False
        Me.DataGridCurrentSamp.RowHeadersWidth = 62
        Me.DataGridCurrentSamp.RowTemplate.Height = 24
        Me.DataGridCurrentSamp.Size = New System.Drawing.Size(660, 145)
        Me.DataGridCurrentSamp.TabIndex = 5
        '
        'grpBugWinEditor
        '
        Me.grpBugWinEditor.Controls.Add(Me.txtBugWinEditor)
        Me.grpBugWinEditor.Location = New System.Drawing.Point(38, 514)
        Me.grpBugWinEditor.Name = "grpBugWinEditor"
        Me.grpBugWinEditor.Size = New System.Drawing.Size(860, 163)
        Me.grpBugWinEditor.TabIndex = 13
        Me.grpBugWinEditor.TabStop = False
        Me.grpBugWinEditor.Text = "Data Viewer - Read Only"
        Me.grpBugWinEditor.Visible = False
        '
        'txtBugWinEditor
        '
        Me.txtBugWinEditor.Font = New System.Drawing.Font("Courier New", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBugWinEditor.Location = New System.Drawing.Point(24, 43)
        Me.txtBugWinEditor.Name = "txtBugWinEditor"
        Me.txtBugWinEditor.ReadOnly = True
        Me.txtBugWinEditor.Size = New System.Drawing.Size(220, 93)
        Me.txtBugWinEditor.TabIndex = 0
        Me.txtBugWinEditor.Text = ""
        '
        'ContextMenuMastDictMenu
        '
        Me.ContextMenuMastDictMenu.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ContextMenuMastDictMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCountPlus1, Me.mnuCountMinus1, Me.mnuSendToMini, Me.mnuMasterShowPicture, Me.InsertRowAboveToolStripMenuItem, Me.InsertRowBelowToolStripMenuItem, Me.DeleteCurrentRowToolStripMenuItem, Me.mnuMasterDictViewEdit, Me.SortMasterDictionaryToolStripMenuItem, Me.CopyDownCellsToolStripMenuItem, Me.mnuMastDictApplyChanges})
        Me.ContextMenuMastDictMenu.Name = "ContextMenuMastDictMenu"
        Me.ContextMenuMastDictMenu.Size = New System.Drawing.Size(311, 356)
        '
        'mnuCountPlus1
        '
        Me.mnuCountPlus1.Image = CType(resources.GetObject("mnuCountPlus1.Image"), System.Drawing.Image)
        Me.mnuCountPlus1.Name = "mnuCountPlus1"
        Me.mnuCountPlus1.Size = New System.Drawing.Size(310, 32)
        Me.mnuCountPlus1.Text = "Count +1"
        '
        'mnuCountMinus1
        '
        Me.mnuCountMinus1.Image = CType(resources.GetObject("mnuCountMinus1.Image"), System.Drawing.Image)
        Me.mnuCountMinus1.Name = "mnuCountMinus1"
        Me.mnuCountMinus1.Size = New System.Drawing.Size(310, 32)
        Me.mnuCountMinus1.Text = "Count -1"
        '
        'mnuSendToMini
        '
        Me.mnuSendToMini.Image = CType(resources.GetObject("mnuSendToMini.Image"), System.Drawing.Image)
        Me.mnuSendToMini.Name = "mnuSendToMini"
        Me.mnuSendToMini.Size = New System.Drawing.Size(310, 32)
        Me.mnuSendToMini.Text = "Send to Mini Dict"
        '
        'mnuMasterShowPicture
        '
        Me.mnuMasterShowPicture.Image = CType(resources.GetObject("mnuMasterShowPicture.Image"), System.Drawing.Image)
        Me.mnuMasterShowPicture.Name = "mnuMasterShowPicture"
        Me.mnuMasterShowPicture.Size = New System.Drawing.Size(310, 32)
        Me.mnuMasterShowPicture.Text = "Show Picture"
        '
        'InsertRowAboveToolStripMenuItem
        '
        Me.InsertRowAboveToolStripMenuItem.Image = CType(resources.GetObject("InsertRowAboveToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InsertRowAboveToolStripMenuItem.Name = "InsertRowAboveToolStripMenuItem"
        Me.InsertRowAboveToolStripMenuItem.Size = New System.Drawing.Size(310, 32)
        Me.InsertRowAboveToolStripMenuItem.Text = "Insert Row Above"
        '
        'InsertRowBelowToolStripMenuItem
        '
        Me.InsertRowBelowToolStripMenuItem.Image = CType(resources.GetObject("InsertRowBelowToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InsertRowBelowToolStripMenuItem.Name = "InsertRowBelowToolStripMenuItem"
        Me.InsertRowBelowToolStripMenuItem.Size = New System.Drawing.Size(310, 32)
        Me.InsertRowBelowToolStripMenuItem.Text = "Insert Row Below"
        '
        'DeleteCurrentRowToolStripMenuItem
        '
        Me.DeleteCurrentRowToolStripMenuItem.Image = CType(resources.GetObject("DeleteCurrentRowToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DeleteCurrentRowToolStripMenuItem.Name = "DeleteCurrentRowToolStripMenuItem"
        Me.DeleteCurrentRowToolStripMenuItem.Size = New System.Drawing.Size(310, 32)
        Me.DeleteCurrentRowToolStripMenuItem.Text = "Delete Current Row"
        '
        'mnuMasterDictViewEdit
        '
        Me.mnuMasterDictViewEdit.Image = CType(resources.GetObject("mnuMasterDictViewEdit.Image"), System.Drawing.Image)
        Me.mnuMasterDictViewEdit.Name = "mnuMasterDictViewEdit"
        Me.mnuMasterDictViewEdit.Size = New System.Drawing.Size(310, 32)
        Me.mnuMasterDictViewEdit.Text = "View/Edit Master Dictionary"
        '
        'SortMasterDictionaryToolStripMenuItem
        '
        Me.SortMasterDictionaryToolStripMenuItem.Image = CType(resources.GetObject("SortMasterDictionaryToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SortMasterDictionaryToolStripMenuItem.Name = "SortMasterDictionaryToolStripMenuItem"
        Me.SortMasterDictionaryToolStripMenuItem.Size = New System.Drawing.Size(310, 32)
        Me.SortMasterDictionaryToolStripMenuItem.Text = "Sort Master Dictionary "
        '
        'CopyDownCellsToolStripMenuItem
        '
        Me.CopyDownCellsToolStripMenuItem.Name = "CopyDownCellsToolStripMenuItem"
        Me.CopyDownCellsToolStripMenuItem.Size = New System.Drawing.Size(310, 32)
        Me.CopyDownCellsToolStripMenuItem.Text = "Copy Down Cells"
        '
        'mnuMastDictApplyChanges
        '
        Me.mnuMastDictApplyChanges.Image = CType(resources.GetObject("mnuMastDictApplyChanges.Image"), System.Drawing.Image)
        Me.mnuMastDictApplyChanges.Name = "mnuMastDictApplyChanges"
        Me.mnuMastDictApplyChanges.Size = New System.Drawing.Size(310, 32)
        Me.mnuMastDictApplyChanges.Text = "Apply Changes"
        '
        'statlblProject
        '
        Me.statlblProject.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.statlblProject.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.statlblProject.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.statlblProject.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.statlblProject.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.statlblProject.Name = "statlblProject"
        Me.statlblProject.Size = New System.Drawing.Size(201, 36)
        Me.statlblProject.Text = "Project:               "
        Me.statlblProject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.statlblProject.ToolTipText = "Current Project Name"
        '
        'statlblSample
        '
        Me.statlblSample.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.statlblSample.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.statlblSample.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.statlblSample.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.statlblSample.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.statlblSample.Margin = New System.Windows.Forms.Padding(5, 2, 0, 2)
        Me.statlblSample.Name = "statlblSample"
        Me.statlblSample.Size = New System.Drawing.Size(103, 39)
        Me.statlblSample.Text = "Depth:  "
        Me.statlblSample.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.statlblSample.ToolTipText = "Current Sample I.D."
        '
        'statlblTotAbund
        '
        Me.statlblTotAbund.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.statlblTotAbund.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.statlblTotAbund.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.statlblTotAbund.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.statlblTotAbund.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.statlblTotAbund.Margin = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.statlblTotAbund.Name = "statlblTotAbund"
        Me.statlblTotAbund.Size = New System.Drawing.Size(74, 38)
        Me.statlblTotAbund.Text = "Total:"
        Me.statlblTotAbund.ToolTipText = "Total Abundance for current sample."
        '
        'statlblTimer
        '
        Me.statlblTimer.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.statlblTimer.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.statlblTimer.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.statlblTimer.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.statlblTimer.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.statlblTimer.Margin = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.statlblTimer.Name = "statlblTimer"
        Me.statlblTimer.Size = New System.Drawing.Size(76, 38)
        Me.statlblTimer.Text = "Time:"
        Me.statlblTimer.ToolTipText = "Time spent on current sample."
        '
        'statlblNumSamples
        '
        Me.statlblNumSamples.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.statlblNumSamples.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.statlblNumSamples.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.statlblNumSamples.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.statlblNumSamples.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.statlblNumSamples.Margin = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.statlblNumSamples.Name = "statlblNumSamples"
        Me.statlblNumSamples.Size = New System.Drawing.Size(133, 38)
        Me.statlblNumSamples.Text = "# Samples:"
        Me.statlblNumSamples.ToolTipText = "Number of samples in current project."
        '
        'statlblMasterDict
        '
        Me.statlblMasterDict.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.statlblMasterDict.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.statlblMasterDict.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.statlblMasterDict.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.statlblMasterDict.Margin = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.statlblMasterDict.Name = "statlblMasterDict"
        Me.statlblMasterDict.Size = New System.Drawing.Size(211, 38)
        Me.statlblMasterDict.Text = "Master Dictionary:"
        Me.statlblMasterDict.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.statlblMasterDict.ToolTipText = "Current Master Dictionary."
        '
        'statlblMiniDic
        '
        Me.statlblMiniDic.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.statlblMiniDic.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.statlblMiniDic.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.statlblMiniDic.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.statlblMiniDic.Margin = New System.Windows.Forms.Padding(5, 3, 0, 2)
        Me.statlblMiniDic.Name = "statlblMiniDic"
        Me.statlblMiniDic.Size = New System.Drawing.Size(112, 38)
        Me.statlblMiniDic.Text = "Mini Dic:"
        Me.statlblMiniDic.ToolTipText = "Current Mini-Dictionary."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AllowDrop = True
        Me.StatusStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.StatusStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.statlblProject, Me.statlblSample, Me.statlblTotAbund, Me.statlblTimer, Me.statlblNumSamples, Me.statlblMasterDict, Me.statlblMiniDic})
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.StatusStrip1.Location = New System.Drawing.Point(6, 1000)
        Me.StatusStrip1.Margin = New System.Windows.Forms.Padding(3)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(2, 0, 15, 0)
        Me.StatusStrip1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StatusStrip1.Size = New System.Drawing.Size(1912, 43)
        Me.StatusStrip1.TabIndex = 1
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1924, 1049)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.ToolStripContainer2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.Padding = New System.Windows.Forms.Padding(6)
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.RightToLeftLayout = True
        Me.Text = " "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.toolstripGeneralButtons.ResumeLayout(False)
        Me.toolstripGeneralButtons.PerformLayout()
        Me.ToolStripMiniDict.ResumeLayout(False)
        Me.ToolStripMiniDict.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuDictColors.ResumeLayout(False)
        Me.ContextMenuMiniDict.ResumeLayout(False)
        Me.ToolStripContainer2.ResumeLayout(False)
        Me.ToolStripContainer2.PerformLayout()
        Me.ContextMenuFootnotes.ResumeLayout(False)
        CType(Me.DataGridMiniDict, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.grpSampleAttributes.ResumeLayout(False)
        Me.grpSampleAttributes.PerformLayout()
        CType(Me.dgvFootnotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuBiostratInsertBug.ResumeLayout(False)
        Me.grpMasterDict.ResumeLayout(False)
        CType(Me.DataGridMastDict, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStripCurrentSample.ResumeLayout(False)
        Me.ToolStripCurrentSample.PerformLayout()
        Me.grpCurrentSample.ResumeLayout(False)
        CType(Me.DataGridCurrentSamp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBugWinEditor.ResumeLayout(False)
        Me.ContextMenuMastDictMenu.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
