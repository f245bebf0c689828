<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGridSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGridSettings))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdWidenColumn = New System.Windows.Forms.Button()
        Me.cmdNarrowColumn = New System.Windows.Forms.Button()
        Me.cmdShortenRow = New System.Windows.Forms.Button()
        Me.cmdTallerRow = New System.Windows.Forms.Button()
        Me.cmdIncreaseFontSize = New System.Windows.Forms.Button()
        Me.cmdDecreaseFontSize = New System.Windows.Forms.Button()
        Me.txtCountColWidth = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdFontStyle = New System.Windows.Forms.Button()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.txtNumRows = New System.Windows.Forms.TextBox()
        Me.cmdPlusRows = New System.Windows.Forms.Button()
        Me.cmdMinusRows = New System.Windows.Forms.Button()
        Me.chkBold = New System.Windows.Forms.CheckBox()
        Me.butOK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radioAbbrev = New System.Windows.Forms.RadioButton()
        Me.radioFullName = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(72, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Columns"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(104, 142)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 17)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Rows"
        '
        'cmdWidenColumn
        '
        Me.cmdWidenColumn.Image = CType(resources.GetObject("cmdWidenColumn.Image"), System.Drawing.Image)
        Me.cmdWidenColumn.Location = New System.Drawing.Point(151, 23)
        Me.cmdWidenColumn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdWidenColumn.Name = "cmdWidenColumn"
        Me.cmdWidenColumn.Size = New System.Drawing.Size(43, 42)
        Me.cmdWidenColumn.TabIndex = 4
        Me.cmdWidenColumn.UseVisualStyleBackColor = True
        '
        'cmdNarrowColumn
        '
        Me.cmdNarrowColumn.Image = CType(resources.GetObject("cmdNarrowColumn.Image"), System.Drawing.Image)
        Me.cmdNarrowColumn.Location = New System.Drawing.Point(213, 25)
        Me.cmdNarrowColumn.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdNarrowColumn.Name = "cmdNarrowColumn"
        Me.cmdNarrowColumn.Size = New System.Drawing.Size(43, 41)
        Me.cmdNarrowColumn.TabIndex = 5
        Me.cmdNarrowColumn.UseVisualStyleBackColor = True
        '
        'cmdShortenRow
        '
        Me.cmdShortenRow.Image = CType(resources.GetObject("cmdShortenRow.Image"), System.Drawing.Image)
        Me.cmdShortenRow.Location = New System.Drawing.Point(163, 130)
        Me.cmdShortenRow.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdShortenRow.Name = "cmdShortenRow"
        Me.cmdShortenRow.Size = New System.Drawing.Size(43, 41)
        Me.cmdShortenRow.TabIndex = 6
        Me.cmdShortenRow.UseVisualStyleBackColor = True
        '
        'cmdTallerRow
        '
        Me.cmdTallerRow.Image = CType(resources.GetObject("cmdTallerRow.Image"), System.Drawing.Image)
        Me.cmdTallerRow.Location = New System.Drawing.Point(225, 130)
        Me.cmdTallerRow.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdTallerRow.Name = "cmdTallerRow"
        Me.cmdTallerRow.Size = New System.Drawing.Size(43, 41)
        Me.cmdTallerRow.TabIndex = 7
        Me.cmdTallerRow.UseVisualStyleBackColor = True
        '
        'cmdIncreaseFontSize
        '
        Me.cmdIncreaseFontSize.Image = CType(resources.GetObject("cmdIncreaseFontSize.Image"), System.Drawing.Image)
        Me.cmdIncreaseFontSize.Location = New System.Drawing.Point(171, 234)
        Me.cmdIncreaseFontSize.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdIncreaseFontSize.Name = "cmdIncreaseFontSize"
        Me.cmdIncreaseFontSize.Size = New System.Drawing.Size(54, 45)
        Me.cmdIncreaseFontSize.TabIndex = 8
        Me.cmdIncreaseFontSize.UseVisualStyleBackColor = True
        '
        'cmdDecreaseFontSize
        '
        Me.cmdDecreaseFontSize.Image = CType(resources.GetObject("cmdDecreaseFontSize.Image"), System.Drawing.Image)
        Me.cmdDecreaseFontSize.Location = New System.Drawing.Point(231, 234)
        Me.cmdDecreaseFontSize.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdDecreaseFontSize.Name = "cmdDecreaseFontSize"
        Me.cmdDecreaseFontSize.Size = New System.Drawing.Size(48, 45)
        Me.cmdDecreaseFontSize.TabIndex = 9
        Me.cmdDecreaseFontSize.UseVisualStyleBackColor = True
        '
        'txtCountColWidth
        '
        Me.txtCountColWidth.Location = New System.Drawing.Point(215, 75)
        Me.txtCountColWidth.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtCountColWidth.Name = "txtCountColWidth"
        Me.txtCountColWidth.Size = New System.Drawing.Size(41, 22)
        Me.txtCountColWidth.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(60, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(147, 17)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Counts Column Width:"
        '
        'cmdFontStyle
        '
        Me.cmdFontStyle.Enabled = False
        Me.cmdFontStyle.Location = New System.Drawing.Point(172, 191)
        Me.cmdFontStyle.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdFontStyle.Name = "cmdFontStyle"
        Me.cmdFontStyle.Size = New System.Drawing.Size(96, 26)
        Me.cmdFontStyle.TabIndex = 12
        Me.cmdFontStyle.Text = "Font Style"
        Me.cmdFontStyle.UseVisualStyleBackColor = True
        Me.cmdFontStyle.Visible = False
        '
        'txtNumRows
        '
        Me.txtNumRows.Location = New System.Drawing.Point(61, 142)
        Me.txtNumRows.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtNumRows.Name = "txtNumRows"
        Me.txtNumRows.Size = New System.Drawing.Size(31, 22)
        Me.txtNumRows.TabIndex = 13
        Me.txtNumRows.Text = "20"
        '
        'cmdPlusRows
        '
        Me.cmdPlusRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPlusRows.Location = New System.Drawing.Point(29, 121)
        Me.cmdPlusRows.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdPlusRows.Name = "cmdPlusRows"
        Me.cmdPlusRows.Size = New System.Drawing.Size(27, 28)
        Me.cmdPlusRows.TabIndex = 14
        Me.cmdPlusRows.Text = "+"
        Me.cmdPlusRows.UseVisualStyleBackColor = True
        '
        'cmdMinusRows
        '
        Me.cmdMinusRows.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMinusRows.Location = New System.Drawing.Point(29, 153)
        Me.cmdMinusRows.Margin = New System.Windows.Forms.Padding(3, 0, 3, 2)
        Me.cmdMinusRows.Name = "cmdMinusRows"
        Me.cmdMinusRows.Size = New System.Drawing.Size(27, 28)
        Me.cmdMinusRows.TabIndex = 15
        Me.cmdMinusRows.Text = "-"
        Me.cmdMinusRows.UseVisualStyleBackColor = True
        '
        'chkBold
        '
        Me.chkBold.AutoSize = True
        Me.chkBold.Location = New System.Drawing.Point(61, 234)
        Me.chkBold.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkBold.Name = "chkBold"
        Me.chkBold.Size = New System.Drawing.Size(58, 21)
        Me.chkBold.TabIndex = 16
        Me.chkBold.Text = "Bold"
        Me.chkBold.UseVisualStyleBackColor = True
        '
        'butOK
        '
        Me.butOK.Location = New System.Drawing.Point(240, 380)
        Me.butOK.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.butOK.Name = "butOK"
        Me.butOK.Size = New System.Drawing.Size(75, 25)
        Me.butOK.TabIndex = 17
        Me.butOK.Text = "OK"
        Me.butOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radioAbbrev)
        Me.GroupBox1.Controls.Add(Me.radioFullName)
        Me.GroupBox1.Location = New System.Drawing.Point(23, 292)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.GroupBox1.Size = New System.Drawing.Size(297, 68)
        Me.GroupBox1.TabIndex = 18
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Show Taxa As..."
        '
        'radioAbbrev
        '
        Me.radioAbbrev.AutoSize = True
        Me.radioAbbrev.Checked = True
        Me.radioAbbrev.Location = New System.Drawing.Point(148, 30)
        Me.radioAbbrev.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.radioAbbrev.Name = "radioAbbrev"
        Me.radioAbbrev.Size = New System.Drawing.Size(108, 21)
        Me.radioAbbrev.TabIndex = 1
        Me.radioAbbrev.TabStop = True
        Me.radioAbbrev.Text = "Abbreviation"
        Me.radioAbbrev.UseVisualStyleBackColor = True
        '
        'radioFullName
        '
        Me.radioFullName.AutoSize = True
        Me.radioFullName.Location = New System.Drawing.Point(15, 30)
        Me.radioFullName.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.radioFullName.Name = "radioFullName"
        Me.radioFullName.Size = New System.Drawing.Size(92, 21)
        Me.radioFullName.TabIndex = 0
        Me.radioFullName.Text = "Full Name"
        Me.radioFullName.UseVisualStyleBackColor = True
        '
        'frmGridSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(325, 425)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.butOK)
        Me.Controls.Add(Me.chkBold)
        Me.Controls.Add(Me.cmdMinusRows)
        Me.Controls.Add(Me.cmdPlusRows)
        Me.Controls.Add(Me.txtNumRows)
        Me.Controls.Add(Me.cmdFontStyle)
        Me.Controls.Add(Me.txtCountColWidth)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmdDecreaseFontSize)
        Me.Controls.Add(Me.cmdIncreaseFontSize)
        Me.Controls.Add(Me.cmdTallerRow)
        Me.Controls.Add(Me.cmdShortenRow)
        Me.Controls.Add(Me.cmdNarrowColumn)
        Me.Controls.Add(Me.cmdWidenColumn)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "frmGridSettings"
        Me.Text = "Grid Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdWidenColumn As System.Windows.Forms.Button
    Friend WithEvents cmdNarrowColumn As System.Windows.Forms.Button
    Friend WithEvents cmdShortenRow As System.Windows.Forms.Button
    Friend WithEvents cmdTallerRow As System.Windows.Forms.Button
    Friend WithEvents cmdIncreaseFontSize As System.Windows.Forms.Button
    Friend WithEvents cmdDecreaseFontSize As System.Windows.Forms.Button
    Friend WithEvents txtCountColWidth As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdFontStyle As System.Windows.Forms.Button
    Friend WithEvents FontDialog1 As System.Windows.Forms.FontDialog
    Friend WithEvents txtNumRows As System.Windows.Forms.TextBox
    Friend WithEvents cmdPlusRows As System.Windows.Forms.Button
    Friend WithEvents cmdMinusRows As System.Windows.Forms.Button
    Friend WithEvents chkBold As System.Windows.Forms.CheckBox
    Friend WithEvents butOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radioAbbrev As System.Windows.Forms.RadioButton
    Friend WithEvents radioFullName As System.Windows.Forms.RadioButton
End Class
