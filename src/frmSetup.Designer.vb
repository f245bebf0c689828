<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetup))
        Me.txtPaleontologist_LOST = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.General = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.radCountDisplaySymbs = New System.Windows.Forms.RadioButton()
        Me.radCountDisplayNums = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.grpWhichWeb = New System.Windows.Forms.GroupBox()
        Me.radInternet = New System.Windows.Forms.RadioButton()
        Me.radShipboard = New System.Windows.Forms.RadioButton()
        Me.optClientTypeIndustry = New System.Windows.Forms.RadioButton()
        Me.optClientTypeBELDEZO = New System.Windows.Forms.RadioButton()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPaleoCompany = New System.Windows.Forms.TextBox()
        Me.txtPaleontologist = New System.Windows.Forms.TextBox()
        Me.chkIncludePaleontInData = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Abundance = New System.Windows.Forms.TabPage()
        Me.dgvSetupTaxAbunds = New System.Windows.Forms.DataGridView()
        Me.RelativeAbund = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.NumericCount = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LowRange = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HiRange = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Symbol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Paleobath = New System.Windows.Forms.TabPage()
        Me.dgvBath = New System.Windows.Forms.DataGridView()
        Me.BathNumValCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BathDescriptionCol = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Lithology = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLith10 = New System.Windows.Forms.TextBox()
        Me.txtLith9 = New System.Windows.Forms.TextBox()
        Me.txtLith8 = New System.Windows.Forms.TextBox()
        Me.txtLith7 = New System.Windows.Forms.TextBox()
        Me.txtLith6 = New System.Windows.Forms.TextBox()
        Me.txtLith5 = New System.Windows.Forms.TextBox()
        Me.txtLith4 = New System.Windows.Forms.TextBox()
        Me.txtLith3 = New System.Windows.Forms.TextBox()
        Me.txtLith2 = New System.Windows.Forms.TextBox()
        Me.txtLith1 = New System.Windows.Forms.TextBox()
        Me.SampAttribs = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtSamplePres5 = New System.Windows.Forms.TextBox()
        Me.txtSamplePres4 = New System.Windows.Forms.TextBox()
        Me.txtSamplePres0 = New System.Windows.Forms.TextBox()
        Me.txtSamplePres3 = New System.Windows.Forms.TextBox()
        Me.txtSamplePres2 = New System.Windows.Forms.TextBox()
        Me.txtSamplePres1 = New System.Windows.Forms.TextBox()
        Me.grpSampleSize = New System.Windows.Forms.GroupBox()
        Me.txtSampSize5 = New System.Windows.Forms.TextBox()
        Me.txtSampSize4 = New System.Windows.Forms.TextBox()
        Me.txtSampSize0 = New System.Windows.Forms.TextBox()
        Me.txtSampSize3 = New System.Windows.Forms.TextBox()
        Me.txtSampSize2 = New System.Windows.Forms.TextBox()
        Me.txtSampSize1 = New System.Windows.Forms.TextBox()
        Me.grpSampleType = New System.Windows.Forms.GroupBox()
        Me.txtSampleType5 = New System.Windows.Forms.TextBox()
        Me.txtSampleType4 = New System.Windows.Forms.TextBox()
        Me.txtSampleType0 = New System.Windows.Forms.TextBox()
        Me.txtSampleType3 = New System.Windows.Forms.TextBox()
        Me.txtSampleType2 = New System.Windows.Forms.TextBox()
        Me.txtSampleType1 = New System.Windows.Forms.TextBox()
        Me.Groups = New System.Windows.Forms.TabPage()
        Me.dgvGroups = New System.Windows.Forms.DataGridView()
        Me.Group_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Type_ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Misc = New System.Windows.Forms.TabPage()
        Me.cmdBrowseForBugCAD = New System.Windows.Forms.Button()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtBugCAD_Path = New System.Windows.Forms.TextBox()
        Me.chkFinalSampleView = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtBeepTime = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkIncludeTimeStamp = New System.Windows.Forms.CheckBox()
        Me.butCancel_SaveDefaults = New System.Windows.Forms.Button()
        Me.butOK_SaveDefaults = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtBeepTotAbund = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabControl1.SuspendLayout()
        Me.General.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.grpWhichWeb.SuspendLayout()
        Me.Abundance.SuspendLayout()
        CType(Me.dgvSetupTaxAbunds, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Paleobath.SuspendLayout()
        CType(Me.dgvBath, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Lithology.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SampAttribs.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpSampleSize.SuspendLayout()
        Me.grpSampleType.SuspendLayout()
        Me.Groups.SuspendLayout()
        CType(Me.dgvGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Misc.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtPaleontologist_LOST
        '
        Me.txtPaleontologist_LOST.BackColor = System.Drawing.Color.Yellow
        Me.txtPaleontologist_LOST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPaleontologist_LOST.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtPaleontologist_LOST.Location = New System.Drawing.Point(50, 50)
        Me.txtPaleontologist_LOST.MaximumSize = New System.Drawing.Size(10, 10)
        Me.txtPaleontologist_LOST.Name = "txtPaleontologist_LOST"
        Me.txtPaleontologist_LOST.Size = New System.Drawing.Size(10, 10)
        Me.txtPaleontologist_LOST.TabIndex = 1
        Me.txtPaleontologist_LOST.Text = "qerqewrqwer"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(45, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Paleontologist:"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.General)
        Me.TabControl1.Controls.Add(Me.Abundance)
        Me.TabControl1.Controls.Add(Me.Paleobath)
        Me.TabControl1.Controls.Add(Me.Lithology)
        Me.TabControl1.Controls.Add(Me.SampAttribs)
        Me.TabControl1.Controls.Add(Me.Groups)
        Me.TabControl1.Controls.Add(Me.Misc)
        Me.TabControl1.Location = New System.Drawing.Point(14, 10)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(701, 350)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        '
        'General
        '
        Me.General.BackColor = System.Drawing.Color.Transparent
        Me.General.Controls.Add(Me.GroupBox4)
        Me.General.Controls.Add(Me.GroupBox3)
        Me.General.Controls.Add(Me.Label4)
        Me.General.Controls.Add(Me.txtPaleoCompany)
        Me.General.Controls.Add(Me.txtPaleontologist)
        Me.General.Controls.Add(Me.chkIncludePaleontInData)
        Me.General.Controls.Add(Me.Label2)
        Me.General.Location = New System.Drawing.Point(4, 22)
        Me.General.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.General.Name = "General"
        Me.General.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.General.Size = New System.Drawing.Size(693, 324)
        Me.General.TabIndex = 0
        Me.General.Text = "General"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox4.Controls.Add(Me.radCountDisplaySymbs)
        Me.GroupBox4.Controls.Add(Me.radCountDisplayNums)
        Me.GroupBox4.Location = New System.Drawing.Point(119, 231)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.GroupBox4.Size = New System.Drawing.Size(479, 58)
        Me.GroupBox4.TabIndex = 11
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Counts Display While Counting"
        '
        'radCountDisplaySymbs
        '
        Me.radCountDisplaySymbs.AutoSize = True
        Me.radCountDisplaySymbs.Location = New System.Drawing.Point(148, 27)
        Me.radCountDisplaySymbs.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.radCountDisplaySymbs.Name = "radCountDisplaySymbs"
        Me.radCountDisplaySymbs.Size = New System.Drawing.Size(122, 17)
        Me.radCountDisplaySymbs.TabIndex = 1
        Me.radCountDisplaySymbs.Text = "Symbols (R,C,A, etc)"
        Me.radCountDisplaySymbs.UseVisualStyleBackColor = True
        '
        'radCountDisplayNums
        '
        Me.radCountDisplayNums.AutoSize = True
        Me.radCountDisplayNums.Checked = True
        Me.radCountDisplayNums.Location = New System.Drawing.Point(19, 27)
        Me.radCountDisplayNums.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.radCountDisplayNums.Name = "radCountDisplayNums"
        Me.radCountDisplayNums.Size = New System.Drawing.Size(67, 17)
        Me.radCountDisplayNums.TabIndex = 0
        Me.radCountDisplayNums.TabStop = True
        Me.radCountDisplayNums.Text = "Numbers"
        Me.radCountDisplayNums.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.grpWhichWeb)
        Me.GroupBox3.Controls.Add(Me.optClientTypeIndustry)
        Me.GroupBox3.Controls.Add(Me.optClientTypeBELDEZO)
        Me.GroupBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.GroupBox3.Location = New System.Drawing.Point(119, 143)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.GroupBox3.Size = New System.Drawing.Size(479, 68)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Data Entry Style"
        '
        'grpWhichWeb
        '
        Me.grpWhichWeb.Controls.Add(Me.radInternet)
        Me.grpWhichWeb.Controls.Add(Me.radShipboard)
        Me.grpWhichWeb.Location = New System.Drawing.Point(323, 0)
        Me.grpWhichWeb.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grpWhichWeb.Name = "grpWhichWeb"
        Me.grpWhichWeb.Padding = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.grpWhichWeb.Size = New System.Drawing.Size(157, 68)
        Me.grpWhichWeb.TabIndex = 33
        Me.grpWhichWeb.TabStop = False
        '
        'radInternet
        '
        Me.radInternet.AutoSize = True
        Me.radInternet.Location = New System.Drawing.Point(18, 42)
        Me.radInternet.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.radInternet.Name = "radInternet"
        Me.radInternet.Size = New System.Drawing.Size(111, 17)
        Me.radInternet.TabIndex = 34
        Me.radInternet.Text = "BELDEZO Internet Site"
        Me.ToolTip1.SetToolTip(Me.radInternet, "Access BELDEZO sample database from shore.")
        Me.radInternet.UseVisualStyleBackColor = True
        '
        'radShipboard
        '
        Me.radShipboard.AutoSize = True
        Me.radShipboard.Checked = True
        Me.radShipboard.Location = New System.Drawing.Point(18, 16)
        Me.radShipboard.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.radShipboard.Name = "radShipboard"
        Me.radShipboard.Size = New System.Drawing.Size(112, 17)
        Me.radShipboard.TabIndex = 33
        Me.radShipboard.TabStop = True
        Me.radShipboard.Text = "Shipboard Intranet"
        Me.ToolTip1.SetToolTip(Me.radShipboard, "Access BELDEZO sample database while on the ship.")
        Me.radShipboard.UseVisualStyleBackColor = True
        '
        'optClientTypeIndustry
        '
        Me.optClientTypeIndustry.AutoSize = True
        Me.optClientTypeIndustry.Checked = True
        Me.optClientTypeIndustry.Location = New System.Drawing.Point(19, 27)
        Me.optClientTypeIndustry.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.optClientTypeIndustry.Name = "optClientTypeIndustry"
        Me.optClientTypeIndustry.Size = New System.Drawing.Size(154, 17)
        Me.optClientTypeIndustry.TabIndex = 8
        Me.optClientTypeIndustry.TabStop = True
        Me.optClientTypeIndustry.Text = "Industry/Typical Data Entry"
        Me.optClientTypeIndustry.UseVisualStyleBackColor = True
        '
        'optClientTypeBELDEZO
        '
        Me.optClientTypeBELDEZO.AutoSize = True
        Me.optClientTypeBELDEZO.Location = New System.Drawing.Point(251, 27)
        Me.optClientTypeBELDEZO.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.optClientTypeBELDEZO.Name = "optClientTypeBELDEZO"
        Me.optClientTypeBELDEZO.Size = New System.Drawing.Size(51, 17)
        Me.optClientTypeBELDEZO.TabIndex = 9
        Me.optClientTypeBELDEZO.Text = "BELDEZO"
        Me.optClientTypeBELDEZO.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 97)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(134, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Paleo Company/Institution:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPaleoCompany
        '
        Me.txtPaleoCompany.Location = New System.Drawing.Point(164, 95)
        Me.txtPaleoCompany.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtPaleoCompany.Name = "txtPaleoCompany"
        Me.txtPaleoCompany.Size = New System.Drawing.Size(277, 20)
        Me.txtPaleoCompany.TabIndex = 6
        '
        'txtPaleontologist
        '
        Me.txtPaleontologist.Location = New System.Drawing.Point(164, 29)
        Me.txtPaleontologist.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtPaleontologist.Name = "txtPaleontologist"
        Me.txtPaleontologist.Size = New System.Drawing.Size(282, 20)
        Me.txtPaleontologist.TabIndex = 5
        '
        'chkIncludePaleontInData
        '
        Me.chkIncludePaleontInData.AutoSize = True
        Me.chkIncludePaleontInData.Location = New System.Drawing.Point(164, 60)
        Me.chkIncludePaleontInData.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.chkIncludePaleontInData.Name = "chkIncludePaleontInData"
        Me.chkIncludePaleontInData.Size = New System.Drawing.Size(284, 17)
        Me.chkIncludePaleontInData.TabIndex = 4
        Me.chkIncludePaleontInData.Text = "Include Paleontologist name in data file in each sample"
        Me.chkIncludePaleontInData.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(84, 29)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Paleontologist:"
        '
        'Abundance
        '
        Me.Abundance.Controls.Add(Me.dgvSetupTaxAbunds)
        Me.Abundance.Location = New System.Drawing.Point(4, 22)
        Me.Abundance.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.Abundance.Name = "Abundance"
        Me.Abundance.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.Abundance.Size = New System.Drawing.Size(693, 324)
        Me.Abundance.TabIndex = 1
        Me.Abundance.Text = "Abundance"
        Me.Abundance.UseVisualStyleBackColor = True
        '
        'dgvSetupTaxAbunds
        '
        Me.dgvSetupTaxAbunds.AllowUserToAddRows = False
        Me.dgvSetupTaxAbunds.AllowUserToDeleteRows = False
        Me.dgvSetupTaxAbunds.AllowUserToOrderColumns = True
        Me.dgvSetupTaxAbunds.AllowUserToResizeColumns = False
        Me.dgvSetupTaxAbunds.AllowUserToResizeRows = False
        Me.dgvSetupTaxAbunds.BackgroundColor = System.Drawing.SystemColors.Menu
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSetupTaxAbunds.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSetupTaxAbunds.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSetupTaxAbunds.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RelativeAbund, Me.NumericCount, Me.LowRange, Me.HiRange, Me.Symbol})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSetupTaxAbunds.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSetupTaxAbunds.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSetupTaxAbunds.Location = New System.Drawing.Point(2, 1)
        Me.dgvSetupTaxAbunds.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.dgvSetupTaxAbunds.Name = "dgvSetupTaxAbunds"
        Me.dgvSetupTaxAbunds.RowTemplate.Height = 24
        Me.dgvSetupTaxAbunds.Size = New System.Drawing.Size(689, 322)
        Me.dgvSetupTaxAbunds.TabIndex = 0
        '
        'RelativeAbund
        '
        Me.RelativeAbund.HeaderText = "Relative Abundance"
        Me.RelativeAbund.Name = "RelativeAbund"
        '
        'NumericCount
        '
        Me.NumericCount.HeaderText = "Numeric Estimate"
        Me.NumericCount.Name = "NumericCount"
        '
        'LowRange
        '
        Me.LowRange.HeaderText = "Low Range"
        Me.LowRange.Name = "LowRange"
        '
        'HiRange
        '
        Me.HiRange.HeaderText = "High Range"
        Me.HiRange.Name = "HiRange"
        '
        'Symbol
        '
        Me.Symbol.HeaderText = "Symbol"
        Me.Symbol.Name = "Symbol"
        Me.Symbol.Width = 75
        '
        'Paleobath
        '
        Me.Paleobath.Controls.Add(Me.dgvBath)
        Me.Paleobath.Location = New System.Drawing.Point(4, 22)
        Me.Paleobath.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.Paleobath.Name = "Paleobath"
        Me.Paleobath.Size = New System.Drawing.Size(693, 324)
        Me.Paleobath.TabIndex = 2
        Me.Paleobath.Text = "Paleobathymetry"
        Me.Paleobath.UseVisualStyleBackColor = True
        '
        'dgvBath
        '
        Me.dgvBath.AllowUserToAddRows = False
        Me.dgvBath.AllowUserToDeleteRows = False
        Me.dgvBath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBath.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvBath.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBath.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.BathNumValCol, Me.BathDescriptionCol})
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBath.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvBath.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBath.Location = New System.Drawing.Point(0, 0)
        Me.dgvBath.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.dgvBath.Name = "dgvBath"
        Me.dgvBath.RowHeadersVisible = False
        Me.dgvBath.RowTemplate.Height = 24
        Me.dgvBath.Size = New System.Drawing.Size(693, 324)
        Me.dgvBath.TabIndex = 0
        '
        'BathNumValCol
        '
        Me.BathNumValCol.HeaderText = "Numeric Value"
        Me.BathNumValCol.Name = "BathNumValCol"
        Me.BathNumValCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BathNumValCol.Width = 80
        '
        'BathDescriptionCol
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.BathDescriptionCol.DefaultCellStyle = DataGridViewCellStyle5
        Me.BathDescriptionCol.HeaderText = "Bathymetry Description"
        Me.BathDescriptionCol.Name = "BathDescriptionCol"
        Me.BathDescriptionCol.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.BathDescriptionCol.Width = 480
        '
        'Lithology
        '
        Me.Lithology.Controls.Add(Me.GroupBox1)
        Me.Lithology.Location = New System.Drawing.Point(4, 22)
        Me.Lithology.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.Lithology.Name = "Lithology"
        Me.Lithology.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.Lithology.Size = New System.Drawing.Size(693, 324)
        Me.Lithology.TabIndex = 4
        Me.Lithology.Text = "Lithology"
        Me.Lithology.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtLith10)
        Me.GroupBox1.Controls.Add(Me.txtLith9)
        Me.GroupBox1.Controls.Add(Me.txtLith8)
        Me.GroupBox1.Controls.Add(Me.txtLith7)
        Me.GroupBox1.Controls.Add(Me.txtLith6)
        Me.GroupBox1.Controls.Add(Me.txtLith5)
        Me.GroupBox1.Controls.Add(Me.txtLith4)
        Me.GroupBox1.Controls.Add(Me.txtLith3)
        Me.GroupBox1.Controls.Add(Me.txtLith2)
        Me.GroupBox1.Controls.Add(Me.txtLith1)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 46)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.GroupBox1.Size = New System.Drawing.Size(392, 170)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Lithology"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(214, 122)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "10."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(214, 99)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(16, 13)
        Me.Label13.TabIndex = 18
        Me.Label13.Text = "9."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(214, 55)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "7."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(214, 77)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "8."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(214, 32)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "6."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 124)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "5."
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 101)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "4."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 78)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "3."
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 55)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "2."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 31)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(16, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "1."
        '
        'txtLith10
        '
        Me.txtLith10.Location = New System.Drawing.Point(233, 118)
        Me.txtLith10.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtLith10.Name = "txtLith10"
        Me.txtLith10.Size = New System.Drawing.Size(135, 20)
        Me.txtLith10.TabIndex = 9
        '
        'txtLith9
        '
        Me.txtLith9.Location = New System.Drawing.Point(233, 97)
        Me.txtLith9.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtLith9.Name = "txtLith9"
        Me.txtLith9.Size = New System.Drawing.Size(135, 20)
        Me.txtLith9.TabIndex = 8
        '
        'txtLith8
        '
        Me.txtLith8.Location = New System.Drawing.Point(233, 74)
        Me.txtLith8.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtLith8.Name = "txtLith8"
        Me.txtLith8.Size = New System.Drawing.Size(135, 20)
        Me.txtLith8.TabIndex = 7
        '
        'txtLith7
        '
        Me.txtLith7.Location = New System.Drawing.Point(233, 51)
        Me.txtLith7.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtLith7.Name = "txtLith7"
        Me.txtLith7.Size = New System.Drawing.Size(135, 20)
        Me.txtLith7.TabIndex = 6
        '
        'txtLith6
        '
        Me.txtLith6.Location = New System.Drawing.Point(233, 27)
        Me.txtLith6.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtLith6.Name = "txtLith6"
        Me.txtLith6.Size = New System.Drawing.Size(135, 20)
        Me.txtLith6.TabIndex = 5
        '
        'txtLith5
        '
        Me.txtLith5.Location = New System.Drawing.Point(47, 118)
        Me.txtLith5.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtLith5.Name = "txtLith5"
        Me.txtLith5.Size = New System.Drawing.Size(135, 20)
        Me.txtLith5.TabIndex = 4
        '
        'txtLith4
        '
        Me.txtLith4.Location = New System.Drawing.Point(47, 97)
        Me.txtLith4.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtLith4.Name = "txtLith4"
        Me.txtLith4.Size = New System.Drawing.Size(135, 20)
        Me.txtLith4.TabIndex = 3
        '
        'txtLith3
        '
        Me.txtLith3.Location = New System.Drawing.Point(47, 74)
        Me.txtLith3.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtLith3.Name = "txtLith3"
        Me.txtLith3.Size = New System.Drawing.Size(135, 20)
        Me.txtLith3.TabIndex = 2
        '
        'txtLith2
        '
        Me.txtLith2.Location = New System.Drawing.Point(47, 51)
        Me.txtLith2.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtLith2.Name = "txtLith2"
        Me.txtLith2.Size = New System.Drawing.Size(135, 20)
        Me.txtLith2.TabIndex = 1
        '
        'txtLith1
        '
        Me.txtLith1.Location = New System.Drawing.Point(47, 27)
        Me.txtLith1.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtLith1.Name = "txtLith1"
        Me.txtLith1.Size = New System.Drawing.Size(135, 20)
        Me.txtLith1.TabIndex = 0
        '
        'SampAttribs
        '
        Me.SampAttribs.Controls.Add(Me.GroupBox2)
        Me.SampAttribs.Controls.Add(Me.grpSampleSize)
        Me.SampAttribs.Controls.Add(Me.grpSampleType)
        Me.SampAttribs.Location = New System.Drawing.Point(4, 22)
        Me.SampAttribs.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.SampAttribs.Name = "SampAttribs"
        Me.SampAttribs.Size = New System.Drawing.Size(693, 324)
        Me.SampAttribs.TabIndex = 5
        Me.SampAttribs.Text = "Sample Attributes"
        Me.SampAttribs.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtSamplePres5)
        Me.GroupBox2.Controls.Add(Me.txtSamplePres4)
        Me.GroupBox2.Controls.Add(Me.txtSamplePres0)
        Me.GroupBox2.Controls.Add(Me.txtSamplePres3)
        Me.GroupBox2.Controls.Add(Me.txtSamplePres2)
        Me.GroupBox2.Controls.Add(Me.txtSamplePres1)
        Me.GroupBox2.Location = New System.Drawing.Point(298, 20)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.GroupBox2.Size = New System.Drawing.Size(121, 212)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Preservation"
        '
        'txtSamplePres5
        '
        Me.txtSamplePres5.Location = New System.Drawing.Point(11, 172)
        Me.txtSamplePres5.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSamplePres5.Name = "txtSamplePres5"
        Me.txtSamplePres5.Size = New System.Drawing.Size(96, 20)
        Me.txtSamplePres5.TabIndex = 17
        '
        'txtSamplePres4
        '
        Me.txtSamplePres4.Location = New System.Drawing.Point(11, 143)
        Me.txtSamplePres4.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSamplePres4.Name = "txtSamplePres4"
        Me.txtSamplePres4.Size = New System.Drawing.Size(96, 20)
        Me.txtSamplePres4.TabIndex = 16
        '
        'txtSamplePres0
        '
        Me.txtSamplePres0.Location = New System.Drawing.Point(11, 26)
        Me.txtSamplePres0.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSamplePres0.Name = "txtSamplePres0"
        Me.txtSamplePres0.Size = New System.Drawing.Size(96, 20)
        Me.txtSamplePres0.TabIndex = 12
        '
        'txtSamplePres3
        '
        Me.txtSamplePres3.Location = New System.Drawing.Point(11, 114)
        Me.txtSamplePres3.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSamplePres3.Name = "txtSamplePres3"
        Me.txtSamplePres3.Size = New System.Drawing.Size(96, 20)
        Me.txtSamplePres3.TabIndex = 15
        '
        'txtSamplePres2
        '
        Me.txtSamplePres2.Location = New System.Drawing.Point(11, 84)
        Me.txtSamplePres2.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSamplePres2.Name = "txtSamplePres2"
        Me.txtSamplePres2.Size = New System.Drawing.Size(96, 20)
        Me.txtSamplePres2.TabIndex = 14
        '
        'txtSamplePres1
        '
        Me.txtSamplePres1.Location = New System.Drawing.Point(11, 55)
        Me.txtSamplePres1.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSamplePres1.Name = "txtSamplePres1"
        Me.txtSamplePres1.Size = New System.Drawing.Size(96, 20)
        Me.txtSamplePres1.TabIndex = 13
        '
        'grpSampleSize
        '
        Me.grpSampleSize.Controls.Add(Me.txtSampSize5)
        Me.grpSampleSize.Controls.Add(Me.txtSampSize4)
        Me.grpSampleSize.Controls.Add(Me.txtSampSize0)
        Me.grpSampleSize.Controls.Add(Me.txtSampSize3)
        Me.grpSampleSize.Controls.Add(Me.txtSampSize2)
        Me.grpSampleSize.Controls.Add(Me.txtSampSize1)
        Me.grpSampleSize.Location = New System.Drawing.Point(160, 20)
        Me.grpSampleSize.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.grpSampleSize.Name = "grpSampleSize"
        Me.grpSampleSize.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.grpSampleSize.Size = New System.Drawing.Size(121, 212)
        Me.grpSampleSize.TabIndex = 1
        Me.grpSampleSize.TabStop = False
        Me.grpSampleSize.Text = "Size"
        '
        'txtSampSize5
        '
        Me.txtSampSize5.Location = New System.Drawing.Point(14, 172)
        Me.txtSampSize5.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSampSize5.Name = "txtSampSize5"
        Me.txtSampSize5.Size = New System.Drawing.Size(96, 20)
        Me.txtSampSize5.TabIndex = 11
        '
        'txtSampSize4
        '
        Me.txtSampSize4.Location = New System.Drawing.Point(14, 143)
        Me.txtSampSize4.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSampSize4.Name = "txtSampSize4"
        Me.txtSampSize4.Size = New System.Drawing.Size(96, 20)
        Me.txtSampSize4.TabIndex = 10
        '
        'txtSampSize0
        '
        Me.txtSampSize0.Location = New System.Drawing.Point(14, 26)
        Me.txtSampSize0.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSampSize0.Name = "txtSampSize0"
        Me.txtSampSize0.Size = New System.Drawing.Size(96, 20)
        Me.txtSampSize0.TabIndex = 6
        '
        'txtSampSize3
        '
        Me.txtSampSize3.Location = New System.Drawing.Point(14, 114)
        Me.txtSampSize3.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSampSize3.Name = "txtSampSize3"
        Me.txtSampSize3.Size = New System.Drawing.Size(96, 20)
        Me.txtSampSize3.TabIndex = 9
        '
        'txtSampSize2
        '
        Me.txtSampSize2.Location = New System.Drawing.Point(14, 84)
        Me.txtSampSize2.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSampSize2.Name = "txtSampSize2"
        Me.txtSampSize2.Size = New System.Drawing.Size(96, 20)
        Me.txtSampSize2.TabIndex = 8
        '
        'txtSampSize1
        '
        Me.txtSampSize1.Location = New System.Drawing.Point(14, 55)
        Me.txtSampSize1.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSampSize1.Name = "txtSampSize1"
        Me.txtSampSize1.Size = New System.Drawing.Size(96, 20)
        Me.txtSampSize1.TabIndex = 7
        '
        'grpSampleType
        '
        Me.grpSampleType.Controls.Add(Me.txtSampleType5)
        Me.grpSampleType.Controls.Add(Me.txtSampleType4)
        Me.grpSampleType.Controls.Add(Me.txtSampleType0)
        Me.grpSampleType.Controls.Add(Me.txtSampleType3)
        Me.grpSampleType.Controls.Add(Me.txtSampleType2)
        Me.grpSampleType.Controls.Add(Me.txtSampleType1)
        Me.grpSampleType.Location = New System.Drawing.Point(20, 20)
        Me.grpSampleType.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.grpSampleType.Name = "grpSampleType"
        Me.grpSampleType.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.grpSampleType.Size = New System.Drawing.Size(121, 212)
        Me.grpSampleType.TabIndex = 0
        Me.grpSampleType.TabStop = False
        Me.grpSampleType.Text = "Type"
        '
        'txtSampleType5
        '
        Me.txtSampleType5.Location = New System.Drawing.Point(11, 172)
        Me.txtSampleType5.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSampleType5.Name = "txtSampleType5"
        Me.txtSampleType5.Size = New System.Drawing.Size(98, 20)
        Me.txtSampleType5.TabIndex = 5
        '
        'txtSampleType4
        '
        Me.txtSampleType4.Location = New System.Drawing.Point(11, 143)
        Me.txtSampleType4.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSampleType4.Name = "txtSampleType4"
        Me.txtSampleType4.Size = New System.Drawing.Size(98, 20)
        Me.txtSampleType4.TabIndex = 4
        '
        'txtSampleType0
        '
        Me.txtSampleType0.Location = New System.Drawing.Point(11, 26)
        Me.txtSampleType0.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSampleType0.Name = "txtSampleType0"
        Me.txtSampleType0.Size = New System.Drawing.Size(98, 20)
        Me.txtSampleType0.TabIndex = 0
        '
        'txtSampleType3
        '
        Me.txtSampleType3.Location = New System.Drawing.Point(11, 114)
        Me.txtSampleType3.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSampleType3.Name = "txtSampleType3"
        Me.txtSampleType3.Size = New System.Drawing.Size(98, 20)
        Me.txtSampleType3.TabIndex = 3
        '
        'txtSampleType2
        '
        Me.txtSampleType2.Location = New System.Drawing.Point(11, 84)
        Me.txtSampleType2.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSampleType2.Name = "txtSampleType2"
        Me.txtSampleType2.Size = New System.Drawing.Size(98, 20)
        Me.txtSampleType2.TabIndex = 2
        '
        'txtSampleType1
        '
        Me.txtSampleType1.Location = New System.Drawing.Point(11, 55)
        Me.txtSampleType1.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtSampleType1.Name = "txtSampleType1"
        Me.txtSampleType1.Size = New System.Drawing.Size(98, 20)
        Me.txtSampleType1.TabIndex = 1
        '
        'Groups
        '
        Me.Groups.Controls.Add(Me.dgvGroups)
        Me.Groups.Location = New System.Drawing.Point(4, 22)
        Me.Groups.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.Groups.Name = "Groups"
        Me.Groups.Size = New System.Drawing.Size(693, 324)
        Me.Groups.TabIndex = 6
        Me.Groups.Text = "Groups"
        Me.Groups.UseVisualStyleBackColor = True
        '
        'dgvGroups
        '
        Me.dgvGroups.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvGroups.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Group_Name, Me.Type_ID})
        Me.dgvGroups.Location = New System.Drawing.Point(13, 10)
        Me.dgvGroups.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dgvGroups.Name = "dgvGroups"
        Me.dgvGroups.RowTemplate.Height = 24
        Me.dgvGroups.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.dgvGroups.Size = New System.Drawing.Size(515, 304)
        Me.dgvGroups.TabIndex = 0
        '
        'Group_Name
        '
        Me.Group_Name.HeaderText = "Group Name"
        Me.Group_Name.Name = "Group_Name"
        Me.Group_Name.ToolTipText = "Name of group, e.g. Benthic, Discoasters, Warm Water Taxa, etc."
        Me.Group_Name.Width = 250
        '
        'Type_ID
        '
        Me.Type_ID.HeaderText = "Type ID"
        Me.Type_ID.Name = "Type_ID"
        '
        'Misc
        '
        Me.Misc.Controls.Add(Me.Label17)
        Me.Misc.Controls.Add(Me.txtBeepTotAbund)
        Me.Misc.Controls.Add(Me.Label18)
        Me.Misc.Controls.Add(Me.cmdBrowseForBugCAD)
        Me.Misc.Controls.Add(Me.Label16)
        Me.Misc.Controls.Add(Me.txtBugCAD_Path)
        Me.Misc.Controls.Add(Me.chkFinalSampleView)
        Me.Misc.Controls.Add(Me.Label15)
        Me.Misc.Controls.Add(Me.txtBeepTime)
        Me.Misc.Controls.Add(Me.Label3)
        Me.Misc.Controls.Add(Me.chkIncludeTimeStamp)
        Me.Misc.Location = New System.Drawing.Point(4, 22)
        Me.Misc.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.Misc.Name = "Misc"
        Me.Misc.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.Misc.Size = New System.Drawing.Size(693, 324)
        Me.Misc.TabIndex = 3
        Me.Misc.Text = "Misc"
        Me.Misc.UseVisualStyleBackColor = True
        '
        'cmdBrowseForBugCAD
        '
        Me.cmdBrowseForBugCAD.Image = CType(resources.GetObject("cmdBrowseForBugCAD.Image"), System.Drawing.Image)
        Me.cmdBrowseForBugCAD.Location = New System.Drawing.Point(387, 174)
        Me.cmdBrowseForBugCAD.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.cmdBrowseForBugCAD.Name = "cmdBrowseForBugCAD"
        Me.cmdBrowseForBugCAD.Size = New System.Drawing.Size(28, 29)
        Me.cmdBrowseForBugCAD.TabIndex = 7
        Me.cmdBrowseForBugCAD.UseVisualStyleBackColor = True
        Me.cmdBrowseForBugCAD.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(22, 155)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(132, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "BugCAD program path"
        Me.Label16.Visible = False
        '
        'txtBugCAD_Path
        '
        Me.txtBugCAD_Path.Location = New System.Drawing.Point(16, 178)
        Me.txtBugCAD_Path.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.txtBugCAD_Path.Name = "txtBugCAD_Path"
        Me.txtBugCAD_Path.Size = New System.Drawing.Size(368, 20)
        Me.txtBugCAD_Path.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txtBugCAD_Path, "Browse for BugCAD path.")
        Me.txtBugCAD_Path.Visible = False
        '
        'chkFinalSampleView
        '
        Me.chkFinalSampleView.AutoSize = True
        Me.chkFinalSampleView.Checked = True
        Me.chkFinalSampleView.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFinalSampleView.Location = New System.Drawing.Point(23, 116)
        Me.chkFinalSampleView.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.chkFinalSampleView.Name = "chkFinalSampleView"
        Me.chkFinalSampleView.Size = New System.Drawing.Size(228, 17)
        Me.chkFinalSampleView.TabIndex = 4
        Me.chkFinalSampleView.Text = "Show detail of each sample before closing."
        Me.chkFinalSampleView.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(94, 58)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 13)
        Me.Label15.TabIndex = 3
        Me.Label15.Text = "minutes of exam time."
        '
        'txtBeepTime
        '
        Me.txtBeepTime.Location = New System.Drawing.Point(63, 58)
        Me.txtBeepTime.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtBeepTime.Name = "txtBeepTime"
        Me.txtBeepTime.Size = New System.Drawing.Size(27, 20)
        Me.txtBeepTime.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 58)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Beep at "
        '
        'chkIncludeTimeStamp
        '
        Me.chkIncludeTimeStamp.AutoSize = True
        Me.chkIncludeTimeStamp.Location = New System.Drawing.Point(22, 25)
        Me.chkIncludeTimeStamp.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.chkIncludeTimeStamp.Name = "chkIncludeTimeStamp"
        Me.chkIncludeTimeStamp.Size = New System.Drawing.Size(221, 17)
        Me.chkIncludeTimeStamp.TabIndex = 0
        Me.chkIncludeTimeStamp.Text = "Include sample exam time in sample data."
        Me.chkIncludeTimeStamp.UseVisualStyleBackColor = True
        '
        'butCancel_SaveDefaults
        '
        Me.butCancel_SaveDefaults.Location = New System.Drawing.Point(404, 376)
        Me.butCancel_SaveDefaults.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.butCancel_SaveDefaults.Name = "butCancel_SaveDefaults"
        Me.butCancel_SaveDefaults.Size = New System.Drawing.Size(50, 32)
        Me.butCancel_SaveDefaults.TabIndex = 4
        Me.butCancel_SaveDefaults.Text = "Cancel"
        Me.butCancel_SaveDefaults.UseVisualStyleBackColor = True
        '
        'butOK_SaveDefaults
        '
        Me.butOK_SaveDefaults.Location = New System.Drawing.Point(470, 376)
        Me.butOK_SaveDefaults.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.butOK_SaveDefaults.Name = "butOK_SaveDefaults"
        Me.butOK_SaveDefaults.Size = New System.Drawing.Size(50, 32)
        Me.butOK_SaveDefaults.TabIndex = 3
        Me.butOK_SaveDefaults.Text = "OK"
        Me.butOK_SaveDefaults.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(94, 91)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(0, 13)
        Me.Label17.TabIndex = 10
        '
        'txtBeepTotAbund
        '
        Me.txtBeepTotAbund.Location = New System.Drawing.Point(216, 88)
        Me.txtBeepTotAbund.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.txtBeepTotAbund.Name = "txtBeepTotAbund"
        Me.txtBeepTotAbund.Size = New System.Drawing.Size(35, 20)
        Me.txtBeepTotAbund.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(20, 91)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(193, 13)
        Me.Label18.TabIndex = 8
        Me.Label18.Text = "Beep when Total Abundance reaches: "
        '
        'frmSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(725, 429)
        Me.Controls.Add(Me.butCancel_SaveDefaults)
        Me.Controls.Add(Me.butOK_SaveDefaults)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.Name = "frmSetup"
        Me.Text = "BugWin Setup"
        Me.TabControl1.ResumeLayout(False)
        Me.General.ResumeLayout(False)
        Me.General.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.grpWhichWeb.ResumeLayout(False)
        Me.grpWhichWeb.PerformLayout()
        Me.Abundance.ResumeLayout(False)
        CType(Me.dgvSetupTaxAbunds, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Paleobath.ResumeLayout(False)
        CType(Me.dgvBath, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Lithology.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SampAttribs.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpSampleSize.ResumeLayout(False)
        Me.grpSampleSize.PerformLayout()
        Me.grpSampleType.ResumeLayout(False)
        Me.grpSampleType.PerformLayout()
        Me.Groups.ResumeLayout(False)
        CType(Me.dgvGroups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Misc.ResumeLayout(False)
        Me.Misc.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtPaleontologist_LOST As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents General As System.Windows.Forms.TabPage
    Friend WithEvents Abundance As System.Windows.Forms.TabPage
    Friend WithEvents dgvSetupTaxAbunds As System.Windows.Forms.DataGridView
    Friend WithEvents Paleobath As System.Windows.Forms.TabPage
    Friend WithEvents butCancel_SaveDefaults As System.Windows.Forms.Button
    Friend WithEvents butOK_SaveDefaults As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkIncludePaleontInData As System.Windows.Forms.CheckBox
    Friend WithEvents txtPaleontologist As System.Windows.Forms.TextBox
    Friend WithEvents Misc As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPaleoCompany As System.Windows.Forms.TextBox
    Friend WithEvents Lithology As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLith10 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith9 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith8 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith7 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith6 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith5 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith4 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith3 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith1 As System.Windows.Forms.TextBox
    Friend WithEvents dgvBath As System.Windows.Forms.DataGridView
    Friend WithEvents BathNumValCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BathDescriptionCol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SampAttribs As System.Windows.Forms.TabPage
    Friend WithEvents grpSampleType As System.Windows.Forms.GroupBox
    Friend WithEvents txtSampleType5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSampleType4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSampleType0 As System.Windows.Forms.TextBox
    Friend WithEvents txtSampleType3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSampleType2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSampleType1 As System.Windows.Forms.TextBox
    Friend WithEvents grpSampleSize As System.Windows.Forms.GroupBox
    Friend WithEvents txtSampSize5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSampSize4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSampSize0 As System.Windows.Forms.TextBox
    Friend WithEvents txtSampSize3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSampSize2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSampSize1 As System.Windows.Forms.TextBox
    Friend WithEvents chkIncludeTimeStamp As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSamplePres5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSamplePres4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSamplePres0 As System.Windows.Forms.TextBox
    Friend WithEvents txtSamplePres3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSamplePres2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSamplePres1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtBeepTime As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents optClientTypeBELDEZO As System.Windows.Forms.RadioButton
    Friend WithEvents optClientTypeIndustry As System.Windows.Forms.RadioButton
    Friend WithEvents RelativeAbund As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NumericCount As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LowRange As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HiRange As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Symbol As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents radCountDisplaySymbs As System.Windows.Forms.RadioButton
    Friend WithEvents radCountDisplayNums As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkFinalSampleView As System.Windows.Forms.CheckBox
    Friend WithEvents Groups As System.Windows.Forms.TabPage
    Friend WithEvents dgvGroups As System.Windows.Forms.DataGridView
    Friend WithEvents Group_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Type_ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents grpWhichWeb As System.Windows.Forms.GroupBox
    Friend WithEvents radInternet As System.Windows.Forms.RadioButton
    Friend WithEvents radShipboard As System.Windows.Forms.RadioButton
    Friend WithEvents cmdBrowseForBugCAD As System.Windows.Forms.Button
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtBugCAD_Path As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtBeepTotAbund As TextBox
    Friend WithEvents Label18 As Label
End Class
