<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSummary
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSummary))
        Me.chkAge = New System.Windows.Forms.CheckBox()
        Me.chkZone = New System.Windows.Forms.CheckBox()
        Me.chkTopComment = New System.Windows.Forms.CheckBox()
        Me.chkSecondaryComment = New System.Windows.Forms.CheckBox()
        Me.chkBath = New System.Windows.Forms.CheckBox()
        Me.cmdCreateSummary = New System.Windows.Forms.Button()
        Me.chkImpFirstOcc = New System.Windows.Forms.CheckBox()
        Me.chkSignifReocc = New System.Windows.Forms.CheckBox()
        Me.radCombined = New System.Windows.Forms.RadioButton()
        Me.radSeparate = New System.Windows.Forms.RadioButton()
        Me.chkFormation = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.chkBathMarkers = New System.Windows.Forms.CheckBox()
        Me.chkMa = New System.Windows.Forms.CheckBox()
        Me.chkEvent = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'chkAge
        '
        Me.chkAge.AutoSize = True
        Me.chkAge.Location = New System.Drawing.Point(21, 64)
        Me.chkAge.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAge.Name = "chkAge"
        Me.chkAge.Size = New System.Drawing.Size(45, 17)
        Me.chkAge.TabIndex = 0
        Me.chkAge.Text = "Age"
        Me.chkAge.UseVisualStyleBackColor = True
        '
        'chkZone
        '
        Me.chkZone.AutoSize = True
        Me.chkZone.Location = New System.Drawing.Point(21, 88)
        Me.chkZone.Margin = New System.Windows.Forms.Padding(2)
        Me.chkZone.Name = "chkZone"
        Me.chkZone.Size = New System.Drawing.Size(51, 17)
        Me.chkZone.TabIndex = 1
        Me.chkZone.Text = "Zone"
        Me.chkZone.UseVisualStyleBackColor = True
        '
        'chkTopComment
        '
        Me.chkTopComment.AutoSize = True
        Me.chkTopComment.Location = New System.Drawing.Point(21, 136)
        Me.chkTopComment.Margin = New System.Windows.Forms.Padding(2)
        Me.chkTopComment.Name = "chkTopComment"
        Me.chkTopComment.Size = New System.Drawing.Size(123, 17)
        Me.chkTopComment.TabIndex = 2
        Me.chkTopComment.Text = "Tops and Comments"
        Me.chkTopComment.UseVisualStyleBackColor = True
        '
        'chkSecondaryComment
        '
        Me.chkSecondaryComment.AutoSize = True
        Me.chkSecondaryComment.Location = New System.Drawing.Point(21, 160)
        Me.chkSecondaryComment.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSecondaryComment.Name = "chkSecondaryComment"
        Me.chkSecondaryComment.Size = New System.Drawing.Size(129, 17)
        Me.chkSecondaryComment.TabIndex = 3
        Me.chkSecondaryComment.Text = "Secondary Comments"
        Me.chkSecondaryComment.UseVisualStyleBackColor = True
        '
        'chkBath
        '
        Me.chkBath.AutoSize = True
        Me.chkBath.Location = New System.Drawing.Point(21, 256)
        Me.chkBath.Margin = New System.Windows.Forms.Padding(2)
        Me.chkBath.Name = "chkBath"
        Me.chkBath.Size = New System.Drawing.Size(78, 17)
        Me.chkBath.TabIndex = 4
        Me.chkBath.Text = "Bathymetry"
        Me.chkBath.UseVisualStyleBackColor = True
        '
        'cmdCreateSummary
        '
        Me.cmdCreateSummary.Location = New System.Drawing.Point(147, 343)
        Me.cmdCreateSummary.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdCreateSummary.Name = "cmdCreateSummary"
        Me.cmdCreateSummary.Size = New System.Drawing.Size(108, 28)
        Me.cmdCreateSummary.TabIndex = 6
        Me.cmdCreateSummary.Text = "Create Summary"
        Me.cmdCreateSummary.UseVisualStyleBackColor = True
        '
        'chkImpFirstOcc
        '
        Me.chkImpFirstOcc.AutoSize = True
        Me.chkImpFirstOcc.Location = New System.Drawing.Point(21, 184)
        Me.chkImpFirstOcc.Margin = New System.Windows.Forms.Padding(2)
        Me.chkImpFirstOcc.Name = "chkImpFirstOcc"
        Me.chkImpFirstOcc.Size = New System.Drawing.Size(151, 17)
        Me.chkImpFirstOcc.TabIndex = 7
        Me.chkImpFirstOcc.Text = "Important First Occurrence"
        Me.chkImpFirstOcc.UseVisualStyleBackColor = True
        '
        'chkSignifReocc
        '
        Me.chkSignifReocc.AutoSize = True
        Me.chkSignifReocc.Location = New System.Drawing.Point(21, 208)
        Me.chkSignifReocc.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSignifReocc.Name = "chkSignifReocc"
        Me.chkSignifReocc.Size = New System.Drawing.Size(146, 17)
        Me.chkSignifReocc.TabIndex = 8
        Me.chkSignifReocc.Text = "Significant Reoccurrence"
        Me.chkSignifReocc.UseVisualStyleBackColor = True
        '
        'radCombined
        '
        Me.radCombined.AutoSize = True
        Me.radCombined.Checked = True
        Me.radCombined.Location = New System.Drawing.Point(27, 290)
        Me.radCombined.Margin = New System.Windows.Forms.Padding(2)
        Me.radCombined.Name = "radCombined"
        Me.radCombined.Size = New System.Drawing.Size(72, 17)
        Me.radCombined.TabIndex = 9
        Me.radCombined.TabStop = True
        Me.radCombined.Text = "Combined"
        Me.radCombined.UseVisualStyleBackColor = True
        '
        'radSeparate
        '
        Me.radSeparate.AutoSize = True
        Me.radSeparate.Location = New System.Drawing.Point(131, 290)
        Me.radSeparate.Margin = New System.Windows.Forms.Padding(2)
        Me.radSeparate.Name = "radSeparate"
        Me.radSeparate.Size = New System.Drawing.Size(68, 17)
        Me.radSeparate.TabIndex = 10
        Me.radSeparate.Text = "Separate"
        Me.radSeparate.UseVisualStyleBackColor = True
        '
        'chkFormation
        '
        Me.chkFormation.AutoSize = True
        Me.chkFormation.Location = New System.Drawing.Point(21, 232)
        Me.chkFormation.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFormation.Name = "chkFormation"
        Me.chkFormation.Size = New System.Drawing.Size(72, 17)
        Me.chkFormation.TabIndex = 11
        Me.chkFormation.Text = "Formation"
        Me.chkFormation.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(119, 15)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(108, 19)
        Me.Button1.TabIndex = 12
        Me.Button1.Text = "Select All"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'chkBathMarkers
        '
        Me.chkBathMarkers.AutoSize = True
        Me.chkBathMarkers.Location = New System.Drawing.Point(14, 319)
        Me.chkBathMarkers.Margin = New System.Windows.Forms.Padding(2)
        Me.chkBathMarkers.Name = "chkBathMarkers"
        Me.chkBathMarkers.Size = New System.Drawing.Size(119, 17)
        Me.chkBathMarkers.TabIndex = 5
        Me.chkBathMarkers.Text = "Bathymetry Markers"
        Me.chkBathMarkers.UseVisualStyleBackColor = True
        Me.chkBathMarkers.Visible = False
        '
        'chkMa
        '
        Me.chkMa.AutoSize = True
        Me.chkMa.Location = New System.Drawing.Point(21, 40)
        Me.chkMa.Name = "chkMa"
        Me.chkMa.Size = New System.Drawing.Size(41, 17)
        Me.chkMa.TabIndex = 13
        Me.chkMa.Text = "Ma"
        Me.chkMa.UseVisualStyleBackColor = True
        '
        'chkEvent
        '
        Me.chkEvent.AutoSize = True
        Me.chkEvent.Location = New System.Drawing.Point(21, 112)
        Me.chkEvent.Margin = New System.Windows.Forms.Padding(2)
        Me.chkEvent.Name = "chkEvent"
        Me.chkEvent.Size = New System.Drawing.Size(54, 17)
        Me.chkEvent.TabIndex = 14
        Me.chkEvent.Text = "Event"
        Me.chkEvent.UseVisualStyleBackColor = True
        '
        'frmSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(277, 393)
        Me.Controls.Add(Me.chkEvent)
        Me.Controls.Add(Me.chkMa)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.chkFormation)
        Me.Controls.Add(Me.radSeparate)
        Me.Controls.Add(Me.radCombined)
        Me.Controls.Add(Me.chkSignifReocc)
        Me.Controls.Add(Me.chkImpFirstOcc)
        Me.Controls.Add(Me.cmdCreateSummary)
        Me.Controls.Add(Me.chkBathMarkers)
        Me.Controls.Add(Me.chkBath)
        Me.Controls.Add(Me.chkSecondaryComment)
        Me.Controls.Add(Me.chkTopComment)
        Me.Controls.Add(Me.chkZone)
        Me.Controls.Add(Me.chkAge)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmSummary"
        Me.Text = "Summary"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkAge As CheckBox
    Friend WithEvents chkZone As CheckBox
    Friend WithEvents chkTopComment As CheckBox
    Friend WithEvents chkSecondaryComment As CheckBox
    Friend WithEvents chkBath As CheckBox
    Friend WithEvents cmdCreateSummary As Button
    Friend WithEvents chkImpFirstOcc As CheckBox
    Friend WithEvents chkSignifReocc As CheckBox
    Friend WithEvents radCombined As RadioButton
    Friend WithEvents radSeparate As RadioButton
    Friend WithEvents chkFormation As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents chkBathMarkers As CheckBox
    Friend WithEvents chkMa As CheckBox
    Friend WithEvents chkEvent As CheckBox
End Class
