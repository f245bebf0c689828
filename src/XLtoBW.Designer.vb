<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class XLtoBW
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(XLtoBW))
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.cmdOpenXL = New System.Windows.Forms.Button
        Me.Frame3 = New System.Windows.Forms.GroupBox
        Me.optSymbols = New System.Windows.Forms.RadioButton
        Me.optNumbers = New System.Windows.Forms.RadioButton
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me.cmdAutoTaxa = New System.Windows.Forms.Button
        Me.txtNumTaxa = New System.Windows.Forms.TextBox
        Me.txtTaxaColumn = New System.Windows.Forms.TextBox
        Me.txtTaxaRow = New System.Windows.Forms.TextBox
        Me.lstTaxaSorted = New System.Windows.Forms.ComboBox
        Me.lstTaxa = New System.Windows.Forms.ComboBox
        Me.cmdShowTaxa = New System.Windows.Forms.Button
        Me.lblTaxaInRow = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.radDualDepths = New System.Windows.Forms.RadioButton
        Me.radSingleDepth = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdAutoNumSamp = New System.Windows.Forms.Button
        Me.lstSampId = New System.Windows.Forms.ComboBox
        Me.cmdShowSampIDs = New System.Windows.Forms.Button
        Me.txtNumSamp = New System.Windows.Forms.TextBox
        Me.txtSampIDRow = New System.Windows.Forms.TextBox
        Me.txtSampIDColumn = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdViewBWSource = New System.Windows.Forms.Button
        Me.cmdDoIt = New System.Windows.Forms.Button
        Me.lblWorkingOn = New System.Windows.Forms.Label
        Me.cmdQuit = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboOtherField8 = New System.Windows.Forms.ComboBox
        Me.cboOtherField7 = New System.Windows.Forms.ComboBox
        Me.cboOtherField5 = New System.Windows.Forms.ComboBox
        Me.cboOtherField6 = New System.Windows.Forms.ComboBox
        Me.cboOtherField4 = New System.Windows.Forms.ComboBox
        Me.cboOtherField3 = New System.Windows.Forms.ComboBox
        Me.cboOtherField2 = New System.Windows.Forms.ComboBox
        Me.cboOtherField1 = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdDefineSymbols = New System.Windows.Forms.Button
        Me.lblUsing = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Frame3.SuspendLayout()
        Me.Frame1.SuspendLayout()
        Me.Frame2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmdOpenXL
        '
        Me.cmdOpenXL.Location = New System.Drawing.Point(52, 35)
        Me.cmdOpenXL.Name = "cmdOpenXL"
        Me.cmdOpenXL.Size = New System.Drawing.Size(159, 49)
        Me.cmdOpenXL.TabIndex = 1
        Me.cmdOpenXL.Text = "Open XL File"
        Me.cmdOpenXL.UseVisualStyleBackColor = True
        '
        'Frame3
        '
        Me.Frame3.BackColor = System.Drawing.SystemColors.Control
        Me.Frame3.Controls.Add(Me.optSymbols)
        Me.Frame3.Controls.Add(Me.optNumbers)
        Me.Frame3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame3.Location = New System.Drawing.Point(252, 35)
        Me.Frame3.Name = "Frame3"
        Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame3.Size = New System.Drawing.Size(261, 115)
        Me.Frame3.TabIndex = 36
        Me.Frame3.TabStop = False
        Me.Frame3.Text = "Symbols or Numbers?"
        '
        'optSymbols
        '
        Me.optSymbols.AutoSize = True
        Me.optSymbols.Location = New System.Drawing.Point(20, 68)
        Me.optSymbols.Name = "optSymbols"
        Me.optSymbols.Size = New System.Drawing.Size(211, 22)
        Me.optSymbols.TabIndex = 32
        Me.optSymbols.TabStop = True
        Me.optSymbols.Text = "Symbols (R for Rare, etc.)"
        Me.optSymbols.UseVisualStyleBackColor = True
        '
        'optNumbers
        '
        Me.optNumbers.AutoSize = True
        Me.optNumbers.Checked = True
        Me.optNumbers.Location = New System.Drawing.Point(20, 35)
        Me.optNumbers.Name = "optNumbers"
        Me.optNumbers.Size = New System.Drawing.Size(96, 22)
        Me.optNumbers.TabIndex = 31
        Me.optNumbers.TabStop = True
        Me.optNumbers.Text = "Numbers"
        Me.optNumbers.UseVisualStyleBackColor = True
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.cmdAutoTaxa)
        Me.Frame1.Controls.Add(Me.txtNumTaxa)
        Me.Frame1.Controls.Add(Me.txtTaxaColumn)
        Me.Frame1.Controls.Add(Me.txtTaxaRow)
        Me.Frame1.Controls.Add(Me.lstTaxaSorted)
        Me.Frame1.Controls.Add(Me.lstTaxa)
        Me.Frame1.Controls.Add(Me.cmdShowTaxa)
        Me.Frame1.Controls.Add(Me.lblTaxaInRow)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(93, 172)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(564, 415)
        Me.Frame1.TabIndex = 37
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Taxa"
        '
        'cmdAutoTaxa
        '
        Me.cmdAutoTaxa.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAutoTaxa.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAutoTaxa.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAutoTaxa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAutoTaxa.Location = New System.Drawing.Point(408, 140)
        Me.cmdAutoTaxa.Name = "cmdAutoTaxa"
        Me.cmdAutoTaxa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAutoTaxa.Size = New System.Drawing.Size(76, 43)
        Me.cmdAutoTaxa.TabIndex = 23
        Me.cmdAutoTaxa.Text = "Auto"
        Me.cmdAutoTaxa.UseVisualStyleBackColor = False
        Me.cmdAutoTaxa.Visible = False
        '
        'txtNumTaxa
        '
        Me.txtNumTaxa.AcceptsReturn = True
        Me.txtNumTaxa.BackColor = System.Drawing.SystemColors.Menu
        Me.txtNumTaxa.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNumTaxa.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumTaxa.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumTaxa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumTaxa.Location = New System.Drawing.Point(303, 137)
        Me.txtNumTaxa.MaxLength = 0
        Me.txtNumTaxa.Name = "txtNumTaxa"
        Me.txtNumTaxa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNumTaxa.Size = New System.Drawing.Size(69, 19)
        Me.txtNumTaxa.TabIndex = 15
        '
        'txtTaxaColumn
        '
        Me.txtTaxaColumn.AcceptsReturn = True
        Me.txtTaxaColumn.BackColor = System.Drawing.SystemColors.Window
        Me.txtTaxaColumn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTaxaColumn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaColumn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTaxaColumn.Location = New System.Drawing.Point(303, 88)
        Me.txtTaxaColumn.MaxLength = 0
        Me.txtTaxaColumn.Name = "txtTaxaColumn"
        Me.txtTaxaColumn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTaxaColumn.Size = New System.Drawing.Size(70, 26)
        Me.txtTaxaColumn.TabIndex = 14
        '
        'txtTaxaRow
        '
        Me.txtTaxaRow.AcceptsReturn = True
        Me.txtTaxaRow.BackColor = System.Drawing.SystemColors.Window
        Me.txtTaxaRow.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTaxaRow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxaRow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTaxaRow.Location = New System.Drawing.Point(303, 37)
        Me.txtTaxaRow.MaxLength = 0
        Me.txtTaxaRow.Name = "txtTaxaRow"
        Me.txtTaxaRow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTaxaRow.Size = New System.Drawing.Size(70, 26)
        Me.txtTaxaRow.TabIndex = 13
        '
        'lstTaxaSorted
        '
        Me.lstTaxaSorted.BackColor = System.Drawing.SystemColors.Window
        Me.lstTaxaSorted.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstTaxaSorted.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTaxaSorted.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstTaxaSorted.Location = New System.Drawing.Point(289, 290)
        Me.lstTaxaSorted.Name = "lstTaxaSorted"
        Me.lstTaxaSorted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstTaxaSorted.Size = New System.Drawing.Size(250, 26)
        Me.lstTaxaSorted.Sorted = True
        Me.lstTaxaSorted.TabIndex = 12
        Me.lstTaxaSorted.Text = "sorted taxa list"
        Me.lstTaxaSorted.Visible = False
        '
        'lstTaxa
        '
        Me.lstTaxa.BackColor = System.Drawing.SystemColors.Window
        Me.lstTaxa.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstTaxa.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTaxa.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstTaxa.Location = New System.Drawing.Point(23, 290)
        Me.lstTaxa.Name = "lstTaxa"
        Me.lstTaxa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstTaxa.Size = New System.Drawing.Size(260, 27)
        Me.lstTaxa.TabIndex = 11
        Me.lstTaxa.Visible = False
        '
        'cmdShowTaxa
        '
        Me.cmdShowTaxa.BackColor = System.Drawing.SystemColors.Control
        Me.cmdShowTaxa.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdShowTaxa.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowTaxa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdShowTaxa.Location = New System.Drawing.Point(112, 212)
        Me.cmdShowTaxa.Name = "cmdShowTaxa"
        Me.cmdShowTaxa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdShowTaxa.Size = New System.Drawing.Size(273, 40)
        Me.cmdShowTaxa.TabIndex = 10
        Me.cmdShowTaxa.Text = "Generate Taxa List"
        Me.cmdShowTaxa.UseVisualStyleBackColor = False
        '
        'lblTaxaInRow
        '
        Me.lblTaxaInRow.BackColor = System.Drawing.SystemColors.Control
        Me.lblTaxaInRow.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTaxaInRow.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxaInRow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTaxaInRow.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTaxaInRow.Location = New System.Drawing.Point(68, 37)
        Me.lblTaxaInRow.Name = "lblTaxaInRow"
        Me.lblTaxaInRow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTaxaInRow.Size = New System.Drawing.Size(228, 28)
        Me.lblTaxaInRow.TabIndex = 21
        Me.lblTaxaInRow.Text = "Taxa are in Row:"
        Me.lblTaxaInRow.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label5.Location = New System.Drawing.Point(112, 137)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(188, 31)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Number of taxa:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label1.Location = New System.Drawing.Point(26, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(274, 31)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Taxa begin in Column:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.radDualDepths)
        Me.Frame2.Controls.Add(Me.radSingleDepth)
        Me.Frame2.Controls.Add(Me.Label3)
        Me.Frame2.Controls.Add(Me.Label6)
        Me.Frame2.Controls.Add(Me.cmdAutoNumSamp)
        Me.Frame2.Controls.Add(Me.lstSampId)
        Me.Frame2.Controls.Add(Me.cmdShowSampIDs)
        Me.Frame2.Controls.Add(Me.txtNumSamp)
        Me.Frame2.Controls.Add(Me.txtSampIDRow)
        Me.Frame2.Controls.Add(Me.txtSampIDColumn)
        Me.Frame2.Controls.Add(Me.Label4)
        Me.Frame2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(770, 177)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(441, 415)
        Me.Frame2.TabIndex = 38
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Samples"
        '
        'radDualDepths
        '
        Me.radDualDepths.AutoSize = True
        Me.radDualDepths.Location = New System.Drawing.Point(232, 54)
        Me.radDualDepths.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.radDualDepths.Name = "radDualDepths"
        Me.radDualDepths.Size = New System.Drawing.Size(150, 28)
        Me.radDualDepths.TabIndex = 28
        Me.radDualDepths.Text = "Dual Depths"
        Me.radDualDepths.UseVisualStyleBackColor = True
        '
        'radSingleDepth
        '
        Me.radSingleDepth.AutoSize = True
        Me.radSingleDepth.Checked = True
        Me.radSingleDepth.Location = New System.Drawing.Point(32, 54)
        Me.radSingleDepth.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.radSingleDepth.Name = "radSingleDepth"
        Me.radSingleDepth.Size = New System.Drawing.Size(155, 28)
        Me.radSingleDepth.TabIndex = 27
        Me.radSingleDepth.TabStop = True
        Me.radSingleDepth.Text = "Single Depth"
        Me.radSingleDepth.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(52, 151)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(232, 24)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Samples begin on Row:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(52, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(234, 24)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Samples are in Column:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdAutoNumSamp
        '
        Me.cmdAutoNumSamp.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAutoNumSamp.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAutoNumSamp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAutoNumSamp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAutoNumSamp.Location = New System.Drawing.Point(362, 205)
        Me.cmdAutoNumSamp.Name = "cmdAutoNumSamp"
        Me.cmdAutoNumSamp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAutoNumSamp.Size = New System.Drawing.Size(60, 43)
        Me.cmdAutoNumSamp.TabIndex = 24
        Me.cmdAutoNumSamp.Text = "Auto"
        Me.cmdAutoNumSamp.UseVisualStyleBackColor = False
        Me.cmdAutoNumSamp.Visible = False
        '
        'lstSampId
        '
        Me.lstSampId.BackColor = System.Drawing.SystemColors.Window
        Me.lstSampId.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstSampId.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSampId.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstSampId.Location = New System.Drawing.Point(124, 355)
        Me.lstSampId.Name = "lstSampId"
        Me.lstSampId.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstSampId.Size = New System.Drawing.Size(181, 26)
        Me.lstSampId.TabIndex = 20
        Me.lstSampId.Visible = False
        '
        'cmdShowSampIDs
        '
        Me.cmdShowSampIDs.BackColor = System.Drawing.SystemColors.Control
        Me.cmdShowSampIDs.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdShowSampIDs.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowSampIDs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdShowSampIDs.Location = New System.Drawing.Point(69, 277)
        Me.cmdShowSampIDs.Name = "cmdShowSampIDs"
        Me.cmdShowSampIDs.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdShowSampIDs.Size = New System.Drawing.Size(306, 40)
        Me.cmdShowSampIDs.TabIndex = 19
        Me.cmdShowSampIDs.Text = "Generate Sample List"
        Me.cmdShowSampIDs.UseVisualStyleBackColor = False
        '
        'txtNumSamp
        '
        Me.txtNumSamp.AcceptsReturn = True
        Me.txtNumSamp.BackColor = System.Drawing.SystemColors.Menu
        Me.txtNumSamp.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNumSamp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNumSamp.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumSamp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNumSamp.Location = New System.Drawing.Point(284, 205)
        Me.txtNumSamp.MaxLength = 0
        Me.txtNumSamp.Name = "txtNumSamp"
        Me.txtNumSamp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNumSamp.Size = New System.Drawing.Size(69, 19)
        Me.txtNumSamp.TabIndex = 18
        '
        'txtSampIDRow
        '
        Me.txtSampIDRow.AcceptsReturn = True
        Me.txtSampIDRow.BackColor = System.Drawing.SystemColors.Window
        Me.txtSampIDRow.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSampIDRow.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSampIDRow.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSampIDRow.Location = New System.Drawing.Point(304, 152)
        Me.txtSampIDRow.MaxLength = 0
        Me.txtSampIDRow.Name = "txtSampIDRow"
        Me.txtSampIDRow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSampIDRow.Size = New System.Drawing.Size(70, 26)
        Me.txtSampIDRow.TabIndex = 17
        '
        'txtSampIDColumn
        '
        Me.txtSampIDColumn.AcceptsReturn = True
        Me.txtSampIDColumn.BackColor = System.Drawing.SystemColors.Window
        Me.txtSampIDColumn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSampIDColumn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSampIDColumn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSampIDColumn.Location = New System.Drawing.Point(304, 105)
        Me.txtSampIDColumn.MaxLength = 0
        Me.txtSampIDColumn.Name = "txtSampIDColumn"
        Me.txtSampIDColumn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSampIDColumn.Size = New System.Drawing.Size(70, 26)
        Me.txtSampIDColumn.TabIndex = 16
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label4.Location = New System.Drawing.Point(27, 205)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(244, 31)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Number of Samples:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdViewBWSource
        '
        Me.cmdViewBWSource.BackColor = System.Drawing.SystemColors.Control
        Me.cmdViewBWSource.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdViewBWSource.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdViewBWSource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdViewBWSource.Image = CType(resources.GetObject("cmdViewBWSource.Image"), System.Drawing.Image)
        Me.cmdViewBWSource.Location = New System.Drawing.Point(847, 649)
        Me.cmdViewBWSource.Name = "cmdViewBWSource"
        Me.cmdViewBWSource.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdViewBWSource.Size = New System.Drawing.Size(48, 52)
        Me.cmdViewBWSource.TabIndex = 42
        Me.cmdViewBWSource.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdViewBWSource.UseVisualStyleBackColor = False
        '
        'cmdDoIt
        '
        Me.cmdDoIt.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDoIt.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDoIt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoIt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDoIt.Location = New System.Drawing.Point(199, 653)
        Me.cmdDoIt.Name = "cmdDoIt"
        Me.cmdDoIt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDoIt.Size = New System.Drawing.Size(312, 62)
        Me.cmdDoIt.TabIndex = 40
        Me.cmdDoIt.Text = "Convert to BugWin Format"
        Me.cmdDoIt.UseVisualStyleBackColor = False
        '
        'lblWorkingOn
        '
        Me.lblWorkingOn.BackColor = System.Drawing.SystemColors.Control
        Me.lblWorkingOn.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWorkingOn.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkingOn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWorkingOn.Location = New System.Drawing.Point(550, 665)
        Me.lblWorkingOn.Name = "lblWorkingOn"
        Me.lblWorkingOn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWorkingOn.Size = New System.Drawing.Size(200, 28)
        Me.lblWorkingOn.TabIndex = 41
        Me.lblWorkingOn.Text = "Working On:"
        '
        'cmdQuit
        '
        Me.cmdQuit.Location = New System.Drawing.Point(1414, 665)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.Size = New System.Drawing.Size(128, 55)
        Me.cmdQuit.TabIndex = 39
        Me.cmdQuit.Text = "Quit"
        Me.cmdQuit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboOtherField8)
        Me.GroupBox1.Controls.Add(Me.cboOtherField7)
        Me.GroupBox1.Controls.Add(Me.cboOtherField5)
        Me.GroupBox1.Controls.Add(Me.cboOtherField6)
        Me.GroupBox1.Controls.Add(Me.cboOtherField4)
        Me.GroupBox1.Controls.Add(Me.cboOtherField3)
        Me.GroupBox1.Controls.Add(Me.cboOtherField2)
        Me.GroupBox1.Controls.Add(Me.cboOtherField1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(1298, 157)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(412, 477)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Other Fields"
        '
        'cboOtherField8
        '
        Me.cboOtherField8.FormattingEnabled = True
        Me.cboOtherField8.Location = New System.Drawing.Point(45, 397)
        Me.cboOtherField8.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboOtherField8.Name = "cboOtherField8"
        Me.cboOtherField8.Size = New System.Drawing.Size(308, 33)
        Me.cboOtherField8.TabIndex = 12
        '
        'cboOtherField7
        '
        Me.cboOtherField7.FormattingEnabled = True
        Me.cboOtherField7.Location = New System.Drawing.Point(45, 351)
        Me.cboOtherField7.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboOtherField7.Name = "cboOtherField7"
        Me.cboOtherField7.Size = New System.Drawing.Size(308, 33)
        Me.cboOtherField7.TabIndex = 11
        '
        'cboOtherField5
        '
        Me.cboOtherField5.FormattingEnabled = True
        Me.cboOtherField5.Location = New System.Drawing.Point(45, 258)
        Me.cboOtherField5.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboOtherField5.Name = "cboOtherField5"
        Me.cboOtherField5.Size = New System.Drawing.Size(308, 33)
        Me.cboOtherField5.TabIndex = 10
        '
        'cboOtherField6
        '
        Me.cboOtherField6.FormattingEnabled = True
        Me.cboOtherField6.Location = New System.Drawing.Point(45, 305)
        Me.cboOtherField6.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboOtherField6.Name = "cboOtherField6"
        Me.cboOtherField6.Size = New System.Drawing.Size(308, 33)
        Me.cboOtherField6.TabIndex = 9
        '
        'cboOtherField4
        '
        Me.cboOtherField4.FormattingEnabled = True
        Me.cboOtherField4.Location = New System.Drawing.Point(45, 212)
        Me.cboOtherField4.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboOtherField4.Name = "cboOtherField4"
        Me.cboOtherField4.Size = New System.Drawing.Size(308, 33)
        Me.cboOtherField4.TabIndex = 8
        '
        'cboOtherField3
        '
        Me.cboOtherField3.FormattingEnabled = True
        Me.cboOtherField3.Location = New System.Drawing.Point(45, 166)
        Me.cboOtherField3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboOtherField3.Name = "cboOtherField3"
        Me.cboOtherField3.Size = New System.Drawing.Size(308, 33)
        Me.cboOtherField3.TabIndex = 7
        '
        'cboOtherField2
        '
        Me.cboOtherField2.FormattingEnabled = True
        Me.cboOtherField2.Location = New System.Drawing.Point(45, 120)
        Me.cboOtherField2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboOtherField2.Name = "cboOtherField2"
        Me.cboOtherField2.Size = New System.Drawing.Size(308, 33)
        Me.cboOtherField2.TabIndex = 6
        '
        'cboOtherField1
        '
        Me.cboOtherField1.FormattingEnabled = True
        Me.cboOtherField1.Location = New System.Drawing.Point(45, 74)
        Me.cboOtherField1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.cboOtherField1.Name = "cboOtherField1"
        Me.cboOtherField1.Size = New System.Drawing.Size(308, 33)
        Me.cboOtherField1.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(0, 28)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(404, 22)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Choose other columns to import into BugWin"
        '
        'cmdDefineSymbols
        '
        Me.cmdDefineSymbols.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDefineSymbols.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDefineSymbols.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDefineSymbols.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDefineSymbols.Location = New System.Drawing.Point(882, 92)
        Me.cmdDefineSymbols.Name = "cmdDefineSymbols"
        Me.cmdDefineSymbols.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDefineSymbols.Size = New System.Drawing.Size(159, 58)
        Me.cmdDefineSymbols.TabIndex = 44
        Me.cmdDefineSymbols.Text = "Symbol Definitions"
        Me.cmdDefineSymbols.UseVisualStyleBackColor = False
        '
        'lblUsing
        '
        Me.lblUsing.BackColor = System.Drawing.SystemColors.Control
        Me.lblUsing.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUsing.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUsing.Location = New System.Drawing.Point(849, 57)
        Me.lblUsing.Name = "lblUsing"
        Me.lblUsing.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUsing.Size = New System.Drawing.Size(342, 29)
        Me.lblUsing.TabIndex = 45
        Me.lblUsing.Text = "Using:  " & BugWinDir & "\XLtoBW definitions.txt"
        '
        'XLtoBW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1754, 798)
        Me.Controls.Add(Me.cmdDefineSymbols)
        Me.Controls.Add(Me.lblUsing)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdViewBWSource)
        Me.Controls.Add(Me.cmdDoIt)
        Me.Controls.Add(Me.lblWorkingOn)
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.Frame3)
        Me.Controls.Add(Me.cmdOpenXL)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "XLtoBW"
        Me.Text = "XLtoBW"
        Me.Frame3.ResumeLayout(False)
        Me.Frame3.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdOpenXL As System.Windows.Forms.Button
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents optSymbols As System.Windows.Forms.RadioButton
    Friend WithEvents optNumbers As System.Windows.Forms.RadioButton
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdAutoTaxa As System.Windows.Forms.Button
    Public WithEvents txtNumTaxa As System.Windows.Forms.TextBox
    Public WithEvents txtTaxaColumn As System.Windows.Forms.TextBox
    Public WithEvents txtTaxaRow As System.Windows.Forms.TextBox
    Public WithEvents lstTaxaSorted As System.Windows.Forms.ComboBox
    Public WithEvents lstTaxa As System.Windows.Forms.ComboBox
    Public WithEvents cmdShowTaxa As System.Windows.Forms.Button
    Public WithEvents lblTaxaInRow As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents radDualDepths As System.Windows.Forms.RadioButton
    Friend WithEvents radSingleDepth As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents cmdAutoNumSamp As System.Windows.Forms.Button
    Public WithEvents lstSampId As System.Windows.Forms.ComboBox
    Public WithEvents cmdShowSampIDs As System.Windows.Forms.Button
    Public WithEvents txtNumSamp As System.Windows.Forms.TextBox
    Public WithEvents txtSampIDRow As System.Windows.Forms.TextBox
    Public WithEvents txtSampIDColumn As System.Windows.Forms.TextBox
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents cmdViewBWSource As System.Windows.Forms.Button
    Public WithEvents cmdDoIt As System.Windows.Forms.Button
    Public WithEvents lblWorkingOn As System.Windows.Forms.Label
    Friend WithEvents cmdQuit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents cmdDefineSymbols As System.Windows.Forms.Button
    Public WithEvents lblUsing As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cboOtherField1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOtherField2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOtherField8 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOtherField7 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOtherField5 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOtherField6 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOtherField4 As System.Windows.Forms.ComboBox
    Friend WithEvents cboOtherField3 As System.Windows.Forms.ComboBox
End Class
