<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSortSamples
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSortSamples))
    Me.btnSortSamples = New System.Windows.Forms.Button()
    Me.cmbSampleList = New System.Windows.Forms.ComboBox()
    Me.lblBackFile = New System.Windows.Forms.Label()
    Me.optNormal = New System.Windows.Forms.RadioButton()
    Me.optReverse = New System.Windows.Forms.RadioButton()
    Me.cmdExit = New System.Windows.Forms.Button()
    Me.SuspendLayout()
    '
    'btnSortSamples
    '
    Me.btnSortSamples.Location = New System.Drawing.Point(187, 73)
    Me.btnSortSamples.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.btnSortSamples.Name = "btnSortSamples"
    Me.btnSortSamples.Size = New System.Drawing.Size(73, 27)
    Me.btnSortSamples.TabIndex = 0
    Me.btnSortSamples.Text = "Sort Now"
    Me.btnSortSamples.UseVisualStyleBackColor = True
    '
    'cmbSampleList
    '
    Me.cmbSampleList.FormattingEnabled = True
    Me.cmbSampleList.Location = New System.Drawing.Point(22, 61)
    Me.cmbSampleList.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.cmbSampleList.Name = "cmbSampleList"
    Me.cmbSampleList.Size = New System.Drawing.Size(120, 21)
    Me.cmbSampleList.TabIndex = 1
    Me.cmbSampleList.Text = "List of Samples"
    '
    'lblBackFile
    '
    Me.lblBackFile.AutoSize = True
    Me.lblBackFile.Location = New System.Drawing.Point(9, 158)
    Me.lblBackFile.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
    Me.lblBackFile.Name = "lblBackFile"
    Me.lblBackFile.Size = New System.Drawing.Size(66, 13)
    Me.lblBackFile.TabIndex = 2
    Me.lblBackFile.Text = "Backup File:"
    '
    'optNormal
    '
    Me.optNormal.AutoSize = True
    Me.optNormal.Checked = True
    Me.optNormal.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.optNormal.Location = New System.Drawing.Point(46, 21)
    Me.optNormal.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.optNormal.Name = "optNormal"
    Me.optNormal.Size = New System.Drawing.Size(93, 18)
    Me.optNormal.TabIndex = 3
    Me.optNormal.TabStop = True
    Me.optNormal.Text = "Normal Order"
    Me.optNormal.UseVisualStyleBackColor = True
    '
    'optReverse
    '
    Me.optReverse.AutoSize = True
    Me.optReverse.FlatStyle = System.Windows.Forms.FlatStyle.System
    Me.optReverse.Location = New System.Drawing.Point(165, 21)
    Me.optReverse.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.optReverse.Name = "optReverse"
    Me.optReverse.Size = New System.Drawing.Size(100, 18)
    Me.optReverse.TabIndex = 4
    Me.optReverse.Text = "Reverse Order"
    Me.optReverse.UseMnemonic = False
    Me.optReverse.UseVisualStyleBackColor = True
    '
    'cmdExit
    '
    Me.cmdExit.Location = New System.Drawing.Point(187, 116)
    Me.cmdExit.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.cmdExit.Name = "cmdExit"
    Me.cmdExit.Size = New System.Drawing.Size(72, 26)
    Me.cmdExit.TabIndex = 5
    Me.cmdExit.Text = "Exit"
    Me.cmdExit.UseVisualStyleBackColor = True
    '
    'frmSortSamples
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(310, 186)
    Me.Controls.Add(Me.cmdExit)
    Me.Controls.Add(Me.optReverse)
    Me.Controls.Add(Me.optNormal)
    Me.Controls.Add(Me.lblBackFile)
    Me.Controls.Add(Me.cmbSampleList)
    Me.Controls.Add(Me.btnSortSamples)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
    Me.Name = "frmSortSamples"
    Me.Text = "Sort Samples"
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents btnSortSamples As System.Windows.Forms.Button
  Friend WithEvents cmbSampleList As System.Windows.Forms.ComboBox
  Friend WithEvents lblBackFile As System.Windows.Forms.Label
  Friend WithEvents optNormal As System.Windows.Forms.RadioButton
  Friend WithEvents optReverse As System.Windows.Forms.RadioButton
  Friend WithEvents cmdExit As System.Windows.Forms.Button
End Class
