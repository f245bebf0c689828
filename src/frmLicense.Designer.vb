<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicense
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLicense))
        Me.txtCustCode = New System.Windows.Forms.TextBox()
        Me.txtUnlockBox = New System.Windows.Forms.TextBox()
        Me.cmdCheckUnlockKey = New System.Windows.Forms.Button()
        Me.lblRunsLeft = New System.Windows.Forms.Label()
        Me.cmdContinueTrial = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.linklblElnoNia = New System.Windows.Forms.LinkLabel()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtCustCode
        '
        Me.txtCustCode.Location = New System.Drawing.Point(30, 148)
        Me.txtCustCode.Name = "txtCustCode"
        Me.txtCustCode.Size = New System.Drawing.Size(300, 22)
        Me.txtCustCode.TabIndex = 0
        '
        'txtUnlockBox
        '
        Me.txtUnlockBox.Location = New System.Drawing.Point(30, 226)
        Me.txtUnlockBox.Name = "txtUnlockBox"
        Me.txtUnlockBox.Size = New System.Drawing.Size(296, 22)
        Me.txtUnlockBox.TabIndex = 1
        '
        'cmdCheckUnlockKey
        '
        Me.cmdCheckUnlockKey.Location = New System.Drawing.Point(30, 280)
        Me.cmdCheckUnlockKey.Name = "cmdCheckUnlockKey"
        Me.cmdCheckUnlockKey.Size = New System.Drawing.Size(199, 39)
        Me.cmdCheckUnlockKey.TabIndex = 2
        Me.cmdCheckUnlockKey.Text = "Process unlock code"
        Me.cmdCheckUnlockKey.UseVisualStyleBackColor = True
        '
        'lblRunsLeft
        '
        Me.lblRunsLeft.AutoSize = True
        Me.lblRunsLeft.Location = New System.Drawing.Point(194, 50)
        Me.lblRunsLeft.Name = "lblRunsLeft"
        Me.lblRunsLeft.Size = New System.Drawing.Size(68, 17)
        Me.lblRunsLeft.TabIndex = 3
        Me.lblRunsLeft.Text = "Runs left:"
        '
        'cmdContinueTrial
        '
        Me.cmdContinueTrial.Location = New System.Drawing.Point(19, 43)
        Me.cmdContinueTrial.Name = "cmdContinueTrial"
        Me.cmdContinueTrial.Size = New System.Drawing.Size(150, 30)
        Me.cmdContinueTrial.TabIndex = 4
        Me.cmdContinueTrial.Text = "Continue Trial"
        Me.cmdContinueTrial.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(16, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(340, 17)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "You can continue the trial by clicking 'Continue Trial'."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(0, 17)
        Me.Label2.TabIndex = 6
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Location = New System.Drawing.Point(30, 99)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(246, 43)
        Me.TextBox1.TabIndex = 7
        Me.TextBox1.Text = "To make the program permanent, copy and paste this code into an email to:"
        '
        'linklblElnoNia
        '
        Me.linklblElnoNia.AutoSize = True
        Me.linklblElnoNia.Location = New System.Drawing.Point(263, 113)
        Me.linklblElnoNia.Name = "linklblElnoNia"
        Me.linklblElnoNia.Size = New System.Drawing.Size(154, 17)
        Me.linklblElnoNia.TabIndex = 8
        Me.linklblElnoNia.TabStop = True
        Me.linklblElnoNia.Text = "support@vendor.example"
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(30, 188)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(419, 32)
        Me.TextBox2.TabIndex = 9
        Me.TextBox2.Text = "ElnoNia will return a code to you via email.  Copy/Paste the code into the box be" & _
            "low and click the 'Process Unlock Code' button below."
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(266, 282)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(192, 37)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Menu
        Me.TextBox3.Location = New System.Drawing.Point(15, 347)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(481, 142)
        Me.TextBox3.TabIndex = 11
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = resources.GetString("TextBox3.Text")
        '
        'frmLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(508, 501)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.linklblElnoNia)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdContinueTrial)
        Me.Controls.Add(Me.lblRunsLeft)
        Me.Controls.Add(Me.cmdCheckUnlockKey)
        Me.Controls.Add(Me.txtUnlockBox)
        Me.Controls.Add(Me.txtCustCode)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLicense"
        Me.Text = "BugWin License"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtCustCode As System.Windows.Forms.TextBox
    Friend WithEvents txtUnlockBox As System.Windows.Forms.TextBox
    Friend WithEvents cmdCheckUnlockKey As System.Windows.Forms.Button
    Friend WithEvents lblRunsLeft As System.Windows.Forms.Label
    Friend WithEvents cmdContinueTrial As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents linklblElnoNia As System.Windows.Forms.LinkLabel
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
End Class
