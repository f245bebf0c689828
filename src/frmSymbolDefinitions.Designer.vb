<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSymbolDefinitions
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents cmdHide As System.Windows.Forms.Button
	Public WithEvents _txtSymbol_7 As System.Windows.Forms.TextBox
	Public WithEvents _txtDescription_7 As System.Windows.Forms.TextBox
	Public WithEvents _txtNumeric_7 As System.Windows.Forms.TextBox
	Public WithEvents _txtSymbol_8 As System.Windows.Forms.TextBox
	Public WithEvents _txtDescription_8 As System.Windows.Forms.TextBox
	Public WithEvents _txtNumeric_8 As System.Windows.Forms.TextBox
	Public WithEvents _txtSymbol_9 As System.Windows.Forms.TextBox
	Public WithEvents _txtDescription_9 As System.Windows.Forms.TextBox
	Public WithEvents _txtNumeric_9 As System.Windows.Forms.TextBox
	Public WithEvents _txtSymbol_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtDescription_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtNumeric_0 As System.Windows.Forms.TextBox
	Public WithEvents _txtSymbol_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtDescription_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtNumeric_1 As System.Windows.Forms.TextBox
	Public WithEvents _txtSymbol_2 As System.Windows.Forms.TextBox
	Public WithEvents _txtDescription_2 As System.Windows.Forms.TextBox
	Public WithEvents _txtNumeric_2 As System.Windows.Forms.TextBox
	Public WithEvents _txtSymbol_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtDescription_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtNumeric_3 As System.Windows.Forms.TextBox
	Public WithEvents _txtSymbol_4 As System.Windows.Forms.TextBox
	Public WithEvents _txtDescription_4 As System.Windows.Forms.TextBox
	Public WithEvents _txtNumeric_4 As System.Windows.Forms.TextBox
	Public WithEvents _txtSymbol_5 As System.Windows.Forms.TextBox
	Public WithEvents _txtDescription_5 As System.Windows.Forms.TextBox
	Public WithEvents _txtNumeric_5 As System.Windows.Forms.TextBox
	Public WithEvents _txtSymbol_6 As System.Windows.Forms.TextBox
	Public WithEvents _txtDescription_6 As System.Windows.Forms.TextBox
	Public WithEvents _txtNumeric_6 As System.Windows.Forms.TextBox
	Public WithEvents cmdSaveAs As System.Windows.Forms.Button
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.cmdHide = New System.Windows.Forms.Button
		Me._txtSymbol_7 = New System.Windows.Forms.TextBox
		Me._txtDescription_7 = New System.Windows.Forms.TextBox
		Me._txtNumeric_7 = New System.Windows.Forms.TextBox
		Me._txtSymbol_8 = New System.Windows.Forms.TextBox
		Me._txtDescription_8 = New System.Windows.Forms.TextBox
		Me._txtNumeric_8 = New System.Windows.Forms.TextBox
		Me._txtSymbol_9 = New System.Windows.Forms.TextBox
		Me._txtDescription_9 = New System.Windows.Forms.TextBox
		Me._txtNumeric_9 = New System.Windows.Forms.TextBox
		Me._txtSymbol_0 = New System.Windows.Forms.TextBox
		Me._txtDescription_0 = New System.Windows.Forms.TextBox
		Me._txtNumeric_0 = New System.Windows.Forms.TextBox
		Me._txtSymbol_1 = New System.Windows.Forms.TextBox
		Me._txtDescription_1 = New System.Windows.Forms.TextBox
		Me._txtNumeric_1 = New System.Windows.Forms.TextBox
		Me._txtSymbol_2 = New System.Windows.Forms.TextBox
		Me._txtDescription_2 = New System.Windows.Forms.TextBox
		Me._txtNumeric_2 = New System.Windows.Forms.TextBox
		Me._txtSymbol_3 = New System.Windows.Forms.TextBox
		Me._txtDescription_3 = New System.Windows.Forms.TextBox
		Me._txtNumeric_3 = New System.Windows.Forms.TextBox
		Me._txtSymbol_4 = New System.Windows.Forms.TextBox
		Me._txtDescription_4 = New System.Windows.Forms.TextBox
		Me._txtNumeric_4 = New System.Windows.Forms.TextBox
		Me._txtSymbol_5 = New System.Windows.Forms.TextBox
		Me._txtDescription_5 = New System.Windows.Forms.TextBox
		Me._txtNumeric_5 = New System.Windows.Forms.TextBox
		Me._txtSymbol_6 = New System.Windows.Forms.TextBox
		Me._txtDescription_6 = New System.Windows.Forms.TextBox
		Me._txtNumeric_6 = New System.Windows.Forms.TextBox
		Me.cmdSaveAs = New System.Windows.Forms.Button
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.cmdHide.BackColor = System.Drawing.SystemColors.Control
		Me.cmdHide.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdHide.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdHide.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdHide.Location = New System.Drawing.Point(208, 282)
		Me.cmdHide.Margin = New System.Windows.Forms.Padding(2)
		Me.cmdHide.Name = "cmdHide"
		Me.cmdHide.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdHide.Size = New System.Drawing.Size(50, 22)
		Me.cmdHide.TabIndex = 148
		Me.cmdHide.Text = "Close"
		Me.cmdHide.UseVisualStyleBackColor = False
		Me._txtSymbol_7.AcceptsReturn = True
		Me._txtSymbol_7.BackColor = System.Drawing.SystemColors.Window
		Me._txtSymbol_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtSymbol_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtSymbol_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtSymbol_7.Location = New System.Drawing.Point(28, 191)
		Me._txtSymbol_7.Margin = New System.Windows.Forms.Padding(2)
		Me._txtSymbol_7.MaxLength = 0
		Me._txtSymbol_7.Name = "_txtSymbol_7"
		Me._txtSymbol_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtSymbol_7.Size = New System.Drawing.Size(25, 20)
		Me._txtSymbol_7.TabIndex = 135
		Me._txtDescription_7.AcceptsReturn = True
		Me._txtDescription_7.BackColor = System.Drawing.SystemColors.Window
		Me._txtDescription_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtDescription_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtDescription_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtDescription_7.Location = New System.Drawing.Point(73, 191)
		Me._txtDescription_7.Margin = New System.Windows.Forms.Padding(2)
		Me._txtDescription_7.MaxLength = 0
		Me._txtDescription_7.Name = "_txtDescription_7"
		Me._txtDescription_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtDescription_7.Size = New System.Drawing.Size(115, 20)
		Me._txtDescription_7.TabIndex = 136
		Me._txtNumeric_7.AcceptsReturn = True
		Me._txtNumeric_7.BackColor = System.Drawing.SystemColors.Window
		Me._txtNumeric_7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtNumeric_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtNumeric_7.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtNumeric_7.Location = New System.Drawing.Point(204, 191)
		Me._txtNumeric_7.Margin = New System.Windows.Forms.Padding(2)
		Me._txtNumeric_7.MaxLength = 0
		Me._txtNumeric_7.Name = "_txtNumeric_7"
		Me._txtNumeric_7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtNumeric_7.Size = New System.Drawing.Size(40, 20)
		Me._txtNumeric_7.TabIndex = 137
		Me._txtSymbol_8.AcceptsReturn = True
		Me._txtSymbol_8.BackColor = System.Drawing.SystemColors.Window
		Me._txtSymbol_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtSymbol_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtSymbol_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtSymbol_8.Location = New System.Drawing.Point(28, 211)
		Me._txtSymbol_8.Margin = New System.Windows.Forms.Padding(2)
		Me._txtSymbol_8.MaxLength = 0
		Me._txtSymbol_8.Name = "_txtSymbol_8"
		Me._txtSymbol_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtSymbol_8.Size = New System.Drawing.Size(25, 20)
		Me._txtSymbol_8.TabIndex = 138
		Me._txtDescription_8.AcceptsReturn = True
		Me._txtDescription_8.BackColor = System.Drawing.SystemColors.Window
		Me._txtDescription_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtDescription_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtDescription_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtDescription_8.Location = New System.Drawing.Point(73, 211)
		Me._txtDescription_8.Margin = New System.Windows.Forms.Padding(2)
		Me._txtDescription_8.MaxLength = 0
		Me._txtDescription_8.Name = "_txtDescription_8"
		Me._txtDescription_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtDescription_8.Size = New System.Drawing.Size(115, 20)
		Me._txtDescription_8.TabIndex = 139
		Me._txtNumeric_8.AcceptsReturn = True
		Me._txtNumeric_8.BackColor = System.Drawing.SystemColors.Window
		Me._txtNumeric_8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtNumeric_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtNumeric_8.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtNumeric_8.Location = New System.Drawing.Point(204, 211)
		Me._txtNumeric_8.Margin = New System.Windows.Forms.Padding(2)
		Me._txtNumeric_8.MaxLength = 0
		Me._txtNumeric_8.Name = "_txtNumeric_8"
		Me._txtNumeric_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtNumeric_8.Size = New System.Drawing.Size(40, 20)
		Me._txtNumeric_8.TabIndex = 140
		Me._txtSymbol_9.AcceptsReturn = True
		Me._txtSymbol_9.BackColor = System.Drawing.SystemColors.Window
		Me._txtSymbol_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtSymbol_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtSymbol_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtSymbol_9.Location = New System.Drawing.Point(28, 231)
		Me._txtSymbol_9.Margin = New System.Windows.Forms.Padding(2)
		Me._txtSymbol_9.MaxLength = 0
		Me._txtSymbol_9.Name = "_txtSymbol_9"
		Me._txtSymbol_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtSymbol_9.Size = New System.Drawing.Size(25, 20)
		Me._txtSymbol_9.TabIndex = 141
		Me._txtDescription_9.AcceptsReturn = True
		Me._txtDescription_9.BackColor = System.Drawing.SystemColors.Window
		Me._txtDescription_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtDescription_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtDescription_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtDescription_9.Location = New System.Drawing.Point(73, 231)
		Me._txtDescription_9.Margin = New System.Windows.Forms.Padding(2)
		Me._txtDescription_9.MaxLength = 0
		Me._txtDescription_9.Name = "_txtDescription_9"
		Me._txtDescription_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtDescription_9.Size = New System.Drawing.Size(115, 20)
		Me._txtDescription_9.TabIndex = 142
		Me._txtNumeric_9.AcceptsReturn = True
		Me._txtNumeric_9.BackColor = System.Drawing.SystemColors.Window
		Me._txtNumeric_9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtNumeric_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtNumeric_9.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtNumeric_9.Location = New System.Drawing.Point(204, 231)
		Me._txtNumeric_9.Margin = New System.Windows.Forms.Padding(2)
		Me._txtNumeric_9.MaxLength = 0
		Me._txtNumeric_9.Name = "_txtNumeric_9"
		Me._txtNumeric_9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtNumeric_9.Size = New System.Drawing.Size(40, 20)
		Me._txtNumeric_9.TabIndex = 143
		Me._txtSymbol_0.AcceptsReturn = True
		Me._txtSymbol_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtSymbol_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtSymbol_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtSymbol_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtSymbol_0.Location = New System.Drawing.Point(28, 49)
		Me._txtSymbol_0.Margin = New System.Windows.Forms.Padding(2)
		Me._txtSymbol_0.MaxLength = 0
		Me._txtSymbol_0.Name = "_txtSymbol_0"
		Me._txtSymbol_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtSymbol_0.Size = New System.Drawing.Size(25, 20)
		Me._txtSymbol_0.TabIndex = 114
		Me._txtDescription_0.AcceptsReturn = True
		Me._txtDescription_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtDescription_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtDescription_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtDescription_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtDescription_0.Location = New System.Drawing.Point(73, 49)
		Me._txtDescription_0.Margin = New System.Windows.Forms.Padding(2)
		Me._txtDescription_0.MaxLength = 0
		Me._txtDescription_0.Name = "_txtDescription_0"
		Me._txtDescription_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtDescription_0.Size = New System.Drawing.Size(115, 20)
		Me._txtDescription_0.TabIndex = 115
		Me._txtNumeric_0.AcceptsReturn = True
		Me._txtNumeric_0.BackColor = System.Drawing.SystemColors.Window
		Me._txtNumeric_0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtNumeric_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtNumeric_0.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtNumeric_0.Location = New System.Drawing.Point(204, 49)
		Me._txtNumeric_0.Margin = New System.Windows.Forms.Padding(2)
		Me._txtNumeric_0.MaxLength = 0
		Me._txtNumeric_0.Name = "_txtNumeric_0"
		Me._txtNumeric_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtNumeric_0.Size = New System.Drawing.Size(40, 20)
		Me._txtNumeric_0.TabIndex = 116
		Me._txtSymbol_1.AcceptsReturn = True
		Me._txtSymbol_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtSymbol_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtSymbol_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtSymbol_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtSymbol_1.Location = New System.Drawing.Point(28, 69)
		Me._txtSymbol_1.Margin = New System.Windows.Forms.Padding(2)
		Me._txtSymbol_1.MaxLength = 0
		Me._txtSymbol_1.Name = "_txtSymbol_1"
		Me._txtSymbol_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtSymbol_1.Size = New System.Drawing.Size(25, 20)
		Me._txtSymbol_1.TabIndex = 117
		Me._txtDescription_1.AcceptsReturn = True
		Me._txtDescription_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtDescription_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtDescription_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtDescription_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtDescription_1.Location = New System.Drawing.Point(73, 69)
		Me._txtDescription_1.Margin = New System.Windows.Forms.Padding(2)
		Me._txtDescription_1.MaxLength = 0
		Me._txtDescription_1.Name = "_txtDescription_1"
		Me._txtDescription_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtDescription_1.Size = New System.Drawing.Size(115, 20)
		Me._txtDescription_1.TabIndex = 118
		Me._txtNumeric_1.AcceptsReturn = True
		Me._txtNumeric_1.BackColor = System.Drawing.SystemColors.Window
		Me._txtNumeric_1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtNumeric_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtNumeric_1.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtNumeric_1.Location = New System.Drawing.Point(204, 69)
		Me._txtNumeric_1.Margin = New System.Windows.Forms.Padding(2)
		Me._txtNumeric_1.MaxLength = 0
		Me._txtNumeric_1.Name = "_txtNumeric_1"
		Me._txtNumeric_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtNumeric_1.Size = New System.Drawing.Size(40, 20)
		Me._txtNumeric_1.TabIndex = 119
		Me._txtSymbol_2.AcceptsReturn = True
		Me._txtSymbol_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtSymbol_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtSymbol_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtSymbol_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtSymbol_2.Location = New System.Drawing.Point(28, 89)
		Me._txtSymbol_2.Margin = New System.Windows.Forms.Padding(2)
		Me._txtSymbol_2.MaxLength = 0
		Me._txtSymbol_2.Name = "_txtSymbol_2"
		Me._txtSymbol_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtSymbol_2.Size = New System.Drawing.Size(25, 20)
		Me._txtSymbol_2.TabIndex = 120
		Me._txtDescription_2.AcceptsReturn = True
		Me._txtDescription_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtDescription_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtDescription_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtDescription_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtDescription_2.Location = New System.Drawing.Point(73, 89)
		Me._txtDescription_2.Margin = New System.Windows.Forms.Padding(2)
		Me._txtDescription_2.MaxLength = 0
		Me._txtDescription_2.Name = "_txtDescription_2"
		Me._txtDescription_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtDescription_2.Size = New System.Drawing.Size(115, 20)
		Me._txtDescription_2.TabIndex = 121
		Me._txtNumeric_2.AcceptsReturn = True
		Me._txtNumeric_2.BackColor = System.Drawing.SystemColors.Window
		Me._txtNumeric_2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtNumeric_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtNumeric_2.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtNumeric_2.Location = New System.Drawing.Point(204, 89)
		Me._txtNumeric_2.Margin = New System.Windows.Forms.Padding(2)
		Me._txtNumeric_2.MaxLength = 0
		Me._txtNumeric_2.Name = "_txtNumeric_2"
		Me._txtNumeric_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtNumeric_2.Size = New System.Drawing.Size(40, 20)
		Me._txtNumeric_2.TabIndex = 122
		Me._txtSymbol_3.AcceptsReturn = True
		Me._txtSymbol_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtSymbol_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtSymbol_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtSymbol_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtSymbol_3.Location = New System.Drawing.Point(28, 109)
		Me._txtSymbol_3.Margin = New System.Windows.Forms.Padding(2)
		Me._txtSymbol_3.MaxLength = 0
		Me._txtSymbol_3.Name = "_txtSymbol_3"
		Me._txtSymbol_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtSymbol_3.Size = New System.Drawing.Size(25, 20)
		Me._txtSymbol_3.TabIndex = 123
		Me._txtDescription_3.AcceptsReturn = True
		Me._txtDescription_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtDescription_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtDescription_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtDescription_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtDescription_3.Location = New System.Drawing.Point(73, 109)
		Me._txtDescription_3.Margin = New System.Windows.Forms.Padding(2)
		Me._txtDescription_3.MaxLength = 0
		Me._txtDescription_3.Name = "_txtDescription_3"
		Me._txtDescription_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtDescription_3.Size = New System.Drawing.Size(115, 20)
		Me._txtDescription_3.TabIndex = 124
		Me._txtNumeric_3.AcceptsReturn = True
		Me._txtNumeric_3.BackColor = System.Drawing.SystemColors.Window
		Me._txtNumeric_3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtNumeric_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtNumeric_3.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtNumeric_3.Location = New System.Drawing.Point(204, 109)
		Me._txtNumeric_3.Margin = New System.Windows.Forms.Padding(2)
		Me._txtNumeric_3.MaxLength = 0
		Me._txtNumeric_3.Name = "_txtNumeric_3"
		Me._txtNumeric_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtNumeric_3.Size = New System.Drawing.Size(40, 20)
		Me._txtNumeric_3.TabIndex = 125
		Me._txtSymbol_4.AcceptsReturn = True
		Me._txtSymbol_4.BackColor = System.Drawing.SystemColors.Window
		Me._txtSymbol_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtSymbol_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtSymbol_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtSymbol_4.Location = New System.Drawing.Point(28, 130)
		Me._txtSymbol_4.Margin = New System.Windows.Forms.Padding(2)
		Me._txtSymbol_4.MaxLength = 0
		Me._txtSymbol_4.Name = "_txtSymbol_4"
		Me._txtSymbol_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtSymbol_4.Size = New System.Drawing.Size(25, 20)
		Me._txtSymbol_4.TabIndex = 126
		Me._txtDescription_4.AcceptsReturn = True
		Me._txtDescription_4.BackColor = System.Drawing.SystemColors.Window
		Me._txtDescription_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtDescription_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtDescription_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtDescription_4.Location = New System.Drawing.Point(73, 130)
		Me._txtDescription_4.Margin = New System.Windows.Forms.Padding(2)
		Me._txtDescription_4.MaxLength = 0
		Me._txtDescription_4.Name = "_txtDescription_4"
		Me._txtDescription_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtDescription_4.Size = New System.Drawing.Size(115, 20)
		Me._txtDescription_4.TabIndex = 127
		Me._txtNumeric_4.AcceptsReturn = True
		Me._txtNumeric_4.BackColor = System.Drawing.SystemColors.Window
		Me._txtNumeric_4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtNumeric_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtNumeric_4.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtNumeric_4.Location = New System.Drawing.Point(204, 130)
		Me._txtNumeric_4.Margin = New System.Windows.Forms.Padding(2)
		Me._txtNumeric_4.MaxLength = 0
		Me._txtNumeric_4.Name = "_txtNumeric_4"
		Me._txtNumeric_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtNumeric_4.Size = New System.Drawing.Size(40, 20)
		Me._txtNumeric_4.TabIndex = 128
		Me._txtSymbol_5.AcceptsReturn = True
		Me._txtSymbol_5.BackColor = System.Drawing.SystemColors.Window
		Me._txtSymbol_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtSymbol_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtSymbol_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtSymbol_5.Location = New System.Drawing.Point(28, 150)
		Me._txtSymbol_5.Margin = New System.Windows.Forms.Padding(2)
		Me._txtSymbol_5.MaxLength = 0
		Me._txtSymbol_5.Name = "_txtSymbol_5"
		Me._txtSymbol_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtSymbol_5.Size = New System.Drawing.Size(25, 20)
		Me._txtSymbol_5.TabIndex = 129
		Me._txtDescription_5.AcceptsReturn = True
		Me._txtDescription_5.BackColor = System.Drawing.SystemColors.Window
		Me._txtDescription_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtDescription_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtDescription_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtDescription_5.Location = New System.Drawing.Point(73, 150)
		Me._txtDescription_5.Margin = New System.Windows.Forms.Padding(2)
		Me._txtDescription_5.MaxLength = 0
		Me._txtDescription_5.Name = "_txtDescription_5"
		Me._txtDescription_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtDescription_5.Size = New System.Drawing.Size(115, 20)
		Me._txtDescription_5.TabIndex = 130
		Me._txtNumeric_5.AcceptsReturn = True
		Me._txtNumeric_5.BackColor = System.Drawing.SystemColors.Window
		Me._txtNumeric_5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtNumeric_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtNumeric_5.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtNumeric_5.Location = New System.Drawing.Point(204, 150)
		Me._txtNumeric_5.Margin = New System.Windows.Forms.Padding(2)
		Me._txtNumeric_5.MaxLength = 0
		Me._txtNumeric_5.Name = "_txtNumeric_5"
		Me._txtNumeric_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtNumeric_5.Size = New System.Drawing.Size(40, 20)
		Me._txtNumeric_5.TabIndex = 131
		Me._txtSymbol_6.AcceptsReturn = True
		Me._txtSymbol_6.BackColor = System.Drawing.SystemColors.Window
		Me._txtSymbol_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtSymbol_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtSymbol_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtSymbol_6.Location = New System.Drawing.Point(28, 170)
		Me._txtSymbol_6.Margin = New System.Windows.Forms.Padding(2)
		Me._txtSymbol_6.MaxLength = 0
		Me._txtSymbol_6.Name = "_txtSymbol_6"
		Me._txtSymbol_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtSymbol_6.Size = New System.Drawing.Size(25, 20)
		Me._txtSymbol_6.TabIndex = 132
		Me._txtDescription_6.AcceptsReturn = True
		Me._txtDescription_6.BackColor = System.Drawing.SystemColors.Window
		Me._txtDescription_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtDescription_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtDescription_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtDescription_6.Location = New System.Drawing.Point(73, 170)
		Me._txtDescription_6.Margin = New System.Windows.Forms.Padding(2)
		Me._txtDescription_6.MaxLength = 0
		Me._txtDescription_6.Name = "_txtDescription_6"
		Me._txtDescription_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtDescription_6.Size = New System.Drawing.Size(115, 20)
		Me._txtDescription_6.TabIndex = 133
		Me._txtNumeric_6.AcceptsReturn = True
		Me._txtNumeric_6.BackColor = System.Drawing.SystemColors.Window
		Me._txtNumeric_6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me._txtNumeric_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._txtNumeric_6.ForeColor = System.Drawing.SystemColors.WindowText
		Me._txtNumeric_6.Location = New System.Drawing.Point(204, 170)
		Me._txtNumeric_6.Margin = New System.Windows.Forms.Padding(2)
		Me._txtNumeric_6.MaxLength = 0
		Me._txtNumeric_6.Name = "_txtNumeric_6"
		Me._txtNumeric_6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._txtNumeric_6.Size = New System.Drawing.Size(40, 20)
		Me._txtNumeric_6.TabIndex = 134
		Me.cmdSaveAs.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSaveAs.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSaveAs.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdSaveAs.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSaveAs.Location = New System.Drawing.Point(110, 282)
		Me.cmdSaveAs.Margin = New System.Windows.Forms.Padding(2)
		Me.cmdSaveAs.Name = "cmdSaveAs"
		Me.cmdSaveAs.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSaveAs.Size = New System.Drawing.Size(62, 22)
		Me.cmdSaveAs.TabIndex = 147
		Me.cmdSaveAs.Text = "Save "
		Me.cmdSaveAs.UseVisualStyleBackColor = False
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(193, 24)
		Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(65, 18)
		Me.Label3.TabIndex = 146
		Me.Label3.Text = "Abundance"
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(92, 24)
		Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(80, 18)
		Me.Label2.TabIndex = 145
		Me.Label2.Text = "Description"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(24, 24)
		Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(39, 18)
		Me.Label1.TabIndex = 144
		Me.Label1.Text = "Symbol"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(324, 387)
		Me.Controls.Add(Me.cmdHide)
		Me.Controls.Add(Me._txtSymbol_7)
		Me.Controls.Add(Me._txtDescription_7)
		Me.Controls.Add(Me._txtNumeric_7)
		Me.Controls.Add(Me._txtSymbol_8)
		Me.Controls.Add(Me._txtDescription_8)
		Me.Controls.Add(Me._txtNumeric_8)
		Me.Controls.Add(Me._txtSymbol_9)
		Me.Controls.Add(Me._txtDescription_9)
		Me.Controls.Add(Me._txtNumeric_9)
		Me.Controls.Add(Me._txtSymbol_0)
		Me.Controls.Add(Me._txtDescription_0)
		Me.Controls.Add(Me._txtNumeric_0)
		Me.Controls.Add(Me._txtSymbol_1)
		Me.Controls.Add(Me._txtDescription_1)
		Me.Controls.Add(Me._txtNumeric_1)
		Me.Controls.Add(Me._txtSymbol_2)
		Me.Controls.Add(Me._txtDescription_2)
		Me.Controls.Add(Me._txtNumeric_2)
		Me.Controls.Add(Me._txtSymbol_3)
		Me.Controls.Add(Me._txtDescription_3)
		Me.Controls.Add(Me._txtNumeric_3)
		Me.Controls.Add(Me._txtSymbol_4)
		Me.Controls.Add(Me._txtDescription_4)
		Me.Controls.Add(Me._txtNumeric_4)
		Me.Controls.Add(Me._txtSymbol_5)
		Me.Controls.Add(Me._txtDescription_5)
		Me.Controls.Add(Me._txtNumeric_5)
		Me.Controls.Add(Me._txtSymbol_6)
		Me.Controls.Add(Me._txtDescription_6)
		Me.Controls.Add(Me._txtNumeric_6)
		Me.Controls.Add(Me.cmdSaveAs)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Name = "frmSymbolDefinitions"
		Me.Text = "SymbolDefinitions"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
