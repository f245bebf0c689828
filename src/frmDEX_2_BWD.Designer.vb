<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDEX_2_BWD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDEX_2_BWD))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtDisciplineToEliminate = New System.Windows.Forms.TextBox()
        Me.cmdEliminateDiscipline = New System.Windows.Forms.Button()
        Me.txtVeiwEntireDexFile = New System.Windows.Forms.TextBox()
        Me.cmdViewLongShort = New System.Windows.Forms.Button()
        Me.cmdSaveGrid = New System.Windows.Forms.Button()
        Me.cmdCheckBugLengths = New System.Windows.Forms.Button()
        Me.dgvLongNames = New System.Windows.Forms.DataGridView()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdViewDex = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblWellName = New System.Windows.Forms.Label()
        Me.cmdBrowseDex = New System.Windows.Forms.Button()
        Me.txtDEX_File = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radPaly = New System.Windows.Forms.RadioButton()
        Me.radForam = New System.Windows.Forms.RadioButton()
        Me.radNanno = New System.Windows.Forms.RadioButton()
        Me.cmdConvertNow = New System.Windows.Forms.Button()
        Me.cmdViewBW_Outfile = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.dgvLongNames, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtDisciplineToEliminate
        '
        Me.txtDisciplineToEliminate.Location = New System.Drawing.Point(508, 453)
        Me.txtDisciplineToEliminate.Name = "txtDisciplineToEliminate"
        Me.txtDisciplineToEliminate.Size = New System.Drawing.Size(36, 20)
        Me.txtDisciplineToEliminate.TabIndex = 34
        '
        'cmdEliminateDiscipline
        '
        Me.cmdEliminateDiscipline.Location = New System.Drawing.Point(363, 448)
        Me.cmdEliminateDiscipline.Name = "cmdEliminateDiscipline"
        Me.cmdEliminateDiscipline.Size = New System.Drawing.Size(139, 28)
        Me.cmdEliminateDiscipline.TabIndex = 33
        Me.cmdEliminateDiscipline.Text = "Eliminate Discipline"
        Me.cmdEliminateDiscipline.UseVisualStyleBackColor = True
        '
        'txtVeiwEntireDexFile
        '
        Me.txtVeiwEntireDexFile.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtVeiwEntireDexFile.Location = New System.Drawing.Point(733, 39)
        Me.txtVeiwEntireDexFile.Margin = New System.Windows.Forms.Padding(2)
        Me.txtVeiwEntireDexFile.Multiline = True
        Me.txtVeiwEntireDexFile.Name = "txtVeiwEntireDexFile"
        Me.txtVeiwEntireDexFile.ReadOnly = True
        Me.txtVeiwEntireDexFile.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtVeiwEntireDexFile.Size = New System.Drawing.Size(336, 394)
        Me.txtVeiwEntireDexFile.TabIndex = 32
        '
        'cmdViewLongShort
        '
        Me.cmdViewLongShort.Image = CType(resources.GetObject("cmdViewLongShort.Image"), System.Drawing.Image)
        Me.cmdViewLongShort.Location = New System.Drawing.Point(133, 404)
        Me.cmdViewLongShort.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdViewLongShort.Name = "cmdViewLongShort"
        Me.cmdViewLongShort.Size = New System.Drawing.Size(32, 29)
        Me.cmdViewLongShort.TabIndex = 31
        Me.ToolTip1.SetToolTip(Me.cmdViewLongShort, "View/edit the lookup table of long/short names")
        Me.cmdViewLongShort.UseVisualStyleBackColor = True
        '
        'cmdSaveGrid
        '
        Me.cmdSaveGrid.Location = New System.Drawing.Point(31, 406)
        Me.cmdSaveGrid.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdSaveGrid.Name = "cmdSaveGrid"
        Me.cmdSaveGrid.Size = New System.Drawing.Size(97, 24)
        Me.cmdSaveGrid.TabIndex = 30
        Me.cmdSaveGrid.Text = "Save Grid"
        Me.ToolTip1.SetToolTip(Me.cmdSaveGrid, "Save these shortened names to a file in the " & BugWinDir & " folder")
        Me.cmdSaveGrid.UseVisualStyleBackColor = True
        '
        'cmdCheckBugLengths
        '
        Me.cmdCheckBugLengths.Location = New System.Drawing.Point(363, 406)
        Me.cmdCheckBugLengths.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdCheckBugLengths.Name = "cmdCheckBugLengths"
        Me.cmdCheckBugLengths.Size = New System.Drawing.Size(139, 24)
        Me.cmdCheckBugLengths.TabIndex = 29
        Me.cmdCheckBugLengths.Text = "Check Bug Lengths"
        Me.cmdCheckBugLengths.UseVisualStyleBackColor = True
        Me.cmdCheckBugLengths.Visible = False
        '
        'dgvLongNames
        '
        Me.dgvLongNames.AllowUserToAddRows = False
        Me.dgvLongNames.AllowUserToDeleteRows = False
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvLongNames.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvLongNames.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvLongNames.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column3, Me.Column1, Me.Column4, Me.Column2})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLongNames.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvLongNames.Location = New System.Drawing.Point(30, 146)
        Me.dgvLongNames.Margin = New System.Windows.Forms.Padding(2)
        Me.dgvLongNames.Name = "dgvLongNames"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLongNames.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvLongNames.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.AutoSizeToAllHeaders
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.dgvLongNames.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvLongNames.RowTemplate.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.dgvLongNames.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvLongNames.RowTemplate.Height = 24
        Me.dgvLongNames.Size = New System.Drawing.Size(672, 233)
        Me.dgvLongNames.TabIndex = 28
        '
        'Column3
        '
        Me.Column3.HeaderText = "#"
        Me.Column3.Name = "Column3"
        Me.Column3.Width = 30
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.HeaderText = "DEX Bugs"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column1.Width = 250
        '
        'Column4
        '
        Me.Column4.HeaderText = "#"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 30
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.HeaderText = "BugWare Compatible"
        Me.Column2.Name = "Column2"
        Me.Column2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Column2.Width = 250
        '
        'cmdViewDex
        '
        Me.cmdViewDex.Image = CType(resources.GetObject("cmdViewDex.Image"), System.Drawing.Image)
        Me.cmdViewDex.Location = New System.Drawing.Point(563, 34)
        Me.cmdViewDex.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdViewDex.Name = "cmdViewDex"
        Me.cmdViewDex.Size = New System.Drawing.Size(32, 29)
        Me.cmdViewDex.TabIndex = 27
        Me.cmdViewDex.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(562, 366)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(16, 13)
        Me.lblStatus.TabIndex = 26
        Me.lblStatus.Text = "..."
        '
        'lblWellName
        '
        Me.lblWellName.AutoSize = True
        Me.lblWellName.Location = New System.Drawing.Point(148, 21)
        Me.lblWellName.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblWellName.Name = "lblWellName"
        Me.lblWellName.Size = New System.Drawing.Size(62, 13)
        Me.lblWellName.TabIndex = 25
        Me.lblWellName.Text = "Well Name:"
        '
        'cmdBrowseDex
        '
        Me.cmdBrowseDex.Image = CType(resources.GetObject("cmdBrowseDex.Image"), System.Drawing.Image)
        Me.cmdBrowseDex.Location = New System.Drawing.Point(525, 34)
        Me.cmdBrowseDex.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdBrowseDex.Name = "cmdBrowseDex"
        Me.cmdBrowseDex.Size = New System.Drawing.Size(34, 29)
        Me.cmdBrowseDex.TabIndex = 24
        Me.cmdBrowseDex.UseVisualStyleBackColor = True
        '
        'txtDEX_File
        '
        Me.txtDEX_File.Location = New System.Drawing.Point(31, 40)
        Me.txtDEX_File.Margin = New System.Windows.Forms.Padding(2)
        Me.txtDEX_File.Name = "txtDEX_File"
        Me.txtDEX_File.Size = New System.Drawing.Size(490, 20)
        Me.txtDEX_File.TabIndex = 23
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(29, 21)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "S-bugs DEX file:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radPaly)
        Me.GroupBox1.Controls.Add(Me.radForam)
        Me.GroupBox1.Controls.Add(Me.radNanno)
        Me.GroupBox1.Location = New System.Drawing.Point(39, 77)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(324, 61)
        Me.GroupBox1.TabIndex = 21
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Discipline"
        '
        'radPaly
        '
        Me.radPaly.AutoSize = True
        Me.radPaly.Location = New System.Drawing.Point(224, 27)
        Me.radPaly.Margin = New System.Windows.Forms.Padding(2)
        Me.radPaly.Name = "radPaly"
        Me.radPaly.Size = New System.Drawing.Size(45, 17)
        Me.radPaly.TabIndex = 2
        Me.radPaly.TabStop = True
        Me.radPaly.Text = "Paly"
        Me.radPaly.UseVisualStyleBackColor = True
        '
        'radForam
        '
        Me.radForam.AutoSize = True
        Me.radForam.Location = New System.Drawing.Point(119, 27)
        Me.radForam.Margin = New System.Windows.Forms.Padding(2)
        Me.radForam.Name = "radForam"
        Me.radForam.Size = New System.Drawing.Size(59, 17)
        Me.radForam.TabIndex = 1
        Me.radForam.TabStop = True
        Me.radForam.Text = "Forams"
        Me.radForam.UseVisualStyleBackColor = True
        '
        'radNanno
        '
        Me.radNanno.AutoSize = True
        Me.radNanno.Location = New System.Drawing.Point(21, 27)
        Me.radNanno.Margin = New System.Windows.Forms.Padding(2)
        Me.radNanno.Name = "radNanno"
        Me.radNanno.Size = New System.Drawing.Size(57, 17)
        Me.radNanno.TabIndex = 0
        Me.radNanno.TabStop = True
        Me.radNanno.Text = "Nanno"
        Me.radNanno.UseVisualStyleBackColor = True
        '
        'cmdConvertNow
        '
        Me.cmdConvertNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdConvertNow.Location = New System.Drawing.Point(781, 468)
        Me.cmdConvertNow.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdConvertNow.Name = "cmdConvertNow"
        Me.cmdConvertNow.Size = New System.Drawing.Size(134, 37)
        Me.cmdConvertNow.TabIndex = 20
        Me.cmdConvertNow.Text = "Convert Now"
        Me.ToolTip1.SetToolTip(Me.cmdConvertNow, "Convert DEX to BWD now.")
        Me.cmdConvertNow.UseVisualStyleBackColor = True
        '
        'cmdViewBW_Outfile
        '
        Me.cmdViewBW_Outfile.Image = CType(resources.GetObject("cmdViewBW_Outfile.Image"), System.Drawing.Image)
        Me.cmdViewBW_Outfile.Location = New System.Drawing.Point(935, 473)
        Me.cmdViewBW_Outfile.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdViewBW_Outfile.Name = "cmdViewBW_Outfile"
        Me.cmdViewBW_Outfile.Size = New System.Drawing.Size(32, 29)
        Me.cmdViewBW_Outfile.TabIndex = 35
        Me.ToolTip1.SetToolTip(Me.cmdViewBW_Outfile, "View new BugWin file.")
        Me.cmdViewBW_Outfile.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(760, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "DEX file"
        '
        'frmDEX_2_BWD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1091, 527)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdViewBW_Outfile)
        Me.Controls.Add(Me.txtDisciplineToEliminate)
        Me.Controls.Add(Me.cmdEliminateDiscipline)
        Me.Controls.Add(Me.txtVeiwEntireDexFile)
        Me.Controls.Add(Me.cmdViewLongShort)
        Me.Controls.Add(Me.cmdSaveGrid)
        Me.Controls.Add(Me.cmdCheckBugLengths)
        Me.Controls.Add(Me.dgvLongNames)
        Me.Controls.Add(Me.cmdViewDex)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblWellName)
        Me.Controls.Add(Me.cmdBrowseDex)
        Me.Controls.Add(Me.txtDEX_File)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdConvertNow)
        Me.Name = "frmDEX_2_BWD"
        Me.Text = "frmDEX_2_BWD"
        CType(Me.dgvLongNames, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtDisciplineToEliminate As System.Windows.Forms.TextBox
    Friend WithEvents cmdEliminateDiscipline As System.Windows.Forms.Button
    Friend WithEvents txtVeiwEntireDexFile As System.Windows.Forms.TextBox
    Friend WithEvents cmdViewLongShort As System.Windows.Forms.Button
    Friend WithEvents cmdSaveGrid As System.Windows.Forms.Button
    Friend WithEvents cmdCheckBugLengths As System.Windows.Forms.Button
    Friend WithEvents dgvLongNames As System.Windows.Forms.DataGridView
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdViewDex As System.Windows.Forms.Button
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblWellName As System.Windows.Forms.Label
    Friend WithEvents cmdBrowseDex As System.Windows.Forms.Button
    Friend WithEvents txtDEX_File As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radPaly As System.Windows.Forms.RadioButton
    Friend WithEvents radForam As System.Windows.Forms.RadioButton
    Friend WithEvents radNanno As System.Windows.Forms.RadioButton
    Friend WithEvents cmdConvertNow As System.Windows.Forms.Button
    Friend WithEvents cmdViewBW_Outfile As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
