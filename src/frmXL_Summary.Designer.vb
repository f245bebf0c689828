<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmXL_Summary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmXL_Summary))
        Me.dgvWell_Info = New System.Windows.Forms.DataGridView()
        Me.ColCheckboxes1 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.dgvColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.dgvColumns = New System.Windows.Forms.DataGridView()
        Me.ColCheckBoxes = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdMoveRowUp = New System.Windows.Forms.Button()
        Me.cmdMoveRowDown = New System.Windows.Forms.Button()
        Me.cmdMoveRowUp2 = New System.Windows.Forms.Button()
        Me.cmdMoveRowDown2 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.TxtSubHeader = New System.Windows.Forms.TextBox()
        Me.RadBlack = New System.Windows.Forms.RadioButton()
        Me.RadBlue = New System.Windows.Forms.RadioButton()
        Me.RadRed = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        CType(Me.dgvWell_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvColumns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvWell_Info
        '
        Me.dgvWell_Info.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvWell_Info.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCheckboxes1, Me.dgvColumn})
        Me.dgvWell_Info.Location = New System.Drawing.Point(81, 44)
        Me.dgvWell_Info.Name = "dgvWell_Info"
        Me.dgvWell_Info.RowHeadersWidth = 5
        Me.dgvWell_Info.RowTemplate.Height = 28
        Me.dgvWell_Info.Size = New System.Drawing.Size(286, 474)
        Me.dgvWell_Info.TabIndex = 0
        '
        'ColCheckboxes1
        '
        Me.ColCheckboxes1.HeaderText = "x"
        Me.ColCheckboxes1.MinimumWidth = 8
        Me.ColCheckboxes1.Name = "ColCheckboxes1"
        Me.ColCheckboxes1.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColCheckboxes1.Width = 20
        '
        'dgvColumn
        '
        Me.dgvColumn.HeaderText = "Well Information"
        Me.dgvColumn.MinimumWidth = 8
        Me.dgvColumn.Name = "dgvColumn"
        Me.dgvColumn.Width = 130
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(481, 602)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(158, 42)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Create Summary"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'dgvColumns
        '
        Me.dgvColumns.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvColumns.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ColCheckBoxes, Me.Column1})
        Me.dgvColumns.Location = New System.Drawing.Point(488, 44)
        Me.dgvColumns.Name = "dgvColumns"
        Me.dgvColumns.RowHeadersWidth = 5
        Me.dgvColumns.RowTemplate.Height = 28
        Me.dgvColumns.Size = New System.Drawing.Size(310, 518)
        Me.dgvColumns.TabIndex = 2
        '
        'ColCheckBoxes
        '
        Me.ColCheckBoxes.HeaderText = "x"
        Me.ColCheckBoxes.MinimumWidth = 8
        Me.ColCheckBoxes.Name = "ColCheckBoxes"
        Me.ColCheckBoxes.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ColCheckBoxes.Width = 20
        '
        'Column1
        '
        Me.Column1.HeaderText = "Data"
        Me.Column1.MinimumWidth = 8
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 160
        '
        'cmdMoveRowUp
        '
        Me.cmdMoveRowUp.Image = CType(resources.GetObject("cmdMoveRowUp.Image"), System.Drawing.Image)
        Me.cmdMoveRowUp.Location = New System.Drawing.Point(12, 113)
        Me.cmdMoveRowUp.Name = "cmdMoveRowUp"
        Me.cmdMoveRowUp.Size = New System.Drawing.Size(48, 51)
        Me.cmdMoveRowUp.TabIndex = 80
        Me.cmdMoveRowUp.UseVisualStyleBackColor = True
        '
        'cmdMoveRowDown
        '
        Me.cmdMoveRowDown.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdMoveRowDown.Image = CType(resources.GetObject("cmdMoveRowDown.Image"), System.Drawing.Image)
        Me.cmdMoveRowDown.Location = New System.Drawing.Point(12, 170)
        Me.cmdMoveRowDown.Name = "cmdMoveRowDown"
        Me.cmdMoveRowDown.Size = New System.Drawing.Size(48, 51)
        Me.cmdMoveRowDown.TabIndex = 81
        Me.cmdMoveRowDown.UseVisualStyleBackColor = True
        '
        'cmdMoveRowUp2
        '
        Me.cmdMoveRowUp2.Image = CType(resources.GetObject("cmdMoveRowUp2.Image"), System.Drawing.Image)
        Me.cmdMoveRowUp2.Location = New System.Drawing.Point(420, 113)
        Me.cmdMoveRowUp2.Name = "cmdMoveRowUp2"
        Me.cmdMoveRowUp2.Size = New System.Drawing.Size(48, 51)
        Me.cmdMoveRowUp2.TabIndex = 82
        Me.cmdMoveRowUp2.UseVisualStyleBackColor = True
        '
        'cmdMoveRowDown2
        '
        Me.cmdMoveRowDown2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdMoveRowDown2.Image = CType(resources.GetObject("cmdMoveRowDown2.Image"), System.Drawing.Image)
        Me.cmdMoveRowDown2.Location = New System.Drawing.Point(420, 170)
        Me.cmdMoveRowDown2.Name = "cmdMoveRowDown2"
        Me.cmdMoveRowDown2.Size = New System.Drawing.Size(48, 51)
        Me.cmdMoveRowDown2.TabIndex = 83
        Me.cmdMoveRowDown2.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(658, 602)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(153, 42)
        Me.Button2.TabIndex = 84
        Me.Button2.Text = "Save/Exit"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'TxtSubHeader
        '
        Me.TxtSubHeader.Location = New System.Drawing.Point(22, 33)
        Me.TxtSubHeader.Name = "TxtSubHeader"
        Me.TxtSubHeader.Size = New System.Drawing.Size(286, 26)
        Me.TxtSubHeader.TabIndex = 85
        Me.TxtSubHeader.Text = "Data in red is new since last report"
        '
        'RadBlack
        '
        Me.RadBlack.AutoSize = True
        Me.RadBlack.Checked = True
        Me.RadBlack.Location = New System.Drawing.Point(33, 64)
        Me.RadBlack.Name = "RadBlack"
        Me.RadBlack.Size = New System.Drawing.Size(73, 24)
        Me.RadBlack.TabIndex = 86
        Me.RadBlack.TabStop = True
        Me.RadBlack.Text = "Black"
        Me.RadBlack.UseVisualStyleBackColor = True
        '
        'RadBlue
        '
        Me.RadBlue.AutoSize = True
        Me.RadBlue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.RadBlue.Location = New System.Drawing.Point(136, 64)
        Me.RadBlue.Name = "RadBlue"
        Me.RadBlue.Size = New System.Drawing.Size(66, 24)
        Me.RadBlue.TabIndex = 87
        Me.RadBlue.Text = "Blue"
        Me.RadBlue.UseVisualStyleBackColor = True
        '
        'RadRed
        '
        Me.RadRed.AutoSize = True
        Me.RadRed.ForeColor = System.Drawing.Color.Red
        Me.RadRed.Location = New System.Drawing.Point(225, 64)
        Me.RadRed.Name = "RadRed"
        Me.RadRed.Size = New System.Drawing.Size(64, 24)
        Me.RadRed.TabIndex = 88
        Me.RadRed.Text = "Red"
        Me.RadRed.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadRed)
        Me.GroupBox1.Controls.Add(Me.RadBlue)
        Me.GroupBox1.Controls.Add(Me.RadBlack)
        Me.GroupBox1.Controls.Add(Me.TxtSubHeader)
        Me.GroupBox1.Location = New System.Drawing.Point(55, 538)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(323, 106)
        Me.GroupBox1.TabIndex = 90
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SubHeader"
        '
        'frmXL_Summary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(873, 685)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmdMoveRowDown2)
        Me.Controls.Add(Me.cmdMoveRowUp2)
        Me.Controls.Add(Me.cmdMoveRowDown)
        Me.Controls.Add(Me.cmdMoveRowUp)
        Me.Controls.Add(Me.dgvColumns)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.dgvWell_Info)
        Me.Name = "frmXL_Summary"
        Me.Text = "XL Summary"
        CType(Me.dgvWell_Info, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvColumns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvWell_Info As DataGridView
    Friend WithEvents Button1 As Button
    Friend WithEvents dgvColumns As DataGridView
    Friend WithEvents cmdMoveRowUp As Button
    Friend WithEvents cmdMoveRowDown As Button
    Friend WithEvents cmdMoveRowUp2 As Button
    Friend WithEvents cmdMoveRowDown2 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents ColCheckBoxes As DataGridViewCheckBoxColumn
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents ColCheckboxes1 As DataGridViewCheckBoxColumn
    Friend WithEvents dgvColumn As DataGridViewTextBoxColumn
    Friend WithEvents TxtSubHeader As TextBox
    Friend WithEvents RadBlack As RadioButton
    Friend WithEvents RadBlue As RadioButton
    Friend WithEvents RadRed As RadioButton
    Friend WithEvents GroupBox1 As GroupBox
End Class
