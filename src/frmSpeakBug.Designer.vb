<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSpeakBug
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
        Me.txtBugNumber = New System.Windows.Forms.TextBox()
        Me.radUseAbbrevs = New System.Windows.Forms.RadioButton()
        Me.radUseNums = New System.Windows.Forms.RadioButton()
        Me.cmdGo = New System.Windows.Forms.Button()
        Me.cmdCloseSpeechRecog = New System.Windows.Forms.Button()
        Me.lblMasterDictFullName = New System.Windows.Forms.Label()
        Me.txtFullBugName = New System.Windows.Forms.TextBox()
        Me.txtAbundEstimate = New System.Windows.Forms.TextBox()
        Me.txtNumCount = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMicVol = New System.Windows.Forms.TextBox()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboWhatCanIsay = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radNoPlayback = New System.Windows.Forms.RadioButton()
        Me.radPlaybackAbbrev = New System.Windows.Forms.RadioButton()
        Me.radPlaybackFullName = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtBugNumber
        '
        Me.txtBugNumber.Location = New System.Drawing.Point(74, 19)
        Me.txtBugNumber.Name = "txtBugNumber"
        Me.txtBugNumber.Size = New System.Drawing.Size(250, 22)
        Me.txtBugNumber.TabIndex = 0
        '
        'radUseAbbrevs
        '
        Me.radUseAbbrevs.AutoSize = True
        Me.radUseAbbrevs.Checked = True
        Me.radUseAbbrevs.Location = New System.Drawing.Point(47, 123)
        Me.radUseAbbrevs.Name = "radUseAbbrevs"
        Me.radUseAbbrevs.Size = New System.Drawing.Size(144, 21)
        Me.radUseAbbrevs.TabIndex = 1
        Me.radUseAbbrevs.TabStop = True
        Me.radUseAbbrevs.Text = "Use Abbreviations"
        Me.radUseAbbrevs.UseVisualStyleBackColor = True
        '
        'radUseNums
        '
        Me.radUseNums.AutoSize = True
        Me.radUseNums.Location = New System.Drawing.Point(47, 150)
        Me.radUseNums.Name = "radUseNums"
        Me.radUseNums.Size = New System.Drawing.Size(115, 21)
        Me.radUseNums.TabIndex = 2
        Me.radUseNums.Text = "Use Numbers"
        Me.radUseNums.UseVisualStyleBackColor = True
        '
        'cmdGo
        '
        Me.cmdGo.Location = New System.Drawing.Point(573, 76)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(39, 27)
        Me.cmdGo.TabIndex = 3
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'cmdCloseSpeechRecog
        '
        Me.cmdCloseSpeechRecog.Location = New System.Drawing.Point(435, 297)
        Me.cmdCloseSpeechRecog.Name = "cmdCloseSpeechRecog"
        Me.cmdCloseSpeechRecog.Size = New System.Drawing.Size(150, 50)
        Me.cmdCloseSpeechRecog.TabIndex = 4
        Me.cmdCloseSpeechRecog.Text = "Close Speech"
        Me.cmdCloseSpeechRecog.UseVisualStyleBackColor = True
        '
        'lblMasterDictFullName
        '
        Me.lblMasterDictFullName.AutoSize = True
        Me.lblMasterDictFullName.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.lblMasterDictFullName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMasterDictFullName.Location = New System.Drawing.Point(38, 78)
        Me.lblMasterDictFullName.Name = "lblMasterDictFullName"
        Me.lblMasterDictFullName.Size = New System.Drawing.Size(18, 20)
        Me.lblMasterDictFullName.TabIndex = 5
        Me.lblMasterDictFullName.Text = "#"
        '
        'txtFullBugName
        '
        Me.txtFullBugName.Location = New System.Drawing.Point(80, 78)
        Me.txtFullBugName.Name = "txtFullBugName"
        Me.txtFullBugName.Size = New System.Drawing.Size(244, 22)
        Me.txtFullBugName.TabIndex = 6
        '
        'txtAbundEstimate
        '
        Me.txtAbundEstimate.Location = New System.Drawing.Point(344, 78)
        Me.txtAbundEstimate.Name = "txtAbundEstimate"
        Me.txtAbundEstimate.Size = New System.Drawing.Size(133, 22)
        Me.txtAbundEstimate.TabIndex = 7
        '
        'txtNumCount
        '
        Me.txtNumCount.Location = New System.Drawing.Point(499, 78)
        Me.txtNumCount.Name = "txtNumCount"
        Me.txtNumCount.Size = New System.Drawing.Size(53, 22)
        Me.txtNumCount.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(89, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(47, 17)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Taxon"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(358, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 17)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Abund Estimate"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(507, 58)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 17)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Count"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 17)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Input"
        '
        'txtMicVol
        '
        Me.txtMicVol.Location = New System.Drawing.Point(12, 325)
        Me.txtMicVol.Name = "txtMicVol"
        Me.txtMicVol.Size = New System.Drawing.Size(28, 22)
        Me.txtMicVol.TabIndex = 13
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(55, 325)
        Me.ProgressBar1.Maximum = 25
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(136, 23)
        Me.ProgressBar1.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(29, 297)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(117, 17)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Microphone input"
        '
        'cboWhatCanIsay
        '
        Me.cboWhatCanIsay.FormattingEnabled = True
        Me.cboWhatCanIsay.Items.AddRange(New Object() {"__Sample__", """New Sample""", """New Sample OK"" (or just ""OK"")", """Cancel New sample"" (or just ""Ca" &
            "ncel"")", """Close Sample""", """Continue close sample""  (or just ""OK"")", """Cancel close samp" &
            "le""  (or just ""Cancel"")", "", "__Screen Views__", """Sample Attributes""", """Sample Counts""", """Master Dictionary""", """Mini " &
            "Dic""", """Show Speech""", """Stop Speech""", """Hide Speech""", "", "_Master Dictionary_", """Scroll Down""", """Scroll Down 100""", """Scroll " &
            "Up""", """Scroll Up 100""", """Go to Bottom""", """Go to Middle""", """Go to Top""", """Send to Mini Dic""", "", "__Counting Bugs__", "Say " &
            "Bug Name Abreviation", "Follow by Abundance estimate (if any)", """Clear Taxon""", """Undo"" -1 on last count", """Plus 10""" &
            """", """Plus 100""", "", "__Abundance Estimates__"})
        Me.cboWhatCanIsay.Location = New System.Drawing.Point(341, 138)
        Me.cboWhatCanIsay.Name = "cboWhatCanIsay"
        Me.cboWhatCanIsay.Size = New System.Drawing.Size(271, 24)
        Me.cboWhatCanIsay.TabIndex = 16
        Me.cboWhatCanIsay.Text = "What can I say?"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radPlaybackFullName)
        Me.GroupBox1.Controls.Add(Me.radPlaybackAbbrev)
        Me.GroupBox1.Controls.Add(Me.radNoPlayback)
        Me.GroupBox1.Location = New System.Drawing.Point(42, 197)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(486, 75)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Playback"
        '
        'radNoPlayback
        '
        Me.radNoPlayback.AutoSize = True
        Me.radNoPlayback.Location = New System.Drawing.Point(32, 32)
        Me.radNoPlayback.Name = "radNoPlayback"
        Me.radNoPlayback.Size = New System.Drawing.Size(63, 21)
        Me.radNoPlayback.TabIndex = 0
        Me.radNoPlayback.Text = "None"
        Me.radNoPlayback.UseVisualStyleBackColor = True
        '
        'radPlaybackAbbrev
        '
        Me.radPlaybackAbbrev.AutoSize = True
        Me.radPlaybackAbbrev.Location = New System.Drawing.Point(174, 32)
        Me.radPlaybackAbbrev.Name = "radPlaybackAbbrev"
        Me.radPlaybackAbbrev.Size = New System.Drawing.Size(108, 21)
        Me.radPlaybackAbbrev.TabIndex = 1
        Me.radPlaybackAbbrev.Text = "Abbreviation"
        Me.radPlaybackAbbrev.UseVisualStyleBackColor = True
        '
        'radPlaybackFullName
        '
        Me.radPlaybackFullName.AutoSize = True
        Me.radPlaybackFullName.Checked = True
        Me.radPlaybackFullName.Location = New System.Drawing.Point(343, 32)
        Me.radPlaybackFullName.Name = "radPlaybackFullName"
        Me.radPlaybackFullName.Size = New System.Drawing.Size(92, 21)
        Me.radPlaybackFullName.TabIndex = 2
        Me.radPlaybackFullName.TabStop = True
        Me.radPlaybackFullName.Text = "Full Name"
        Me.radPlaybackFullName.UseVisualStyleBackColor = True
        '
        'frmSpeakBug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(624, 359)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cboWhatCanIsay)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.txtMicVol)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNumCount)
        Me.Controls.Add(Me.txtAbundEstimate)
        Me.Controls.Add(Me.txtFullBugName)
        Me.Controls.Add(Me.lblMasterDictFullName)
        Me.Controls.Add(Me.cmdCloseSpeechRecog)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.radUseNums)
        Me.Controls.Add(Me.radUseAbbrevs)
        Me.Controls.Add(Me.txtBugNumber)
        Me.Name = "frmSpeakBug"
        Me.Text = "Speech Input"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtBugNumber As TextBox
    Friend WithEvents radUseAbbrevs As RadioButton
    Friend WithEvents radUseNums As RadioButton
    Friend WithEvents cmdGo As Button
    Friend WithEvents cmdCloseSpeechRecog As Button
    Friend WithEvents lblMasterDictFullName As Label
    Friend WithEvents txtFullBugName As TextBox
    Friend WithEvents txtAbundEstimate As TextBox
    Friend WithEvents txtNumCount As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtMicVol As TextBox
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents Label5 As Label
    Friend WithEvents cboWhatCanIsay As ComboBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents radPlaybackFullName As RadioButton
    Friend WithEvents radPlaybackAbbrev As RadioButton
    Friend WithEvents radNoPlayback As RadioButton
End Class
