Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents grpBugWinEditor As System.Windows.Forms.GroupBox
    Friend WithEvents grpMasterDict As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridMastDict As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents butSearchMaster As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtSearchMaster As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents txtBugWinEditor As System.Windows.Forms.RichTextBox
    Friend WithEvents ContextMenuBiostratInsertBug As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents InsertCurrentTaxonToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dropbutCountMultiplier As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents Multiply_2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Multiply_3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Multiply_4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Multiply_5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Multiply_10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Multiply_100 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CombineTaxaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMultiplyIndivBugCount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtMultiplyIndivBugCount As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ImportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFlagAsPlusBug2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFlagQuestionable2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFlagsPlus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImpFirstOcc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSigReocc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProjectTaxaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents butIncreaseFont As System.Windows.Forms.ToolStripButton
    Friend WithEvents butDecreaseFont As System.Windows.Forms.ToolStripButton
    Friend WithEvents mnuCountPlus1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSpeciesCommentTxtBox As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtSpeciesCommentTxtBox As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents RecoverBackupSamplesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BugWinUserForumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToIODPDESCFormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BELDEZOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SynchronizeSampleIDWithDatabaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToIODPDESCFormatToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCountMinus1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator

End Class
