<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddToMaster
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddToMaster))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtAddToMaster = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtAddAbbrev = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txt10DigitCode = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbBackColor = New System.Windows.Forms.ComboBox()
        Me.cmdSkipAdd = New System.Windows.Forms.Button()
        Me.cmdAddNow = New System.Windows.Forms.Button()
        Me.cmbTextColor = New System.Windows.Forms.ComboBox()
        Me.lblTextColor = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdRemove = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Taxon:"
        '
        'txtAddToMaster
        '
        Me.txtAddToMaster.Location = New System.Drawing.Point(31, 39)
        Me.txtAddToMaster.Name = "txtAddToMaster"
        Me.txtAddToMaster.Size = New System.Drawing.Size(506, 22)
        Me.txtAddToMaster.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.txtAddToMaster, "This bug is in Mini but not Master Dictionary")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(28, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Abbreviation:"
        '
        'txtAddAbbrev
        '
        Me.txtAddAbbrev.Location = New System.Drawing.Point(31, 110)
        Me.txtAddAbbrev.Name = "txtAddAbbrev"
        Me.txtAddAbbrev.Size = New System.Drawing.Size(169, 22)
        Me.txtAddAbbrev.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtAddAbbrev, "Abbreviation assigned to this bug in Master Dictionary")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(223, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "10-digit Code:"
        '
        'txt10DigitCode
        '
        Me.txt10DigitCode.Location = New System.Drawing.Point(226, 110)
        Me.txt10DigitCode.Name = "txt10DigitCode"
        Me.txt10DigitCode.Size = New System.Drawing.Size(164, 22)
        Me.txt10DigitCode.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.txt10DigitCode, "10-digit code assigned to this bug in Master Dictionar")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(28, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Back Color:"
        '
        'cmbBackColor
        '
        Me.cmbBackColor.FormattingEnabled = True
        Me.cmbBackColor.Items.AddRange(New Object() {"Red", "Blue", "Green", "Orange", "Yellow", "Azure", "Beige", "Chartreuse", "Chocolate", "Coral", "Cyan", "DarkBlue", "ForestGreen", "Gold", "Gray", "Lavender", "Plum", "RoyalBlue", "Tomato", "Black", "White"})
        Me.cmbBackColor.Location = New System.Drawing.Point(31, 170)
        Me.cmbBackColor.Name = "cmbBackColor"
        Me.cmbBackColor.Size = New System.Drawing.Size(169, 24)
        Me.cmbBackColor.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cmbBackColor, "Background color of cell in Mini Dic for this bug.")
        '
        'cmdSkipAdd
        '
        Me.cmdSkipAdd.Location = New System.Drawing.Point(467, 113)
        Me.cmdSkipAdd.Name = "cmdSkipAdd"
        Me.cmdSkipAdd.Size = New System.Drawing.Size(94, 31)
        Me.cmdSkipAdd.TabIndex = 8
        Me.cmdSkipAdd.Text = "Skip"
        Me.ToolTip1.SetToolTip(Me.cmdSkipAdd, "Continue loading Mini Dic but exclude this bug.")
        Me.cmdSkipAdd.UseVisualStyleBackColor = True
        '
        'cmdAddNow
        '
        Me.cmdAddNow.Location = New System.Drawing.Point(467, 76)
        Me.cmdAddNow.Name = "cmdAddNow"
        Me.cmdAddNow.Size = New System.Drawing.Size(94, 31)
        Me.cmdAddNow.TabIndex = 9
        Me.cmdAddNow.Text = "Add"
        Me.cmdAddNow.UseVisualStyleBackColor = True
        '
        'cmbTextColor
        '
        Me.cmbTextColor.FormattingEnabled = True
        Me.cmbTextColor.Items.AddRange(New Object() {"Red", "Blue", "Green", "Orange", "Yellow", "Azure", "Beige", "Chartreuse", "Chocolate", "Coral", "Cyan", "DarkBlue", "ForestGreen", "Gold", "Gray", "Lavender", "Plum", "RoyalBlue", "Tomato", "Black", "White"})
        Me.cmbTextColor.Location = New System.Drawing.Point(226, 170)
        Me.cmbTextColor.Name = "cmbTextColor"
        Me.cmbTextColor.Size = New System.Drawing.Size(162, 24)
        Me.cmbTextColor.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.cmbTextColor, "Text color this bug in Mini Dic.")
        '
        'lblTextColor
        '
        Me.lblTextColor.AutoSize = True
        Me.lblTextColor.Location = New System.Drawing.Point(223, 150)
        Me.lblTextColor.Name = "lblTextColor"
        Me.lblTextColor.Size = New System.Drawing.Size(76, 17)
        Me.lblTextColor.TabIndex = 11
        Me.lblTextColor.Text = "Text Color:"
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(467, 187)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(94, 31)
        Me.cmdExit.TabIndex = 12
        Me.cmdExit.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.cmdExit, "Cancel Mini Dic loading procedure.")
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdRemove
        '
        Me.cmdRemove.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdRemove.Location = New System.Drawing.Point(467, 150)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(94, 31)
        Me.cmdRemove.TabIndex = 13
        Me.cmdRemove.Text = "Remove"
        Me.ToolTip1.SetToolTip(Me.cmdRemove, "Remove this bug from the Mini Dic.")
        Me.cmdRemove.UseVisualStyleBackColor = True
        '
        'frmAddToMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(573, 236)
        Me.Controls.Add(Me.cmdRemove)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblTextColor)
        Me.Controls.Add(Me.cmbTextColor)
        Me.Controls.Add(Me.cmdAddNow)
        Me.Controls.Add(Me.cmdSkipAdd)
        Me.Controls.Add(Me.cmbBackColor)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txt10DigitCode)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtAddAbbrev)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtAddToMaster)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAddToMaster"
        Me.Text = "Add to Master Dictionary"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtAddToMaster As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtAddAbbrev As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txt10DigitCode As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents cmbBackColor As ComboBox
    Friend WithEvents cmdSkipAdd As Button
    Friend WithEvents cmdAddNow As Button
    Friend WithEvents cmbTextColor As ComboBox
    Friend WithEvents lblTextColor As Label
    Friend WithEvents cmdExit As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents cmdRemove As Button
End Class
