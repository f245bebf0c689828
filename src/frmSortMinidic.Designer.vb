<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSortMinidic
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSortMinidic))
        Me.dgvMiniDicSortGrid = New System.Windows.Forms.DataGridView()
        Me.FullBug = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BugAbbrev = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BugCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.dgvMiniDicSortGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvMiniDicSortGrid
        '
        Me.dgvMiniDicSortGrid.AllowUserToAddRows = False
        Me.dgvMiniDicSortGrid.AllowUserToDeleteRows = False
        Me.dgvMiniDicSortGrid.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMiniDicSortGrid.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvMiniDicSortGrid.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMiniDicSortGrid.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.FullBug, Me.BugAbbrev, Me.BugCode})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvMiniDicSortGrid.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvMiniDicSortGrid.Location = New System.Drawing.Point(40, 37)
        Me.dgvMiniDicSortGrid.Name = "dgvMiniDicSortGrid"
        Me.dgvMiniDicSortGrid.ReadOnly = True
        Me.dgvMiniDicSortGrid.RowHeadersVisible = False
        Me.dgvMiniDicSortGrid.RowTemplate.Height = 24
        Me.dgvMiniDicSortGrid.Size = New System.Drawing.Size(806, 327)
        Me.dgvMiniDicSortGrid.TabIndex = 0
        '
        'FullBug
        '
        Me.FullBug.HeaderText = "Full Bug Name"
        Me.FullBug.Name = "FullBug"
        Me.FullBug.ReadOnly = True
        Me.FullBug.Width = 300
        '
        'BugAbbrev
        '
        Me.BugAbbrev.HeaderText = "Abbreviation"
        Me.BugAbbrev.Name = "BugAbbrev"
        Me.BugAbbrev.ReadOnly = True
        Me.BugAbbrev.Width = 200
        '
        'BugCode
        '
        Me.BugCode.HeaderText = "Bug Code"
        Me.BugCode.Name = "BugCode"
        Me.BugCode.ReadOnly = True
        Me.BugCode.Width = 200
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(694, 383)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(108, 32)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(542, 383)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(108, 32)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(46, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(397, 17)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Click column header to sort. Duplicates are removed on Save."
        '
        'frmSortMinidic
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(886, 430)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.dgvMiniDicSortGrid)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSortMinidic"
        Me.Text = "Sort Mini-Dictionary"
        CType(Me.dgvMiniDicSortGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents dgvMiniDicSortGrid As System.Windows.Forms.DataGridView
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents FullBug As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BugAbbrev As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BugCode As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
