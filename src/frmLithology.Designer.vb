<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLithology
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLithology))
        Me.lblLith1 = New System.Windows.Forms.Label
        Me.lblLith2 = New System.Windows.Forms.Label
        Me.lblLith3 = New System.Windows.Forms.Label
        Me.lblLith4 = New System.Windows.Forms.Label
        Me.lblLith5 = New System.Windows.Forms.Label
        Me.lblLith6 = New System.Windows.Forms.Label
        Me.lblLith7 = New System.Windows.Forms.Label
        Me.lblLith8 = New System.Windows.Forms.Label
        Me.lblLith9 = New System.Windows.Forms.Label
        Me.lblLith10 = New System.Windows.Forms.Label
        Me.txtLith1 = New System.Windows.Forms.TextBox
        Me.txtLith2 = New System.Windows.Forms.TextBox
        Me.txtLith3 = New System.Windows.Forms.TextBox
        Me.txtLith4 = New System.Windows.Forms.TextBox
        Me.txtLith5 = New System.Windows.Forms.TextBox
        Me.txtLith6 = New System.Windows.Forms.TextBox
        Me.txtLith7 = New System.Windows.Forms.TextBox
        Me.txtLith8 = New System.Windows.Forms.TextBox
        Me.txtLith9 = New System.Windows.Forms.TextBox
        Me.txtLith10 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtLithAccessories = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.chkRemember = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'lblLith1
        '
        Me.lblLith1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLith1.Location = New System.Drawing.Point(35, 44)
        Me.lblLith1.Name = "lblLith1"
        Me.lblLith1.Size = New System.Drawing.Size(172, 20)
        Me.lblLith1.TabIndex = 0
        '
        'lblLith2
        '
        Me.lblLith2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLith2.Location = New System.Drawing.Point(35, 70)
        Me.lblLith2.Name = "lblLith2"
        Me.lblLith2.Size = New System.Drawing.Size(172, 20)
        Me.lblLith2.TabIndex = 1
        '
        'lblLith3
        '
        Me.lblLith3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLith3.Location = New System.Drawing.Point(35, 96)
        Me.lblLith3.Name = "lblLith3"
        Me.lblLith3.Size = New System.Drawing.Size(172, 20)
        Me.lblLith3.TabIndex = 2
        '
        'lblLith4
        '
        Me.lblLith4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLith4.Location = New System.Drawing.Point(35, 122)
        Me.lblLith4.Name = "lblLith4"
        Me.lblLith4.Size = New System.Drawing.Size(172, 20)
        Me.lblLith4.TabIndex = 3
        '
        'lblLith5
        '
        Me.lblLith5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLith5.Location = New System.Drawing.Point(35, 148)
        Me.lblLith5.Name = "lblLith5"
        Me.lblLith5.Size = New System.Drawing.Size(172, 20)
        Me.lblLith5.TabIndex = 4
        '
        'lblLith6
        '
        Me.lblLith6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLith6.Location = New System.Drawing.Point(35, 174)
        Me.lblLith6.Name = "lblLith6"
        Me.lblLith6.Size = New System.Drawing.Size(172, 20)
        Me.lblLith6.TabIndex = 5
        '
        'lblLith7
        '
        Me.lblLith7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLith7.Location = New System.Drawing.Point(35, 199)
        Me.lblLith7.Name = "lblLith7"
        Me.lblLith7.Size = New System.Drawing.Size(172, 20)
        Me.lblLith7.TabIndex = 6
        '
        'lblLith8
        '
        Me.lblLith8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLith8.Location = New System.Drawing.Point(35, 226)
        Me.lblLith8.Name = "lblLith8"
        Me.lblLith8.Size = New System.Drawing.Size(172, 20)
        Me.lblLith8.TabIndex = 7
        '
        'lblLith9
        '
        Me.lblLith9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLith9.Location = New System.Drawing.Point(35, 252)
        Me.lblLith9.Name = "lblLith9"
        Me.lblLith9.Size = New System.Drawing.Size(172, 20)
        Me.lblLith9.TabIndex = 8
        '
        'lblLith10
        '
        Me.lblLith10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLith10.Location = New System.Drawing.Point(35, 278)
        Me.lblLith10.Name = "lblLith10"
        Me.lblLith10.Size = New System.Drawing.Size(172, 20)
        Me.lblLith10.TabIndex = 9
        '
        'txtLith1
        '
        Me.txtLith1.Location = New System.Drawing.Point(213, 44)
        Me.txtLith1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLith1.Name = "txtLith1"
        Me.txtLith1.Size = New System.Drawing.Size(40, 22)
        Me.txtLith1.TabIndex = 10
        '
        'txtLith2
        '
        Me.txtLith2.Location = New System.Drawing.Point(213, 70)
        Me.txtLith2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLith2.Name = "txtLith2"
        Me.txtLith2.Size = New System.Drawing.Size(40, 22)
        Me.txtLith2.TabIndex = 11
        '
        'txtLith3
        '
        Me.txtLith3.Location = New System.Drawing.Point(213, 96)
        Me.txtLith3.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLith3.Name = "txtLith3"
        Me.txtLith3.Size = New System.Drawing.Size(40, 22)
        Me.txtLith3.TabIndex = 12
        '
        'txtLith4
        '
        Me.txtLith4.Location = New System.Drawing.Point(213, 122)
        Me.txtLith4.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLith4.Name = "txtLith4"
        Me.txtLith4.Size = New System.Drawing.Size(40, 22)
        Me.txtLith4.TabIndex = 13
        '
        'txtLith5
        '
        Me.txtLith5.Location = New System.Drawing.Point(213, 148)
        Me.txtLith5.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLith5.Name = "txtLith5"
        Me.txtLith5.Size = New System.Drawing.Size(40, 22)
        Me.txtLith5.TabIndex = 14
        '
        'txtLith6
        '
        Me.txtLith6.Location = New System.Drawing.Point(213, 174)
        Me.txtLith6.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLith6.Name = "txtLith6"
        Me.txtLith6.Size = New System.Drawing.Size(40, 22)
        Me.txtLith6.TabIndex = 15
        '
        'txtLith7
        '
        Me.txtLith7.Location = New System.Drawing.Point(213, 199)
        Me.txtLith7.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLith7.Name = "txtLith7"
        Me.txtLith7.Size = New System.Drawing.Size(40, 22)
        Me.txtLith7.TabIndex = 16
        '
        'txtLith8
        '
        Me.txtLith8.Location = New System.Drawing.Point(213, 226)
        Me.txtLith8.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLith8.Name = "txtLith8"
        Me.txtLith8.Size = New System.Drawing.Size(40, 22)
        Me.txtLith8.TabIndex = 17
        '
        'txtLith9
        '
        Me.txtLith9.Location = New System.Drawing.Point(213, 252)
        Me.txtLith9.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLith9.Name = "txtLith9"
        Me.txtLith9.Size = New System.Drawing.Size(40, 22)
        Me.txtLith9.TabIndex = 18
        '
        'txtLith10
        '
        Me.txtLith10.Location = New System.Drawing.Point(213, 278)
        Me.txtLith10.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLith10.Name = "txtLith10"
        Me.txtLith10.Size = New System.Drawing.Size(40, 22)
        Me.txtLith10.TabIndex = 19
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(79, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 17)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "Lithology"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(224, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(20, 17)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "%"
        '
        'txtLithAccessories
        '
        Me.txtLithAccessories.Location = New System.Drawing.Point(35, 327)
        Me.txtLithAccessories.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.txtLithAccessories.Multiline = True
        Me.txtLithAccessories.Name = "txtLithAccessories"
        Me.txtLithAccessories.Size = New System.Drawing.Size(217, 43)
        Me.txtLithAccessories.TabIndex = 22
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(39, 306)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(152, 17)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Lithologic Accessories:"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(203, 386)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(51, 27)
        Me.cmdOK.TabIndex = 24
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'chkRemember
        '
        Me.chkRemember.AutoSize = True
        Me.chkRemember.Location = New System.Drawing.Point(45, 386)
        Me.chkRemember.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chkRemember.Name = "chkRemember"
        Me.chkRemember.Size = New System.Drawing.Size(99, 21)
        Me.chkRemember.TabIndex = 25
        Me.chkRemember.Text = "Remember"
        Me.chkRemember.UseVisualStyleBackColor = True
        '
        'frmLithology
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 422)
        Me.Controls.Add(Me.chkRemember)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtLithAccessories)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtLith10)
        Me.Controls.Add(Me.txtLith9)
        Me.Controls.Add(Me.txtLith8)
        Me.Controls.Add(Me.txtLith7)
        Me.Controls.Add(Me.txtLith6)
        Me.Controls.Add(Me.txtLith5)
        Me.Controls.Add(Me.txtLith4)
        Me.Controls.Add(Me.txtLith3)
        Me.Controls.Add(Me.txtLith2)
        Me.Controls.Add(Me.txtLith1)
        Me.Controls.Add(Me.lblLith10)
        Me.Controls.Add(Me.lblLith9)
        Me.Controls.Add(Me.lblLith8)
        Me.Controls.Add(Me.lblLith7)
        Me.Controls.Add(Me.lblLith6)
        Me.Controls.Add(Me.lblLith5)
        Me.Controls.Add(Me.lblLith4)
        Me.Controls.Add(Me.lblLith3)
        Me.Controls.Add(Me.lblLith2)
        Me.Controls.Add(Me.lblLith1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "frmLithology"
        Me.Text = "Lithology"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblLith1 As System.Windows.Forms.Label
    Friend WithEvents lblLith2 As System.Windows.Forms.Label
    Friend WithEvents lblLith3 As System.Windows.Forms.Label
    Friend WithEvents lblLith4 As System.Windows.Forms.Label
    Friend WithEvents lblLith5 As System.Windows.Forms.Label
    Friend WithEvents lblLith6 As System.Windows.Forms.Label
    Friend WithEvents lblLith7 As System.Windows.Forms.Label
    Friend WithEvents lblLith8 As System.Windows.Forms.Label
    Friend WithEvents lblLith9 As System.Windows.Forms.Label
    Friend WithEvents lblLith10 As System.Windows.Forms.Label
    Friend WithEvents txtLith1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith3 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith4 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith5 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith6 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith7 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith8 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith9 As System.Windows.Forms.TextBox
    Friend WithEvents txtLith10 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtLithAccessories As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents chkRemember As System.Windows.Forms.CheckBox
End Class
