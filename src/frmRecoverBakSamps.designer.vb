<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecoverBakSamps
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.lblBackFile = New System.Windows.Forms.Label()
        Me.cmdRecoverNow = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtViewSample = New System.Windows.Forms.TextBox()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(29, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(699, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Backup Folder:"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(20, 77)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(212, 361)
        Me.CheckedListBox1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.CheckedListBox1, "These are all of the samples in your Backup Folder.  Each is a separate file that " &
        "can be opend in Notepad.  ")
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(20, 467)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(102, 27)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "Select All"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(133, 467)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(101, 27)
        Me.Button2.TabIndex = 3
        Me.Button2.Text = "Remove All"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'lblBackFile
        '
        Me.lblBackFile.Location = New System.Drawing.Point(29, 39)
        Me.lblBackFile.Name = "lblBackFile"
        Me.lblBackFile.Size = New System.Drawing.Size(711, 25)
        Me.lblBackFile.TabIndex = 4
        Me.lblBackFile.Text = "Data Backup Filename:"
        '
        'cmdRecoverNow
        '
        Me.cmdRecoverNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRecoverNow.Location = New System.Drawing.Point(389, 461)
        Me.cmdRecoverNow.Name = "cmdRecoverNow"
        Me.cmdRecoverNow.Size = New System.Drawing.Size(166, 37)
        Me.cmdRecoverNow.TabIndex = 6
        Me.cmdRecoverNow.Text = "Recover Now"
        Me.ToolTip1.SetToolTip(Me.cmdRecoverNow, "Recover samples that are checked.  Existing samples will be replaced, non-existen" &
        "t samples will be added.")
        Me.cmdRecoverNow.UseVisualStyleBackColor = True
        '
        'txtViewSample
        '
        Me.txtViewSample.BackColor = System.Drawing.SystemColors.Window
        Me.txtViewSample.Font = New System.Drawing.Font("Courier New", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtViewSample.Location = New System.Drawing.Point(238, 77)
        Me.txtViewSample.Multiline = True
        Me.txtViewSample.Name = "txtViewSample"
        Me.txtViewSample.ReadOnly = True
        Me.txtViewSample.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtViewSample.Size = New System.Drawing.Size(502, 365)
        Me.txtViewSample.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.txtViewSample, "View selected sample.")
        '
        'cmdHelp
        '
        Me.cmdHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHelp.ForeColor = System.Drawing.Color.RoyalBlue
        Me.cmdHelp.Location = New System.Drawing.Point(734, 6)
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(26, 30)
        Me.cmdHelp.TabIndex = 9
        Me.cmdHelp.Text = "?"
        Me.ToolTip1.SetToolTip(Me.cmdHelp, "Show help on this feature.")
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(637, 461)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(115, 37)
        Me.cmdExit.TabIndex = 8
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'frmRecoverBakSamps
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(765, 516)
        Me.Controls.Add(Me.cmdHelp)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txtViewSample)
        Me.Controls.Add(Me.cmdRecoverNow)
        Me.Controls.Add(Me.lblBackFile)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckedListBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmRecoverBakSamps"
        Me.Text = "Recover Backup Samples"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents CheckedListBox1 As CheckedListBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents lblBackFile As Label
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents cmdRecoverNow As Button
    Friend WithEvents txtViewSample As TextBox
    Friend WithEvents cmdExit As Button
    Friend WithEvents cmdHelp As Button
End Class
