Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents CreateNewMiniDicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectMiniDictionaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExcelGraphicalChartingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolbutBiostratComment As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnu_cboOpenExistingSample As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ProjectSummaryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowAbundanceHistogramsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RenameDENDEFToBWDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteExistingSampleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolbutSampAttribs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuFootnotes As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuInsertCurrTaxon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripCurrentSample As System.Windows.Forms.ToolStrip
    Friend WithEvents butSaveCurrentSample As System.Windows.Forms.ToolStripButton
    Friend WithEvents butNewSample As System.Windows.Forms.ToolStripButton
    Friend WithEvents butEditDataFile As System.Windows.Forms.ToolStripButton
    Friend WithEvents butShowSampleInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents butShowMaster As System.Windows.Forms.ToolStripButton
    Friend WithEvents grpCurrentSample As System.Windows.Forms.GroupBox
    Friend WithEvents dgvFootnotes As System.Windows.Forms.DataGridView
    Friend WithEvents colFootnotes As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtAccessLith As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSampleLith As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboSamplePres As System.Windows.Forms.ComboBox
    Friend WithEvents cboSampleSize2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboSampleType2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtBathymetry As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSecondaryComment As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBiostrat As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblFootnotes As System.Windows.Forms.Label
    Friend WithEvents lblCurrentSample As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DataGridCurrentSamp As System.Windows.Forms.DataGridView

End Class
