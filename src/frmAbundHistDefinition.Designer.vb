<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbundHistDefinition 'Plot List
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbundHistDefinition))
        Me.ListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.cmdSendToRight = New System.Windows.Forms.Button()
        Me.dgvBugsToPlot = New System.Windows.Forms.DataGridView()
        Me.colSpecies = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colScale = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdSaveList = New System.Windows.Forms.Button()
        Me.cmdLoadList = New System.Windows.Forms.Button()
        Me.cmdAppend = New System.Windows.Forms.Button()
        Me.cmdDeleteRow = New System.Windows.Forms.Button()
        Me.cmdMoveRowUp = New System.Windows.Forms.Button()
        Me.cmdMoveRowDown = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdSortABCtoggle = New System.Windows.Forms.Button()
        Me.cboBarColor = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtBarThickness = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.dgvBugsToPlot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ListBox1
        '
        Me.ListBox1.CheckOnClick = True
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(29, 57)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(266, 469)
        Me.ListBox1.TabIndex = 3
        '
        'cmdSendToRight
        '
        Me.cmdSendToRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSendToRight.Location = New System.Drawing.Point(319, 160)
        Me.cmdSendToRight.Name = "cmdSendToRight"
        Me.cmdSendToRight.Size = New System.Drawing.Size(101, 29)
        Me.cmdSendToRight.TabIndex = 4
        Me.cmdSendToRight.Text = " Overwrite ->"
        Me.cmdSendToRight.UseVisualStyleBackColor = True
        '
        'dgvBugsToPlot
        '
        Me.dgvBugsToPlot.AllowUserToAddRows = False
        Me.dgvBugsToPlot.AllowUserToDeleteRows = False
        Me.dgvBugsToPlot.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBugsToPlot.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colSpecies, Me.colScale, Me.colColor})
        Me.dgvBugsToPlot.Location = New System.Drawing.Point(458, 117)
        Me.dgvBugsToPlot.Name = "dgvBugsToPlot"
        Me.dgvBugsToPlot.ReadOnly = True
        Me.dgvBugsToPlot.RowHeadersWidth = 25
        Me.dgvBugsToPlot.Size = New System.Drawing.Size(347, 333)
        Me.dgvBugsToPlot.TabIndex = 5
        '
        'colSpecies
        '
        Me.colSpecies.HeaderText = "Species"
        Me.colSpecies.Name = "colSpecies"
        Me.colSpecies.ReadOnly = True
        Me.colSpecies.Width = 200
        '
        'colScale
        '
        Me.colScale.HeaderText = "Scale"
        Me.colScale.Name = "colScale"
        Me.colScale.ReadOnly = True
        Me.colScale.Width = 50
        '
        'colColor
        '
        Me.colColor.HeaderText = "Color"
        Me.colColor.Name = "colColor"
        Me.colColor.ReadOnly = True
        Me.colColor.Width = 75
        '
        'cmdSaveList
        '
        Me.cmdSaveList.Location = New System.Drawing.Point(617, 519)
        Me.cmdSaveList.Name = "cmdSaveList"
        Me.cmdSaveList.Size = New System.Drawing.Size(130, 33)
        Me.cmdSaveList.TabIndex = 6
        Me.cmdSaveList.Text = "Save/Close"
        Me.cmdSaveList.UseVisualStyleBackColor = True
        '
        'cmdLoadList
        '
        Me.cmdLoadList.Location = New System.Drawing.Point(509, 522)
        Me.cmdLoadList.Name = "cmdLoadList"
        Me.cmdLoadList.Size = New System.Drawing.Size(82, 26)
        Me.cmdLoadList.TabIndex = 7
        Me.cmdLoadList.Text = "Load List"
        Me.cmdLoadList.UseVisualStyleBackColor = True
        Me.cmdLoadList.Visible = False
        '
        'cmdAppend
        '
        Me.cmdAppend.Location = New System.Drawing.Point(319, 205)
        Me.cmdAppend.Name = "cmdAppend"
        Me.cmdAppend.Size = New System.Drawing.Size(100, 26)
        Me.cmdAppend.TabIndex = 8
        Me.cmdAppend.Text = "Append ->"
        Me.cmdAppend.UseVisualStyleBackColor = True
        '
        'cmdDeleteRow
        '
        Me.cmdDeleteRow.Image = CType(resources.GetObject("cmdDeleteRow.Image"), System.Drawing.Image)
        Me.cmdDeleteRow.Location = New System.Drawing.Point(411, 272)
        Me.cmdDeleteRow.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdDeleteRow.Name = "cmdDeleteRow"
        Me.cmdDeleteRow.Size = New System.Drawing.Size(32, 33)
        Me.cmdDeleteRow.TabIndex = 23
        Me.cmdDeleteRow.UseVisualStyleBackColor = True
        '
        'cmdMoveRowUp
        '
        Me.cmdMoveRowUp.Image = CType(resources.GetObject("cmdMoveRowUp.Image"), System.Drawing.Image)
        Me.cmdMoveRowUp.Location = New System.Drawing.Point(411, 309)
        Me.cmdMoveRowUp.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdMoveRowUp.Name = "cmdMoveRowUp"
        Me.cmdMoveRowUp.Size = New System.Drawing.Size(32, 33)
        Me.cmdMoveRowUp.TabIndex = 27
        Me.ToolTip1.SetToolTip(Me.cmdMoveRowUp, "Move Row Up")
        Me.cmdMoveRowUp.UseVisualStyleBackColor = True
        '
        'cmdMoveRowDown
        '
        Me.cmdMoveRowDown.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdMoveRowDown.Image = CType(resources.GetObject("cmdMoveRowDown.Image"), System.Drawing.Image)
        Me.cmdMoveRowDown.Location = New System.Drawing.Point(411, 346)
        Me.cmdMoveRowDown.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdMoveRowDown.Name = "cmdMoveRowDown"
        Me.cmdMoveRowDown.Size = New System.Drawing.Size(32, 33)
        Me.cmdMoveRowDown.TabIndex = 28
        Me.ToolTip1.SetToolTip(Me.cmdMoveRowDown, "Move Row Down")
        Me.cmdMoveRowDown.UseVisualStyleBackColor = True
        '
        'cmdSortABCtoggle
        '
        Me.cmdSortABCtoggle.Location = New System.Drawing.Point(64, 532)
        Me.cmdSortABCtoggle.Name = "cmdSortABCtoggle"
        Me.cmdSortABCtoggle.Size = New System.Drawing.Size(39, 23)
        Me.cmdSortABCtoggle.TabIndex = 29
        Me.cmdSortABCtoggle.Text = "ABC"
        Me.ToolTip1.SetToolTip(Me.cmdSortABCtoggle, "Sort in ABC order")
        Me.cmdSortABCtoggle.UseVisualStyleBackColor = True
        '
        'cboBarColor
        '
        Me.cboBarColor.FormattingEnabled = True
        Me.cboBarColor.Items.AddRange(New Object() {"Black", "Blue", "Red", "Green"})
        Me.cboBarColor.Location = New System.Drawing.Point(580, 29)
        Me.cboBarColor.Name = "cboBarColor"
        Me.cboBarColor.Size = New System.Drawing.Size(211, 21)
        Me.cboBarColor.TabIndex = 30
        Me.cboBarColor.Text = "Black"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(577, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Bar Color"
        '
        'txtBarThickness
        '
        Me.txtBarThickness.Location = New System.Drawing.Point(663, 57)
        Me.txtBarThickness.Name = "txtBarThickness"
        Me.txtBarThickness.ShortcutsEnabled = False
        Me.txtBarThickness.Size = New System.Drawing.Size(32, 20)
        Me.txtBarThickness.TabIndex = 32
        Me.txtBarThickness.Text = "5"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(582, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Bar Thickness"
        '
        'frmAbundHistDefinition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(853, 574)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtBarThickness)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboBarColor)
        Me.Controls.Add(Me.cmdSortABCtoggle)
        Me.Controls.Add(Me.cmdMoveRowDown)
        Me.Controls.Add(Me.cmdMoveRowUp)
        Me.Controls.Add(Me.cmdDeleteRow)
        Me.Controls.Add(Me.cmdAppend)
        Me.Controls.Add(Me.cmdLoadList)
        Me.Controls.Add(Me.cmdSaveList)
        Me.Controls.Add(Me.dgvBugsToPlot)
        Me.Controls.Add(Me.cmdSendToRight)
        Me.Controls.Add(Me.ListBox1)
        Me.Name = "frmAbundHistDefinition"
        Me.Text = "Abundance Histogram Definitions"
        CType(Me.dgvBugsToPlot, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmdSendToRight As System.Windows.Forms.Button
    Friend WithEvents dgvBugsToPlot As System.Windows.Forms.DataGridView
    Friend WithEvents cmdSaveList As System.Windows.Forms.Button
    Friend WithEvents cmdLoadList As System.Windows.Forms.Button
    Friend WithEvents cmdAppend As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteRow As System.Windows.Forms.Button
    Friend WithEvents cmdMoveRowUp As System.Windows.Forms.Button
    Friend WithEvents cmdMoveRowDown As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdSortABCtoggle As Button
    Friend WithEvents cboBarColor As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtBarThickness As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents colSpecies As DataGridViewTextBoxColumn
    Friend WithEvents colScale As DataGridViewTextBoxColumn
    Friend WithEvents colColor As DataGridViewTextBoxColumn
End Class
