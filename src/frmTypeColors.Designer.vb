<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTypeColors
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTypeColors))
        Me.dgvTypeColors = New System.Windows.Forms.DataGridView()
        Me.colTypeID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colXL_ColorIndex = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdLoadFromMaster = New System.Windows.Forms.Button()
        Me.cmdCreatePalette = New System.Windows.Forms.Button()
        Me.cmdMoveRowUp = New System.Windows.Forms.Button()
        Me.cmdMoveRowDown = New System.Windows.Forms.Button()
        CType(Me.dgvTypeColors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvTypeColors
        '
        Me.dgvTypeColors.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTypeColors.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTypeID, Me.colXL_ColorIndex})
        Me.dgvTypeColors.Location = New System.Drawing.Point(100, 102)
        Me.dgvTypeColors.Name = "dgvTypeColors"
        Me.dgvTypeColors.Size = New System.Drawing.Size(173, 376)
        Me.dgvTypeColors.TabIndex = 0
        '
        'colTypeID
        '
        Me.colTypeID.HeaderText = "Type ID"
        Me.colTypeID.Name = "colTypeID"
        Me.colTypeID.Width = 80
        '
        'colXL_ColorIndex
        '
        Me.colXL_ColorIndex.HeaderText = "Color"
        Me.colXL_ColorIndex.Name = "colXL_ColorIndex"
        Me.colXL_ColorIndex.Width = 50
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(198, 484)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 1
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdLoadFromMaster
        '
        Me.cmdLoadFromMaster.Location = New System.Drawing.Point(100, 10)
        Me.cmdLoadFromMaster.Name = "cmdLoadFromMaster"
        Me.cmdLoadFromMaster.Size = New System.Drawing.Size(173, 23)
        Me.cmdLoadFromMaster.TabIndex = 2
        Me.cmdLoadFromMaster.Text = "Load all Type IDs from Master"
        Me.cmdLoadFromMaster.UseVisualStyleBackColor = True
        '
        'cmdCreatePalette
        '
        Me.cmdCreatePalette.Location = New System.Drawing.Point(100, 39)
        Me.cmdCreatePalette.Name = "cmdCreatePalette"
        Me.cmdCreatePalette.Size = New System.Drawing.Size(173, 23)
        Me.cmdCreatePalette.TabIndex = 3
        Me.cmdCreatePalette.Text = "Create Color Palette"
        Me.cmdCreatePalette.UseVisualStyleBackColor = True
        '
        'cmdMoveRowUp
        '
        Me.cmdMoveRowUp.Image = CType(resources.GetObject("cmdMoveRowUp.Image"), System.Drawing.Image)
        Me.cmdMoveRowUp.Location = New System.Drawing.Point(42, 205)
        Me.cmdMoveRowUp.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdMoveRowUp.Name = "cmdMoveRowUp"
        Me.cmdMoveRowUp.Size = New System.Drawing.Size(32, 33)
        Me.cmdMoveRowUp.TabIndex = 42
        Me.cmdMoveRowUp.UseVisualStyleBackColor = True
        '
        'cmdMoveRowDown
        '
        Me.cmdMoveRowDown.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdMoveRowDown.Image = CType(resources.GetObject("cmdMoveRowDown.Image"), System.Drawing.Image)
        Me.cmdMoveRowDown.Location = New System.Drawing.Point(42, 243)
        Me.cmdMoveRowDown.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdMoveRowDown.Name = "cmdMoveRowDown"
        Me.cmdMoveRowDown.Size = New System.Drawing.Size(32, 33)
        Me.cmdMoveRowDown.TabIndex = 41
        Me.cmdMoveRowDown.UseVisualStyleBackColor = True
        '
        'frmTypeColors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(315, 519)
        Me.Controls.Add(Me.cmdMoveRowUp)
        Me.Controls.Add(Me.cmdMoveRowDown)
        Me.Controls.Add(Me.cmdCreatePalette)
        Me.Controls.Add(Me.cmdLoadFromMaster)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.dgvTypeColors)
        Me.Name = "frmTypeColors"
        Me.Text = "Type Colors"
        CType(Me.dgvTypeColors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgvTypeColors As System.Windows.Forms.DataGridView
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdLoadFromMaster As System.Windows.Forms.Button
    Friend WithEvents colTypeID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colXL_ColorIndex As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cmdCreatePalette As System.Windows.Forms.Button
    Friend WithEvents cmdMoveRowUp As System.Windows.Forms.Button
    Friend WithEvents cmdMoveRowDown As System.Windows.Forms.Button
End Class
