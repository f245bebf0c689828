<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFootnotes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFootnotes))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdAddCurrentTaxon = New System.Windows.Forms.Button()
        Me.txtNewFootnote = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtExistingFootnotes = New System.Windows.Forms.TextBox()
        Me.cmdAddFootnote = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.dgvFootnotes = New System.Windows.Forms.DataGridView()
        Me.colFootnotes = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgvFootnotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Add Footnotes:"
        '
        'cmdAddCurrentTaxon
        '
        Me.cmdAddCurrentTaxon.Location = New System.Drawing.Point(222, 12)
        Me.cmdAddCurrentTaxon.Name = "cmdAddCurrentTaxon"
        Me.cmdAddCurrentTaxon.Size = New System.Drawing.Size(155, 29)
        Me.cmdAddCurrentTaxon.TabIndex = 1
        Me.cmdAddCurrentTaxon.Text = "Insert Current Taxon"
        Me.cmdAddCurrentTaxon.UseVisualStyleBackColor = True
        '
        'txtNewFootnote
        '
        Me.txtNewFootnote.Location = New System.Drawing.Point(15, 57)
        Me.txtNewFootnote.Name = "txtNewFootnote"
        Me.txtNewFootnote.Size = New System.Drawing.Size(376, 22)
        Me.txtNewFootnote.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(127, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Existing Footnotes:"
        '
        'txtExistingFootnotes
        '
        Me.txtExistingFootnotes.Location = New System.Drawing.Point(17, 102)
        Me.txtExistingFootnotes.Multiline = True
        Me.txtExistingFootnotes.Name = "txtExistingFootnotes"
        Me.txtExistingFootnotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtExistingFootnotes.Size = New System.Drawing.Size(408, 34)
        Me.txtExistingFootnotes.TabIndex = 4
        '
        'cmdAddFootnote
        '
        Me.cmdAddFootnote.Location = New System.Drawing.Point(397, 52)
        Me.cmdAddFootnote.Name = "cmdAddFootnote"
        Me.cmdAddFootnote.Size = New System.Drawing.Size(44, 32)
        Me.cmdAddFootnote.TabIndex = 5
        Me.cmdAddFootnote.Text = "Add"
        Me.cmdAddFootnote.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(288, 270)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(51, 26)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(82, 270)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(96, 26)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'dgvFootnotes
        '
        Me.dgvFootnotes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFootnotes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFootnotes})
        Me.dgvFootnotes.Location = New System.Drawing.Point(15, 152)
        Me.dgvFootnotes.Name = "dgvFootnotes"
        Me.dgvFootnotes.RowTemplate.Height = 24
        Me.dgvFootnotes.Size = New System.Drawing.Size(410, 112)
        Me.dgvFootnotes.TabIndex = 8
        '
        'colFootnotes
        '
        Me.colFootnotes.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colFootnotes.HeaderText = ""
        Me.colFootnotes.Name = "colFootnotes"
        '
        'frmFootnotes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(448, 308)
        Me.Controls.Add(Me.dgvFootnotes)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdAddFootnote)
        Me.Controls.Add(Me.txtExistingFootnotes)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNewFootnote)
        Me.Controls.Add(Me.cmdAddCurrentTaxon)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFootnotes"
        Me.Text = "Footnotes"
        CType(Me.dgvFootnotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents cmdAddCurrentTaxon As Button
    Friend WithEvents txtNewFootnote As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtExistingFootnotes As TextBox
    Friend WithEvents cmdAddFootnote As Button
    Friend WithEvents cmdOK As Button
    Friend WithEvents cmdCancel As Button
    Friend WithEvents dgvFootnotes As DataGridView
    Friend WithEvents colFootnotes As DataGridViewTextBoxColumn
End Class
