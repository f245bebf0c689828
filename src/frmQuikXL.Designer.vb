Partial Friend Class frmQuikXL
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuikXL))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCheckAll = New System.Windows.Forms.Button
        Me.cmdClearAll = New System.Windows.Forms.Button
        Me.txtCustomField1 = New System.Windows.Forms.TextBox
        Me.txtCustomField5 = New System.Windows.Forms.TextBox
        Me.txtCustomField2 = New System.Windows.Forms.TextBox
        Me.txtCustomField3 = New System.Windows.Forms.TextBox
        Me.txtCustomField4 = New System.Windows.Forms.TextBox
        Me.radABC = New System.Windows.Forms.RadioButton
        Me.txtRestrictTypeIDtoDigits = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkCoreSectInt = New System.Windows.Forms.CheckBox
        Me.chkCore_Cutting = New System.Windows.Forms.CheckBox
        Me.chkPaleontID = New System.Windows.Forms.CheckBox
        Me.chkZone = New System.Windows.Forms.CheckBox
        Me.chkAge = New System.Windows.Forms.CheckBox
        Me.chkSampStatus = New System.Windows.Forms.CheckBox
        Me.chkPreservation = New System.Windows.Forms.CheckBox
        Me.chkSampQual = New System.Windows.Forms.CheckBox
        Me.chkSampSize = New System.Windows.Forms.CheckBox
        Me.chkTotalPlank = New System.Windows.Forms.CheckBox
        Me.chkTotalBenth = New System.Windows.Forms.CheckBox
        Me.chkTotalCalcBenth = New System.Windows.Forms.CheckBox
        Me.chkTotalAren = New System.Windows.Forms.CheckBox
        Me.txtPlankCod = New System.Windows.Forms.TextBox
        Me.txtCalcBenthCod = New System.Windows.Forms.TextBox
        Me.txtArenBenthCod = New System.Windows.Forms.TextBox
        Me.chkUseZeroes = New System.Windows.Forms.CheckBox
        Me.chkTime = New System.Windows.Forms.CheckBox
        Me.chkFootnotes = New System.Windows.Forms.CheckBox
        Me.chkExportAsSingleDepth = New System.Windows.Forms.CheckBox
        Me.chkTaxonPercentages = New System.Windows.Forms.CheckBox
        Me.chkSecondaryComment = New System.Windows.Forms.CheckBox
        Me.chkThermMat = New System.Windows.Forms.CheckBox
        Me.chkDiversity = New System.Windows.Forms.CheckBox
        Me.chkBathym = New System.Windows.Forms.CheckBox
        Me.chkBiostrat = New System.Windows.Forms.CheckBox
        Me.chkLitho = New System.Windows.Forms.CheckBox
        Me.chkTotAbund = New System.Windows.Forms.CheckBox
        Me.chkTaxAbunds = New System.Windows.Forms.CheckBox
        Me.cmdQuit = New System.Windows.Forms.Button
        Me.cmdLoadXL = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkScaleFactor = New System.Windows.Forms.CheckBox
        Me.chkBars = New System.Windows.Forms.CheckBox
        Me.cboCustomGroup1 = New System.Windows.Forms.ComboBox
        Me.chkCustomGroup1 = New System.Windows.Forms.CheckBox
        Me.txtCustomGroup1 = New System.Windows.Forms.TextBox
        Me.txtCustomGroup5 = New System.Windows.Forms.TextBox
        Me.txtCustomGroup4 = New System.Windows.Forms.TextBox
        Me.txtCustomGroup3 = New System.Windows.Forms.TextBox
        Me.txtCustomGroup2 = New System.Windows.Forms.TextBox
        Me.cboCustomGroup5 = New System.Windows.Forms.ComboBox
        Me.cboCustomGroup4 = New System.Windows.Forms.ComboBox
        Me.cboCustomGroup3 = New System.Windows.Forms.ComboBox
        Me.cboCustomGroup2 = New System.Windows.Forms.ComboBox
        Me.chkCustomGroup5 = New System.Windows.Forms.CheckBox
        Me.chkCustomGroup4 = New System.Windows.Forms.CheckBox
        Me.chkCustomGroup3 = New System.Windows.Forms.CheckBox
        Me.chkCustomGroup2 = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkMa = New System.Windows.Forms.CheckBox
        Me.chkSequence = New System.Windows.Forms.CheckBox
        Me.chkCustomField1 = New System.Windows.Forms.CheckBox
        Me.chkCustomField2 = New System.Windows.Forms.CheckBox
        Me.chkCustomField3 = New System.Windows.Forms.CheckBox
        Me.chkCustomField4 = New System.Windows.Forms.CheckBox
        Me.chkCustomField5 = New System.Windows.Forms.CheckBox
        Me.chkEvent = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.radGroupByTypeID = New System.Windows.Forms.RadioButton
        Me.rad1stUphole = New System.Windows.Forms.RadioButton
        Me.rad1stDownHole = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkTypeID = New System.Windows.Forms.CheckBox
        Me.chkColorGroups = New System.Windows.Forms.CheckBox
        Me.cmdTypeColors = New System.Windows.Forms.Button
        Me.ChkTVD_Samples = New System.Windows.Forms.CheckBox
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCheckAll
        '
        Me.cmdCheckAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCheckAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCheckAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCheckAll.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCheckAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCheckAll.Location = New System.Drawing.Point(16, 11)
        Me.cmdCheckAll.Name = "cmdCheckAll"
        Me.cmdCheckAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCheckAll.Size = New System.Drawing.Size(19, 20)
        Me.cmdCheckAll.TabIndex = 80
        Me.ToolTip1.SetToolTip(Me.cmdCheckAll, "Check all boxes")
        Me.cmdCheckAll.UseVisualStyleBackColor = False
        '
        'cmdClearAll
        '
        Me.cmdClearAll.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClearAll.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClearAll.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdClearAll.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClearAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClearAll.Location = New System.Drawing.Point(48, 11)
        Me.cmdClearAll.Name = "cmdClearAll"
        Me.cmdClearAll.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClearAll.Size = New System.Drawing.Size(19, 20)
        Me.cmdClearAll.TabIndex = 79
        Me.ToolTip1.SetToolTip(Me.cmdClearAll, "Clear all checks from boxes")
        Me.cmdClearAll.UseVisualStyleBackColor = False
        '
        'txtCustomField1
        '
        Me.txtCustomField1.Location = New System.Drawing.Point(344, 445)
        Me.txtCustomField1.Name = "txtCustomField1"
        Me.txtCustomField1.Size = New System.Drawing.Size(188, 26)
        Me.txtCustomField1.TabIndex = 125
        Me.ToolTip1.SetToolTip(Me.txtCustomField1, "Custom Field - add yours here")
        '
        'txtCustomField5
        '
        Me.txtCustomField5.Location = New System.Drawing.Point(344, 548)
        Me.txtCustomField5.Name = "txtCustomField5"
        Me.txtCustomField5.Size = New System.Drawing.Size(188, 26)
        Me.txtCustomField5.TabIndex = 126
        Me.ToolTip1.SetToolTip(Me.txtCustomField5, "Custom Field - add yours here")
        '
        'txtCustomField2
        '
        Me.txtCustomField2.Location = New System.Drawing.Point(344, 471)
        Me.txtCustomField2.Name = "txtCustomField2"
        Me.txtCustomField2.Size = New System.Drawing.Size(188, 26)
        Me.txtCustomField2.TabIndex = 127
        Me.ToolTip1.SetToolTip(Me.txtCustomField2, "Custom Field - add yours here")
        '
        'txtCustomField3
        '
        Me.txtCustomField3.Location = New System.Drawing.Point(344, 496)
        Me.txtCustomField3.Name = "txtCustomField3"
        Me.txtCustomField3.Size = New System.Drawing.Size(188, 26)
        Me.txtCustomField3.TabIndex = 128
        Me.ToolTip1.SetToolTip(Me.txtCustomField3, "Custom Field - add yours here")
        '
        'txtCustomField4
        '
        Me.txtCustomField4.Location = New System.Drawing.Point(344, 522)
        Me.txtCustomField4.Name = "txtCustomField4"
        Me.txtCustomField4.Size = New System.Drawing.Size(188, 26)
        Me.txtCustomField4.TabIndex = 129
        Me.ToolTip1.SetToolTip(Me.txtCustomField4, "Custom Field - add yours here")
        '
        'radABC
        '
        Me.radABC.AutoSize = True
        Me.radABC.Location = New System.Drawing.Point(122, 21)
        Me.radABC.Name = "radABC"
        Me.radABC.Size = New System.Drawing.Size(67, 22)
        Me.radABC.TabIndex = 2
        Me.radABC.Text = "ABC"
        Me.ToolTip1.SetToolTip(Me.radABC, "Alphabetical")
        Me.radABC.UseVisualStyleBackColor = True
        '
        'txtRestrictTypeIDtoDigits
        '
        Me.txtRestrictTypeIDtoDigits.Location = New System.Drawing.Point(122, 38)
        Me.txtRestrictTypeIDtoDigits.Name = "txtRestrictTypeIDtoDigits"
        Me.txtRestrictTypeIDtoDigits.Size = New System.Drawing.Size(17, 26)
        Me.txtRestrictTypeIDtoDigits.TabIndex = 147
        Me.ToolTip1.SetToolTip(Me.txtRestrictTypeIDtoDigits, "Restrict Type ID to first x digits")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(163, 18)
        Me.Label3.TabIndex = 146
        Me.Label3.Text = "Restrict Type ID digits:"
        Me.ToolTip1.SetToolTip(Me.Label3, "Restrict Type ID to first x digits")
        '
        'chkCoreSectInt
        '
        Me.chkCoreSectInt.AutoSize = True
        Me.chkCoreSectInt.Location = New System.Drawing.Point(31, 514)
        Me.chkCoreSectInt.Name = "chkCoreSectInt"
        Me.chkCoreSectInt.Size = New System.Drawing.Size(186, 22)
        Me.chkCoreSectInt.TabIndex = 104
        Me.chkCoreSectInt.Text = "Core, Section, Interval"
        Me.chkCoreSectInt.UseVisualStyleBackColor = True
        '
        'chkCore_Cutting
        '
        Me.chkCore_Cutting.BackColor = System.Drawing.SystemColors.Control
        Me.chkCore_Cutting.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkCore_Cutting.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCore_Cutting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCore_Cutting.Location = New System.Drawing.Point(31, 414)
        Me.chkCore_Cutting.Name = "chkCore_Cutting"
        Me.chkCore_Cutting.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkCore_Cutting.Size = New System.Drawing.Size(249, 20)
        Me.chkCore_Cutting.TabIndex = 103
        Me.chkCore_Cutting.Text = "Sample Type (Core, Cuttings, etc.)"
        Me.chkCore_Cutting.UseVisualStyleBackColor = False
        '
        'chkPaleontID
        '
        Me.chkPaleontID.BackColor = System.Drawing.SystemColors.Control
        Me.chkPaleontID.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPaleontID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPaleontID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPaleontID.Location = New System.Drawing.Point(31, 532)
        Me.chkPaleontID.Name = "chkPaleontID"
        Me.chkPaleontID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPaleontID.Size = New System.Drawing.Size(197, 20)
        Me.chkPaleontID.TabIndex = 102
        Me.chkPaleontID.Text = "Paleontologist I.D."
        Me.chkPaleontID.UseVisualStyleBackColor = False
        '
        'chkZone
        '
        Me.chkZone.BackColor = System.Drawing.SystemColors.Control
        Me.chkZone.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkZone.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkZone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkZone.Location = New System.Drawing.Point(31, 316)
        Me.chkZone.Name = "chkZone"
        Me.chkZone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkZone.Size = New System.Drawing.Size(242, 20)
        Me.chkZone.TabIndex = 101
        Me.chkZone.Text = "Zone"
        Me.chkZone.UseVisualStyleBackColor = False
        '
        'chkAge
        '
        Me.chkAge.BackColor = System.Drawing.SystemColors.Control
        Me.chkAge.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkAge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAge.Location = New System.Drawing.Point(31, 278)
        Me.chkAge.Name = "chkAge"
        Me.chkAge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkAge.Size = New System.Drawing.Size(232, 20)
        Me.chkAge.TabIndex = 100
        Me.chkAge.Text = "Age"
        Me.chkAge.UseVisualStyleBackColor = False
        '
        'chkSampStatus
        '
        Me.chkSampStatus.BackColor = System.Drawing.SystemColors.Control
        Me.chkSampStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSampStatus.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSampStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSampStatus.Location = New System.Drawing.Point(31, 434)
        Me.chkSampStatus.Name = "chkSampStatus"
        Me.chkSampStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSampStatus.Size = New System.Drawing.Size(222, 20)
        Me.chkSampStatus.TabIndex = 99
        Me.chkSampStatus.Text = "Sample Status"
        Me.chkSampStatus.UseVisualStyleBackColor = False
        '
        'chkPreservation
        '
        Me.chkPreservation.BackColor = System.Drawing.SystemColors.Control
        Me.chkPreservation.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPreservation.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreservation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPreservation.Location = New System.Drawing.Point(31, 454)
        Me.chkPreservation.Name = "chkPreservation"
        Me.chkPreservation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPreservation.Size = New System.Drawing.Size(222, 20)
        Me.chkPreservation.TabIndex = 98
        Me.chkPreservation.Text = "Sample Preservation"
        Me.chkPreservation.UseVisualStyleBackColor = False
        '
        'chkSampQual
        '
        Me.chkSampQual.BackColor = System.Drawing.SystemColors.Control
        Me.chkSampQual.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSampQual.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSampQual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSampQual.Location = New System.Drawing.Point(31, 474)
        Me.chkSampQual.Name = "chkSampQual"
        Me.chkSampQual.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSampQual.Size = New System.Drawing.Size(222, 20)
        Me.chkSampQual.TabIndex = 97
        Me.chkSampQual.Text = "Sample Quality"
        Me.chkSampQual.UseVisualStyleBackColor = False
        '
        'chkSampSize
        '
        Me.chkSampSize.BackColor = System.Drawing.SystemColors.Control
        Me.chkSampSize.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSampSize.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSampSize.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSampSize.Location = New System.Drawing.Point(31, 494)
        Me.chkSampSize.Name = "chkSampSize"
        Me.chkSampSize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSampSize.Size = New System.Drawing.Size(222, 20)
        Me.chkSampSize.TabIndex = 96
        Me.chkSampSize.Text = "Sample Size"
        Me.chkSampSize.UseVisualStyleBackColor = False
        '
        'chkTotalPlank
        '
        Me.chkTotalPlank.BackColor = System.Drawing.SystemColors.Control
        Me.chkTotalPlank.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTotalPlank.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTotalPlank.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTotalPlank.Location = New System.Drawing.Point(322, 45)
        Me.chkTotalPlank.Name = "chkTotalPlank"
        Me.chkTotalPlank.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTotalPlank.Size = New System.Drawing.Size(197, 20)
        Me.chkTotalPlank.TabIndex = 95
        Me.chkTotalPlank.Text = "Total Planktic"
        Me.chkTotalPlank.UseVisualStyleBackColor = False
        '
        'chkTotalBenth
        '
        Me.chkTotalBenth.BackColor = System.Drawing.SystemColors.Control
        Me.chkTotalBenth.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTotalBenth.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTotalBenth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTotalBenth.Location = New System.Drawing.Point(322, 100)
        Me.chkTotalBenth.Name = "chkTotalBenth"
        Me.chkTotalBenth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTotalBenth.Size = New System.Drawing.Size(239, 20)
        Me.chkTotalBenth.TabIndex = 94
        Me.chkTotalBenth.Text = "Total Benthic (combine 1 and 3 above)"
        Me.chkTotalBenth.UseVisualStyleBackColor = False
        '
        'chkTotalCalcBenth
        '
        Me.chkTotalCalcBenth.BackColor = System.Drawing.SystemColors.Control
        Me.chkTotalCalcBenth.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTotalCalcBenth.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTotalCalcBenth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTotalCalcBenth.Location = New System.Drawing.Point(322, 63)
        Me.chkTotalCalcBenth.Name = "chkTotalCalcBenth"
        Me.chkTotalCalcBenth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTotalCalcBenth.Size = New System.Drawing.Size(197, 20)
        Me.chkTotalCalcBenth.TabIndex = 93
        Me.chkTotalCalcBenth.Text = "Total Calcreous Benthic"
        Me.chkTotalCalcBenth.UseVisualStyleBackColor = False
        '
        'chkTotalAren
        '
        Me.chkTotalAren.BackColor = System.Drawing.SystemColors.Control
        Me.chkTotalAren.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTotalAren.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTotalAren.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTotalAren.Location = New System.Drawing.Point(322, 81)
        Me.chkTotalAren.Name = "chkTotalAren"
        Me.chkTotalAren.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTotalAren.Size = New System.Drawing.Size(197, 20)
        Me.chkTotalAren.TabIndex = 92
        Me.chkTotalAren.Text = "Total Arenaceous Benthic"
        Me.chkTotalAren.UseVisualStyleBackColor = False
        '
        'txtPlankCod
        '
        Me.txtPlankCod.AcceptsReturn = True
        Me.txtPlankCod.BackColor = System.Drawing.SystemColors.Window
        Me.txtPlankCod.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPlankCod.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlankCod.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPlankCod.Location = New System.Drawing.Point(529, 48)
        Me.txtPlankCod.Margin = New System.Windows.Forms.Padding(1)
        Me.txtPlankCod.MaxLength = 0
        Me.txtPlankCod.MinimumSize = New System.Drawing.Size(4, 15)
        Me.txtPlankCod.Multiline = True
        Me.txtPlankCod.Name = "txtPlankCod"
        Me.txtPlankCod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPlankCod.Size = New System.Drawing.Size(32, 17)
        Me.txtPlankCod.TabIndex = 91
        Me.txtPlankCod.Text = "02"
        '
        'txtCalcBenthCod
        '
        Me.txtCalcBenthCod.AcceptsReturn = True
        Me.txtCalcBenthCod.BackColor = System.Drawing.SystemColors.Window
        Me.txtCalcBenthCod.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCalcBenthCod.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCalcBenthCod.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCalcBenthCod.Location = New System.Drawing.Point(529, 65)
        Me.txtCalcBenthCod.Margin = New System.Windows.Forms.Padding(1)
        Me.txtCalcBenthCod.MaxLength = 0
        Me.txtCalcBenthCod.Multiline = True
        Me.txtCalcBenthCod.Name = "txtCalcBenthCod"
        Me.txtCalcBenthCod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCalcBenthCod.Size = New System.Drawing.Size(32, 17)
        Me.txtCalcBenthCod.TabIndex = 90
        Me.txtCalcBenthCod.Text = "01"
        '
        'txtArenBenthCod
        '
        Me.txtArenBenthCod.AcceptsReturn = True
        Me.txtArenBenthCod.BackColor = System.Drawing.SystemColors.Window
        Me.txtArenBenthCod.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArenBenthCod.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArenBenthCod.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArenBenthCod.Location = New System.Drawing.Point(529, 82)
        Me.txtArenBenthCod.Margin = New System.Windows.Forms.Padding(1)
        Me.txtArenBenthCod.MaxLength = 0
        Me.txtArenBenthCod.Multiline = True
        Me.txtArenBenthCod.Name = "txtArenBenthCod"
        Me.txtArenBenthCod.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArenBenthCod.Size = New System.Drawing.Size(32, 17)
        Me.txtArenBenthCod.TabIndex = 89
        Me.txtArenBenthCod.Text = "03"
        '
        'chkUseZeroes
        '
        Me.chkUseZeroes.BackColor = System.Drawing.SystemColors.Control
        Me.chkUseZeroes.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUseZeroes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseZeroes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUseZeroes.Location = New System.Drawing.Point(322, 218)
        Me.chkUseZeroes.Name = "chkUseZeroes"
        Me.chkUseZeroes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUseZeroes.Size = New System.Drawing.Size(335, 20)
        Me.chkUseZeroes.TabIndex = 88
        Me.chkUseZeroes.Text = "Put 0 instead of blank"
        Me.chkUseZeroes.UseVisualStyleBackColor = False
        '
        'chkTime
        '
        Me.chkTime.BackColor = System.Drawing.SystemColors.Control
        Me.chkTime.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTime.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTime.Location = New System.Drawing.Point(322, 237)
        Me.chkTime.Name = "chkTime"
        Me.chkTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTime.Size = New System.Drawing.Size(197, 20)
        Me.chkTime.TabIndex = 87
        Me.chkTime.Text = "Time spent on sample"
        Me.chkTime.UseVisualStyleBackColor = False
        '
        'chkFootnotes
        '
        Me.chkFootnotes.BackColor = System.Drawing.SystemColors.Control
        Me.chkFootnotes.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkFootnotes.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFootnotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFootnotes.Location = New System.Drawing.Point(31, 552)
        Me.chkFootnotes.Name = "chkFootnotes"
        Me.chkFootnotes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkFootnotes.Size = New System.Drawing.Size(167, 20)
        Me.chkFootnotes.TabIndex = 86
        Me.chkFootnotes.Text = "Footnotes"
        Me.chkFootnotes.UseVisualStyleBackColor = False
        '
        'chkExportAsSingleDepth
        '
        Me.chkExportAsSingleDepth.BackColor = System.Drawing.SystemColors.Control
        Me.chkExportAsSingleDepth.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExportAsSingleDepth.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExportAsSingleDepth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExportAsSingleDepth.Location = New System.Drawing.Point(322, 257)
        Me.chkExportAsSingleDepth.Name = "chkExportAsSingleDepth"
        Me.chkExportAsSingleDepth.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExportAsSingleDepth.Size = New System.Drawing.Size(254, 20)
        Me.chkExportAsSingleDepth.TabIndex = 85
        Me.chkExportAsSingleDepth.Text = "Export as single depth (e.g. 12560)"
        Me.chkExportAsSingleDepth.UseVisualStyleBackColor = False
        '
        'chkTaxonPercentages
        '
        Me.chkTaxonPercentages.BackColor = System.Drawing.SystemColors.Control
        Me.chkTaxonPercentages.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTaxonPercentages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTaxonPercentages.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTaxonPercentages.Location = New System.Drawing.Point(31, 238)
        Me.chkTaxonPercentages.Name = "chkTaxonPercentages"
        Me.chkTaxonPercentages.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTaxonPercentages.Size = New System.Drawing.Size(242, 20)
        Me.chkTaxonPercentages.TabIndex = 84
        Me.chkTaxonPercentages.Text = "Taxon abundance (percentage)"
        Me.chkTaxonPercentages.UseVisualStyleBackColor = False
        '
        'chkSecondaryComment
        '
        Me.chkSecondaryComment.BackColor = System.Drawing.SystemColors.Control
        Me.chkSecondaryComment.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkSecondaryComment.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSecondaryComment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSecondaryComment.Location = New System.Drawing.Point(31, 394)
        Me.chkSecondaryComment.Name = "chkSecondaryComment"
        Me.chkSecondaryComment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkSecondaryComment.Size = New System.Drawing.Size(242, 20)
        Me.chkSecondaryComment.TabIndex = 83
        Me.chkSecondaryComment.Text = "Secondary Comments"
        Me.chkSecondaryComment.UseVisualStyleBackColor = False
        '
        'chkThermMat
        '
        Me.chkThermMat.BackColor = System.Drawing.SystemColors.Control
        Me.chkThermMat.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkThermMat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThermMat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkThermMat.Location = New System.Drawing.Point(322, 200)
        Me.chkThermMat.Name = "chkThermMat"
        Me.chkThermMat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkThermMat.Size = New System.Drawing.Size(167, 20)
        Me.chkThermMat.TabIndex = 78
        Me.chkThermMat.Text = "Thermal Maturation"
        Me.chkThermMat.UseVisualStyleBackColor = False
        '
        'chkDiversity
        '
        Me.chkDiversity.BackColor = System.Drawing.SystemColors.Control
        Me.chkDiversity.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkDiversity.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiversity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDiversity.Location = New System.Drawing.Point(322, 128)
        Me.chkDiversity.Name = "chkDiversity"
        Me.chkDiversity.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkDiversity.Size = New System.Drawing.Size(87, 20)
        Me.chkDiversity.TabIndex = 77
        Me.chkDiversity.Text = "Diversity"
        Me.chkDiversity.UseVisualStyleBackColor = False
        '
        'chkBathym
        '
        Me.chkBathym.BackColor = System.Drawing.SystemColors.Control
        Me.chkBathym.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBathym.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBathym.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBathym.Location = New System.Drawing.Point(322, 164)
        Me.chkBathym.Name = "chkBathym"
        Me.chkBathym.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBathym.Size = New System.Drawing.Size(109, 20)
        Me.chkBathym.TabIndex = 76
        Me.chkBathym.Text = "Paleobathymetry"
        Me.chkBathym.UseVisualStyleBackColor = False
        '
        'chkBiostrat
        '
        Me.chkBiostrat.BackColor = System.Drawing.SystemColors.Control
        Me.chkBiostrat.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkBiostrat.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBiostrat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBiostrat.Location = New System.Drawing.Point(31, 374)
        Me.chkBiostrat.Name = "chkBiostrat"
        Me.chkBiostrat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkBiostrat.Size = New System.Drawing.Size(167, 20)
        Me.chkBiostrat.TabIndex = 75
        Me.chkBiostrat.Text = "Biostrat Comments"
        Me.chkBiostrat.UseVisualStyleBackColor = False
        '
        'chkLitho
        '
        Me.chkLitho.BackColor = System.Drawing.SystemColors.Control
        Me.chkLitho.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkLitho.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLitho.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkLitho.Location = New System.Drawing.Point(322, 146)
        Me.chkLitho.Name = "chkLitho"
        Me.chkLitho.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkLitho.Size = New System.Drawing.Size(94, 20)
        Me.chkLitho.TabIndex = 74
        Me.chkLitho.Text = "Lithology"
        Me.chkLitho.UseVisualStyleBackColor = False
        '
        'chkTotAbund
        '
        Me.chkTotAbund.BackColor = System.Drawing.SystemColors.Control
        Me.chkTotAbund.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTotAbund.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTotAbund.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTotAbund.Location = New System.Drawing.Point(31, 258)
        Me.chkTotAbund.Name = "chkTotAbund"
        Me.chkTotAbund.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTotAbund.Size = New System.Drawing.Size(167, 20)
        Me.chkTotAbund.TabIndex = 73
        Me.chkTotAbund.Text = "Total Abundance"
        Me.chkTotAbund.UseVisualStyleBackColor = False
        '
        'chkTaxAbunds
        '
        Me.chkTaxAbunds.BackColor = System.Drawing.SystemColors.Control
        Me.chkTaxAbunds.Checked = True
        Me.chkTaxAbunds.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTaxAbunds.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTaxAbunds.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTaxAbunds.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTaxAbunds.Location = New System.Drawing.Point(31, 218)
        Me.chkTaxAbunds.Name = "chkTaxAbunds"
        Me.chkTaxAbunds.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTaxAbunds.Size = New System.Drawing.Size(217, 20)
        Me.chkTaxAbunds.TabIndex = 72
        Me.chkTaxAbunds.Text = "Taxon abundances (normal)"
        Me.chkTaxAbunds.UseVisualStyleBackColor = False
        '
        'cmdQuit
        '
        Me.cmdQuit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdQuit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdQuit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdQuit.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdQuit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdQuit.Location = New System.Drawing.Point(575, 524)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdQuit.Size = New System.Drawing.Size(82, 30)
        Me.cmdQuit.TabIndex = 71
        Me.cmdQuit.Text = "Close"
        Me.cmdQuit.UseVisualStyleBackColor = False
        '
        'cmdLoadXL
        '
        Me.cmdLoadXL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLoadXL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLoadXL.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdLoadXL.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoadXL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLoadXL.Location = New System.Drawing.Point(575, 481)
        Me.cmdLoadXL.Name = "cmdLoadXL"
        Me.cmdLoadXL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLoadXL.Size = New System.Drawing.Size(82, 30)
        Me.cmdLoadXL.TabIndex = 70
        Me.cmdLoadXL.Text = "Load Now"
        Me.cmdLoadXL.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Enabled = False
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(505, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(92, 17)
        Me.Label1.TabIndex = 81
        Me.Label1.Text = "Type ID code"
        '
        'chkScaleFactor
        '
        Me.chkScaleFactor.AutoSize = True
        Me.chkScaleFactor.Location = New System.Drawing.Point(322, 182)
        Me.chkScaleFactor.Name = "chkScaleFactor"
        Me.chkScaleFactor.Size = New System.Drawing.Size(123, 22)
        Me.chkScaleFactor.TabIndex = 105
        Me.chkScaleFactor.Text = "Scale Factor"
        Me.chkScaleFactor.UseVisualStyleBackColor = True
        '
        'chkBars
        '
        Me.chkBars.AutoSize = True
        Me.chkBars.Location = New System.Drawing.Point(97, 11)
        Me.chkBars.Name = "chkBars"
        Me.chkBars.Size = New System.Drawing.Size(67, 22)
        Me.chkBars.TabIndex = 106
        Me.chkBars.Text = "Bars"
        Me.chkBars.UseVisualStyleBackColor = True
        '
        'cboCustomGroup1
        '
        Me.cboCustomGroup1.FormattingEnabled = True
        Me.cboCustomGroup1.Location = New System.Drawing.Point(344, 297)
        Me.cboCustomGroup1.Name = "cboCustomGroup1"
        Me.cboCustomGroup1.Size = New System.Drawing.Size(189, 26)
        Me.cboCustomGroup1.TabIndex = 107
        Me.cboCustomGroup1.Text = "Custom Group 1"
        '
        'chkCustomGroup1
        '
        Me.chkCustomGroup1.AutoSize = True
        Me.chkCustomGroup1.Location = New System.Drawing.Point(320, 297)
        Me.chkCustomGroup1.Name = "chkCustomGroup1"
        Me.chkCustomGroup1.Size = New System.Drawing.Size(22, 21)
        Me.chkCustomGroup1.TabIndex = 108
        Me.chkCustomGroup1.UseVisualStyleBackColor = True
        '
        'txtCustomGroup1
        '
        Me.txtCustomGroup1.Location = New System.Drawing.Point(548, 299)
        Me.txtCustomGroup1.Name = "txtCustomGroup1"
        Me.txtCustomGroup1.Size = New System.Drawing.Size(66, 26)
        Me.txtCustomGroup1.TabIndex = 109
        '
        'txtCustomGroup5
        '
        Me.txtCustomGroup5.Location = New System.Drawing.Point(548, 419)
        Me.txtCustomGroup5.Name = "txtCustomGroup5"
        Me.txtCustomGroup5.Size = New System.Drawing.Size(66, 26)
        Me.txtCustomGroup5.TabIndex = 110
        '
        'txtCustomGroup4
        '
        Me.txtCustomGroup4.Location = New System.Drawing.Point(548, 389)
        Me.txtCustomGroup4.Name = "txtCustomGroup4"
        Me.txtCustomGroup4.Size = New System.Drawing.Size(66, 26)
        Me.txtCustomGroup4.TabIndex = 111
        '
        'txtCustomGroup3
        '
        Me.txtCustomGroup3.Location = New System.Drawing.Point(548, 359)
        Me.txtCustomGroup3.Name = "txtCustomGroup3"
        Me.txtCustomGroup3.Size = New System.Drawing.Size(66, 26)
        Me.txtCustomGroup3.TabIndex = 112
        '
        'txtCustomGroup2
        '
        Me.txtCustomGroup2.Location = New System.Drawing.Point(548, 329)
        Me.txtCustomGroup2.Name = "txtCustomGroup2"
        Me.txtCustomGroup2.Size = New System.Drawing.Size(66, 26)
        Me.txtCustomGroup2.TabIndex = 113
        '
        'cboCustomGroup5
        '
        Me.cboCustomGroup5.FormattingEnabled = True
        Me.cboCustomGroup5.Location = New System.Drawing.Point(344, 417)
        Me.cboCustomGroup5.Name = "cboCustomGroup5"
        Me.cboCustomGroup5.Size = New System.Drawing.Size(189, 26)
        Me.cboCustomGroup5.TabIndex = 114
        Me.cboCustomGroup5.Text = "Custom Group 5"
        '
        'cboCustomGroup4
        '
        Me.cboCustomGroup4.FormattingEnabled = True
        Me.cboCustomGroup4.Location = New System.Drawing.Point(344, 387)
        Me.cboCustomGroup4.Name = "cboCustomGroup4"
        Me.cboCustomGroup4.Size = New System.Drawing.Size(189, 26)
        Me.cboCustomGroup4.TabIndex = 115
        Me.cboCustomGroup4.Text = "Custom Group 4"
        '
        'cboCustomGroup3
        '
        Me.cboCustomGroup3.FormattingEnabled = True
        Me.cboCustomGroup3.Location = New System.Drawing.Point(344, 357)
        Me.cboCustomGroup3.Name = "cboCustomGroup3"
        Me.cboCustomGroup3.Size = New System.Drawing.Size(189, 26)
        Me.cboCustomGroup3.TabIndex = 116
        Me.cboCustomGroup3.Text = "Custom Group 3"
        '
        'cboCustomGroup2
        '
        Me.cboCustomGroup2.FormattingEnabled = True
        Me.cboCustomGroup2.Location = New System.Drawing.Point(344, 327)
        Me.cboCustomGroup2.Name = "cboCustomGroup2"
        Me.cboCustomGroup2.Size = New System.Drawing.Size(189, 26)
        Me.cboCustomGroup2.TabIndex = 117
        Me.cboCustomGroup2.Text = "Custom Group 2"
        '
        'chkCustomGroup5
        '
        Me.chkCustomGroup5.AutoSize = True
        Me.chkCustomGroup5.Location = New System.Drawing.Point(320, 417)
        Me.chkCustomGroup5.Name = "chkCustomGroup5"
        Me.chkCustomGroup5.Size = New System.Drawing.Size(22, 21)
        Me.chkCustomGroup5.TabIndex = 118
        Me.chkCustomGroup5.UseVisualStyleBackColor = True
        '
        'chkCustomGroup4
        '
        Me.chkCustomGroup4.AutoSize = True
        Me.chkCustomGroup4.Location = New System.Drawing.Point(320, 387)
        Me.chkCustomGroup4.Name = "chkCustomGroup4"
        Me.chkCustomGroup4.Size = New System.Drawing.Size(22, 21)
        Me.chkCustomGroup4.TabIndex = 119
        Me.chkCustomGroup4.UseVisualStyleBackColor = True
        '
        'chkCustomGroup3
        '
        Me.chkCustomGroup3.AutoSize = True
        Me.chkCustomGroup3.Location = New System.Drawing.Point(320, 357)
        Me.chkCustomGroup3.Name = "chkCustomGroup3"
        Me.chkCustomGroup3.Size = New System.Drawing.Size(22, 21)
        Me.chkCustomGroup3.TabIndex = 120
        Me.chkCustomGroup3.UseVisualStyleBackColor = True
        '
        'chkCustomGroup2
        '
        Me.chkCustomGroup2.AutoSize = True
        Me.chkCustomGroup2.Location = New System.Drawing.Point(320, 327)
        Me.chkCustomGroup2.Name = "chkCustomGroup2"
        Me.chkCustomGroup2.Size = New System.Drawing.Size(22, 21)
        Me.chkCustomGroup2.TabIndex = 121
        Me.chkCustomGroup2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Enabled = False
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(545, 280)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(92, 17)
        Me.Label2.TabIndex = 122
        Me.Label2.Text = "Type ID code"
        '
        'chkMa
        '
        Me.chkMa.AutoSize = True
        Me.chkMa.Location = New System.Drawing.Point(31, 298)
        Me.chkMa.Name = "chkMa"
        Me.chkMa.Size = New System.Drawing.Size(56, 22)
        Me.chkMa.TabIndex = 123
        Me.chkMa.Text = "Ma"
        Me.chkMa.UseVisualStyleBackColor = True
        '
        'chkSequence
        '
        Me.chkSequence.AutoSize = True
        Me.chkSequence.Location = New System.Drawing.Point(31, 356)
        Me.chkSequence.Name = "chkSequence"
        Me.chkSequence.Size = New System.Drawing.Size(105, 22)
        Me.chkSequence.TabIndex = 124
        Me.chkSequence.Text = "Sequence"
        Me.chkSequence.UseVisualStyleBackColor = True
        '
        'chkCustomField1
        '
        Me.chkCustomField1.AutoSize = True
        Me.chkCustomField1.Location = New System.Drawing.Point(320, 449)
        Me.chkCustomField1.Name = "chkCustomField1"
        Me.chkCustomField1.Size = New System.Drawing.Size(22, 21)
        Me.chkCustomField1.TabIndex = 130
        Me.chkCustomField1.UseVisualStyleBackColor = True
        '
        'chkCustomField2
        '
        Me.chkCustomField2.AutoSize = True
        Me.chkCustomField2.Location = New System.Drawing.Point(320, 474)
        Me.chkCustomField2.Name = "chkCustomField2"
        Me.chkCustomField2.Size = New System.Drawing.Size(22, 21)
        Me.chkCustomField2.TabIndex = 131
        Me.chkCustomField2.UseVisualStyleBackColor = True
        '
        'chkCustomField3
        '
        Me.chkCustomField3.AutoSize = True
        Me.chkCustomField3.Location = New System.Drawing.Point(320, 499)
        Me.chkCustomField3.Name = "chkCustomField3"
        Me.chkCustomField3.Size = New System.Drawing.Size(22, 21)
        Me.chkCustomField3.TabIndex = 132
        Me.chkCustomField3.UseVisualStyleBackColor = True
        '
        'chkCustomField4
        '
        Me.chkCustomField4.AutoSize = True
        Me.chkCustomField4.Location = New System.Drawing.Point(320, 524)
        Me.chkCustomField4.Name = "chkCustomField4"
        Me.chkCustomField4.Size = New System.Drawing.Size(22, 21)
        Me.chkCustomField4.TabIndex = 133
        Me.chkCustomField4.UseVisualStyleBackColor = True
        '
        'chkCustomField5
        '
        Me.chkCustomField5.AutoSize = True
        Me.chkCustomField5.Location = New System.Drawing.Point(320, 549)
        Me.chkCustomField5.Name = "chkCustomField5"
        Me.chkCustomField5.Size = New System.Drawing.Size(22, 21)
        Me.chkCustomField5.TabIndex = 134
        Me.chkCustomField5.UseVisualStyleBackColor = True
        '
        'chkEvent
        '
        Me.chkEvent.BackColor = System.Drawing.SystemColors.Control
        Me.chkEvent.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkEvent.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEvent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEvent.Location = New System.Drawing.Point(31, 336)
        Me.chkEvent.Name = "chkEvent"
        Me.chkEvent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkEvent.Size = New System.Drawing.Size(242, 20)
        Me.chkEvent.TabIndex = 135
        Me.chkEvent.Text = "Event"
        Me.chkEvent.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radGroupByTypeID)
        Me.GroupBox1.Controls.Add(Me.radABC)
        Me.GroupBox1.Controls.Add(Me.rad1stUphole)
        Me.GroupBox1.Controls.Add(Me.rad1stDownHole)
        Me.GroupBox1.Location = New System.Drawing.Point(22, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(282, 69)
        Me.GroupBox1.TabIndex = 142
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Order of Taxa"
        '
        'radGroupByTypeID
        '
        Me.radGroupByTypeID.AutoSize = True
        Me.radGroupByTypeID.Location = New System.Drawing.Point(122, 45)
        Me.radGroupByTypeID.Name = "radGroupByTypeID"
        Me.radGroupByTypeID.Size = New System.Drawing.Size(152, 22)
        Me.radGroupByTypeID.TabIndex = 145
        Me.radGroupByTypeID.Text = "Group by Type ID"
        Me.radGroupByTypeID.UseVisualStyleBackColor = True
        '
        'rad1stUphole
        '
        Me.rad1stUphole.AutoSize = True
        Me.rad1stUphole.Location = New System.Drawing.Point(9, 45)
        Me.rad1stUphole.Name = "rad1stUphole"
        Me.rad1stUphole.Size = New System.Drawing.Size(104, 22)
        Me.rad1stUphole.TabIndex = 1
        Me.rad1stUphole.Text = "1st uphole"
        Me.rad1stUphole.UseVisualStyleBackColor = True
        '
        'rad1stDownHole
        '
        Me.rad1stDownHole.AutoSize = True
        Me.rad1stDownHole.Checked = True
        Me.rad1stDownHole.Location = New System.Drawing.Point(9, 21)
        Me.rad1stDownHole.Name = "rad1stDownHole"
        Me.rad1stDownHole.Size = New System.Drawing.Size(124, 22)
        Me.rad1stDownHole.TabIndex = 0
        Me.rad1stDownHole.TabStop = True
        Me.rad1stDownHole.Text = "1st downhole"
        Me.rad1stDownHole.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkTypeID)
        Me.GroupBox2.Controls.Add(Me.txtRestrictTypeIDtoDigits)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.chkColorGroups)
        Me.GroupBox2.Controls.Add(Me.cmdTypeColors)
        Me.GroupBox2.Location = New System.Drawing.Point(22, 121)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(282, 66)
        Me.GroupBox2.TabIndex = 143
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Type ID"
        '
        'chkTypeID
        '
        Me.chkTypeID.BackColor = System.Drawing.SystemColors.Control
        Me.chkTypeID.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkTypeID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTypeID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkTypeID.Location = New System.Drawing.Point(5, 15)
        Me.chkTypeID.Name = "chkTypeID"
        Me.chkTypeID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkTypeID.Size = New System.Drawing.Size(122, 20)
        Me.chkTypeID.TabIndex = 148
        Me.chkTypeID.Text = "Display Type ID's"
        Me.chkTypeID.UseVisualStyleBackColor = False
        '
        'chkColorGroups
        '
        Me.chkColorGroups.AutoSize = True
        Me.chkColorGroups.Location = New System.Drawing.Point(133, 14)
        Me.chkColorGroups.Name = "chkColorGroups"
        Me.chkColorGroups.Size = New System.Drawing.Size(155, 24)
        Me.chkColorGroups.TabIndex = 145
        Me.chkColorGroups.Text = "Color by Type ID"
        Me.chkColorGroups.UseCompatibleTextRendering = True
        Me.chkColorGroups.UseVisualStyleBackColor = True
        '
        'cmdTypeColors
        '
        Me.cmdTypeColors.Location = New System.Drawing.Point(179, 38)
        Me.cmdTypeColors.Name = "cmdTypeColors"
        Me.cmdTypeColors.Size = New System.Drawing.Size(89, 21)
        Me.cmdTypeColors.TabIndex = 144
        Me.cmdTypeColors.Text = "Type ID Colors"
        Me.cmdTypeColors.UseVisualStyleBackColor = True
        '
        'ChkTVD_Samples
        '
        Me.ChkTVD_Samples.BackColor = System.Drawing.SystemColors.Control
        Me.ChkTVD_Samples.Checked = True
        Me.ChkTVD_Samples.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkTVD_Samples.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkTVD_Samples.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkTVD_Samples.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkTVD_Samples.Location = New System.Drawing.Point(31, 193)
        Me.ChkTVD_Samples.Name = "ChkTVD_Samples"
        Me.ChkTVD_Samples.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkTVD_Samples.Size = New System.Drawing.Size(217, 20)
        Me.ChkTVD_Samples.TabIndex = 144
        Me.ChkTVD_Samples.Text = "TVD Sample Column"
        Me.ChkTVD_Samples.UseVisualStyleBackColor = False
        '
        'frmQuikXL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(692, 583)
        Me.Controls.Add(Me.ChkTVD_Samples)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.chkEvent)
        Me.Controls.Add(Me.chkCustomField5)
        Me.Controls.Add(Me.chkCustomField4)
        Me.Controls.Add(Me.chkCustomField3)
        Me.Controls.Add(Me.chkCustomField2)
        Me.Controls.Add(Me.chkCustomField1)
        Me.Controls.Add(Me.txtCustomField4)
        Me.Controls.Add(Me.txtCustomField3)
        Me.Controls.Add(Me.txtCustomField2)
        Me.Controls.Add(Me.txtCustomField5)
        Me.Controls.Add(Me.txtCustomField1)
        Me.Controls.Add(Me.chkSequence)
        Me.Controls.Add(Me.chkMa)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkCustomGroup2)
        Me.Controls.Add(Me.chkCustomGroup3)
        Me.Controls.Add(Me.chkCustomGroup4)
        Me.Controls.Add(Me.chkCustomGroup5)
        Me.Controls.Add(Me.cboCustomGroup2)
        Me.Controls.Add(Me.cboCustomGroup3)
        Me.Controls.Add(Me.cboCustomGroup4)
        Me.Controls.Add(Me.cboCustomGroup5)
        Me.Controls.Add(Me.txtCustomGroup2)
        Me.Controls.Add(Me.txtCustomGroup3)
        Me.Controls.Add(Me.txtCustomGroup4)
        Me.Controls.Add(Me.txtCustomGroup5)
        Me.Controls.Add(Me.txtCustomGroup1)
        Me.Controls.Add(Me.chkCustomGroup1)
        Me.Controls.Add(Me.cboCustomGroup1)
        Me.Controls.Add(Me.chkBars)
        Me.Controls.Add(Me.chkScaleFactor)
        Me.Controls.Add(Me.chkCoreSectInt)
        Me.Controls.Add(Me.chkCore_Cutting)
        Me.Controls.Add(Me.chkPaleontID)
        Me.Controls.Add(Me.chkZone)
        Me.Controls.Add(Me.chkAge)
        Me.Controls.Add(Me.chkSampStatus)
        Me.Controls.Add(Me.chkPreservation)
        Me.Controls.Add(Me.chkSampQual)
        Me.Controls.Add(Me.chkSampSize)
        Me.Controls.Add(Me.chkTotalPlank)
        Me.Controls.Add(Me.chkTotalBenth)
        Me.Controls.Add(Me.chkTotalCalcBenth)
        Me.Controls.Add(Me.chkTotalAren)
        Me.Controls.Add(Me.txtPlankCod)
        Me.Controls.Add(Me.txtCalcBenthCod)
        Me.Controls.Add(Me.txtArenBenthCod)
        Me.Controls.Add(Me.chkUseZeroes)
        Me.Controls.Add(Me.chkTime)
        Me.Controls.Add(Me.chkFootnotes)
        Me.Controls.Add(Me.chkExportAsSingleDepth)
        Me.Controls.Add(Me.chkTaxonPercentages)
        Me.Controls.Add(Me.chkSecondaryComment)
        Me.Controls.Add(Me.cmdCheckAll)
        Me.Controls.Add(Me.cmdClearAll)
        Me.Controls.Add(Me.chkThermMat)
        Me.Controls.Add(Me.chkDiversity)
        Me.Controls.Add(Me.chkBathym)
        Me.Controls.Add(Me.chkBiostrat)
        Me.Controls.Add(Me.chkLitho)
        Me.Controls.Add(Me.chkTotAbund)
        Me.Controls.Add(Me.chkTaxAbunds)
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.cmdLoadXL)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(5, 29)
        Me.Name = "frmQuikXL"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "Quick Excel Data Load"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
