Partial Class Form1
    Inherits System.Windows.Forms.Form

    Friend WithEvents EditThisBugNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpSampleAttributes As System.Windows.Forms.GroupBox
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolbutSampleAttribs As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtMa As System.Windows.Forms.TextBox
    Friend WithEvents txtZone As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents chkRemembSampSize As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemembSampType As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemembPreservation As System.Windows.Forms.CheckBox
    Friend WithEvents chkRememberAccessLith As System.Windows.Forms.CheckBox
    Friend WithEvents chkRememberLith As System.Windows.Forms.CheckBox
    Friend WithEvents chkRememberBath As System.Windows.Forms.CheckBox
    Friend WithEvents statlblProject As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statlblSample As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statlblTotAbund As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statlblTimer As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statlblNumSamples As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statlblMasterDict As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents statlblMiniDic As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents toolbutSpeakBug As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolbutSpeechOn As System.Windows.Forms.ToolStripButton
    Friend WithEvents ProjectSummaryExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCheckMasterIntegrity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents toolbutBugCAD As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmbBugCADdefaults As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbConfidence As System.Windows.Forms.ComboBox
    Friend WithEvents txtSequence As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents CombineSplitForamSamplesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BugCADToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProjectSummaryBELDEVIAAllSamplesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UserMultiplierText As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ImportFromDEXSbugsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtEvent As System.Windows.Forms.TextBox
    Friend WithEvents CopyDownCellsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportToMSWordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolbutAbundHisto As System.Windows.Forms.ToolStripButton
    Friend WithEvents AddTVDDepthsToBWDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeeTaxonInNannoTaxToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
