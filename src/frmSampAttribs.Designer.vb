<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSampAttribs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSampAttribs))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.radSampType5 = New System.Windows.Forms.RadioButton()
        Me.radSampType4 = New System.Windows.Forms.RadioButton()
        Me.radSampType3 = New System.Windows.Forms.RadioButton()
        Me.radSampType2 = New System.Windows.Forms.RadioButton()
        Me.radSampType1 = New System.Windows.Forms.RadioButton()
        Me.radSampType0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.radSampSize5 = New System.Windows.Forms.RadioButton()
        Me.radSampSize4 = New System.Windows.Forms.RadioButton()
        Me.radSampSize3 = New System.Windows.Forms.RadioButton()
        Me.radSampSize2 = New System.Windows.Forms.RadioButton()
        Me.radSampSize1 = New System.Windows.Forms.RadioButton()
        Me.radSampSize0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.radSampPres5 = New System.Windows.Forms.RadioButton()
        Me.radSampPres4 = New System.Windows.Forms.RadioButton()
        Me.radSampPres3 = New System.Windows.Forms.RadioButton()
        Me.radSampPres2 = New System.Windows.Forms.RadioButton()
        Me.radSampPres1 = New System.Windows.Forms.RadioButton()
        Me.radSampPres0 = New System.Windows.Forms.RadioButton()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtScaleFactor = New System.Windows.Forms.TextBox()
        Me.ToolTip1_SampAttribs = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.radSampType5)
        Me.GroupBox1.Controls.Add(Me.radSampType4)
        Me.GroupBox1.Controls.Add(Me.radSampType3)
        Me.GroupBox1.Controls.Add(Me.radSampType2)
        Me.GroupBox1.Controls.Add(Me.radSampType1)
        Me.GroupBox1.Controls.Add(Me.radSampType0)
        Me.GroupBox1.Location = New System.Drawing.Point(34, 39)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(173, 204)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sample Type"
        '
        'radSampType5
        '
        Me.radSampType5.AutoSize = True
        Me.radSampType5.Location = New System.Drawing.Point(17, 168)
        Me.radSampType5.Name = "radSampType5"
        Me.radSampType5.Size = New System.Drawing.Size(115, 21)
        Me.radSampType5.TabIndex = 5
        Me.radSampType5.TabStop = True
        Me.radSampType5.Text = "RadioButton6"
        Me.radSampType5.UseVisualStyleBackColor = True
        '
        'radSampType4
        '
        Me.radSampType4.AutoSize = True
        Me.radSampType4.Location = New System.Drawing.Point(17, 141)
        Me.radSampType4.Name = "radSampType4"
        Me.radSampType4.Size = New System.Drawing.Size(115, 21)
        Me.radSampType4.TabIndex = 4
        Me.radSampType4.TabStop = True
        Me.radSampType4.Text = "RadioButton5"
        Me.radSampType4.UseVisualStyleBackColor = True
        '
        'radSampType3
        '
        Me.radSampType3.AutoSize = True
        Me.radSampType3.Location = New System.Drawing.Point(17, 114)
        Me.radSampType3.Name = "radSampType3"
        Me.radSampType3.Size = New System.Drawing.Size(115, 21)
        Me.radSampType3.TabIndex = 3
        Me.radSampType3.TabStop = True
        Me.radSampType3.Text = "RadioButton4"
        Me.radSampType3.UseVisualStyleBackColor = True
        '
        'radSampType2
        '
        Me.radSampType2.AutoSize = True
        Me.radSampType2.Location = New System.Drawing.Point(17, 87)
        Me.radSampType2.Name = "radSampType2"
        Me.radSampType2.Size = New System.Drawing.Size(115, 21)
        Me.radSampType2.TabIndex = 2
        Me.radSampType2.TabStop = True
        Me.radSampType2.Text = "RadioButton3"
        Me.radSampType2.UseVisualStyleBackColor = True
        '
        'radSampType1
        '
        Me.radSampType1.AutoSize = True
        Me.radSampType1.Location = New System.Drawing.Point(17, 60)
        Me.radSampType1.Name = "radSampType1"
        Me.radSampType1.Size = New System.Drawing.Size(115, 21)
        Me.radSampType1.TabIndex = 1
        Me.radSampType1.TabStop = True
        Me.radSampType1.Text = "RadioButton2"
        Me.radSampType1.UseVisualStyleBackColor = True
        '
        'radSampType0
        '
        Me.radSampType0.AutoSize = True
        Me.radSampType0.Location = New System.Drawing.Point(17, 33)
        Me.radSampType0.Name = "radSampType0"
        Me.radSampType0.Size = New System.Drawing.Size(115, 21)
        Me.radSampType0.TabIndex = 0
        Me.radSampType0.TabStop = True
        Me.radSampType0.Text = "RadioButton1"
        Me.radSampType0.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.radSampSize5)
        Me.GroupBox2.Controls.Add(Me.radSampSize4)
        Me.GroupBox2.Controls.Add(Me.radSampSize3)
        Me.GroupBox2.Controls.Add(Me.radSampSize2)
        Me.GroupBox2.Controls.Add(Me.radSampSize1)
        Me.GroupBox2.Controls.Add(Me.radSampSize0)
        Me.GroupBox2.Location = New System.Drawing.Point(252, 39)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(173, 204)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Sample Size"
        '
        'radSampSize5
        '
        Me.radSampSize5.AutoSize = True
        Me.radSampSize5.Location = New System.Drawing.Point(17, 168)
        Me.radSampSize5.Name = "radSampSize5"
        Me.radSampSize5.Size = New System.Drawing.Size(115, 21)
        Me.radSampSize5.TabIndex = 5
        Me.radSampSize5.TabStop = True
        Me.radSampSize5.Text = "RadioButton7"
        Me.radSampSize5.UseVisualStyleBackColor = True
        '
        'radSampSize4
        '
        Me.radSampSize4.AutoSize = True
        Me.radSampSize4.Location = New System.Drawing.Point(17, 141)
        Me.radSampSize4.Name = "radSampSize4"
        Me.radSampSize4.Size = New System.Drawing.Size(115, 21)
        Me.radSampSize4.TabIndex = 4
        Me.radSampSize4.TabStop = True
        Me.radSampSize4.Text = "RadioButton8"
        Me.radSampSize4.UseVisualStyleBackColor = True
        '
        'radSampSize3
        '
        Me.radSampSize3.AutoSize = True
        Me.radSampSize3.Location = New System.Drawing.Point(17, 114)
        Me.radSampSize3.Name = "radSampSize3"
        Me.radSampSize3.Size = New System.Drawing.Size(115, 21)
        Me.radSampSize3.TabIndex = 3
        Me.radSampSize3.TabStop = True
        Me.radSampSize3.Text = "RadioButton9"
        Me.radSampSize3.UseVisualStyleBackColor = True
        '
        'radSampSize2
        '
        Me.radSampSize2.AutoSize = True
        Me.radSampSize2.Location = New System.Drawing.Point(17, 87)
        Me.radSampSize2.Name = "radSampSize2"
        Me.radSampSize2.Size = New System.Drawing.Size(123, 21)
        Me.radSampSize2.TabIndex = 2
        Me.radSampSize2.TabStop = True
        Me.radSampSize2.Text = "RadioButton10"
        Me.radSampSize2.UseVisualStyleBackColor = True
        '
        'radSampSize1
        '
        Me.radSampSize1.AutoSize = True
        Me.radSampSize1.Location = New System.Drawing.Point(17, 60)
        Me.radSampSize1.Name = "radSampSize1"
        Me.radSampSize1.Size = New System.Drawing.Size(123, 21)
        Me.radSampSize1.TabIndex = 1
        Me.radSampSize1.TabStop = True
        Me.radSampSize1.Text = "RadioButton11"
        Me.radSampSize1.UseVisualStyleBackColor = True
        '
        'radSampSize0
        '
        Me.radSampSize0.AutoSize = True
        Me.radSampSize0.Location = New System.Drawing.Point(17, 33)
        Me.radSampSize0.Name = "radSampSize0"
        Me.radSampSize0.Size = New System.Drawing.Size(123, 21)
        Me.radSampSize0.TabIndex = 0
        Me.radSampSize0.TabStop = True
        Me.radSampSize0.Text = "RadioButton12"
        Me.radSampSize0.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.radSampPres5)
        Me.GroupBox3.Controls.Add(Me.radSampPres4)
        Me.GroupBox3.Controls.Add(Me.radSampPres3)
        Me.GroupBox3.Controls.Add(Me.radSampPres2)
        Me.GroupBox3.Controls.Add(Me.radSampPres1)
        Me.GroupBox3.Controls.Add(Me.radSampPres0)
        Me.GroupBox3.Location = New System.Drawing.Point(463, 39)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(173, 204)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Sample Preservation"
        '
        'radSampPres5
        '
        Me.radSampPres5.AutoSize = True
        Me.radSampPres5.Location = New System.Drawing.Point(17, 168)
        Me.radSampPres5.Name = "radSampPres5"
        Me.radSampPres5.Size = New System.Drawing.Size(123, 21)
        Me.radSampPres5.TabIndex = 5
        Me.radSampPres5.TabStop = True
        Me.radSampPres5.Text = "RadioButton13"
        Me.radSampPres5.UseVisualStyleBackColor = True
        '
        'radSampPres4
        '
        Me.radSampPres4.AutoSize = True
        Me.radSampPres4.Location = New System.Drawing.Point(17, 141)
        Me.radSampPres4.Name = "radSampPres4"
        Me.radSampPres4.Size = New System.Drawing.Size(123, 21)
        Me.radSampPres4.TabIndex = 4
        Me.radSampPres4.TabStop = True
        Me.radSampPres4.Text = "RadioButton14"
        Me.radSampPres4.UseVisualStyleBackColor = True
        '
        'radSampPres3
        '
        Me.radSampPres3.AutoSize = True
        Me.radSampPres3.Location = New System.Drawing.Point(17, 114)
        Me.radSampPres3.Name = "radSampPres3"
        Me.radSampPres3.Size = New System.Drawing.Size(123, 21)
        Me.radSampPres3.TabIndex = 3
        Me.radSampPres3.TabStop = True
        Me.radSampPres3.Text = "RadioButton15"
        Me.radSampPres3.UseVisualStyleBackColor = True
        '
        'radSampPres2
        '
        Me.radSampPres2.AutoSize = True
        Me.radSampPres2.Location = New System.Drawing.Point(17, 87)
        Me.radSampPres2.Name = "radSampPres2"
        Me.radSampPres2.Size = New System.Drawing.Size(123, 21)
        Me.radSampPres2.TabIndex = 2
        Me.radSampPres2.TabStop = True
        Me.radSampPres2.Text = "RadioButton16"
        Me.radSampPres2.UseVisualStyleBackColor = True
        '
        'radSampPres1
        '
        Me.radSampPres1.AutoSize = True
        Me.radSampPres1.Location = New System.Drawing.Point(17, 60)
        Me.radSampPres1.Name = "radSampPres1"
        Me.radSampPres1.Size = New System.Drawing.Size(123, 21)
        Me.radSampPres1.TabIndex = 1
        Me.radSampPres1.TabStop = True
        Me.radSampPres1.Text = "RadioButton17"
        Me.radSampPres1.UseVisualStyleBackColor = True
        '
        'radSampPres0
        '
        Me.radSampPres0.AutoSize = True
        Me.radSampPres0.Location = New System.Drawing.Point(17, 33)
        Me.radSampPres0.Name = "radSampPres0"
        Me.radSampPres0.Size = New System.Drawing.Size(123, 21)
        Me.radSampPres0.TabIndex = 0
        Me.radSampPres0.TabStop = True
        Me.radSampPres0.Text = "RadioButton18"
        Me.radSampPres0.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(576, 318)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(60, 27)
        Me.Button1.TabIndex = 3
        Me.Button1.Text = "OK"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 271)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Scale Factor:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1_SampAttribs.SetToolTip(Me.Label1, "Sample counts were multiplied by this number.")
        '
        'txtScaleFactor
        '
        Me.txtScaleFactor.Location = New System.Drawing.Point(128, 271)
        Me.txtScaleFactor.Name = "txtScaleFactor"
        Me.txtScaleFactor.Size = New System.Drawing.Size(69, 22)
        Me.txtScaleFactor.TabIndex = 5
        Me.ToolTip1_SampAttribs.SetToolTip(Me.txtScaleFactor, "Sample counts were multiplied by this number.")
        '
        'frmSampAttribs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(683, 357)
        Me.Controls.Add(Me.txtScaleFactor)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSampAttribs"
        Me.Text = "Sample Attributes"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents radSampType0 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampType5 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampType4 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampType3 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampType2 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampType1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents radSampSize5 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampSize4 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampSize3 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampSize2 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampSize1 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampSize0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents radSampPres5 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampPres4 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampPres3 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampPres2 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampPres1 As System.Windows.Forms.RadioButton
    Friend WithEvents radSampPres0 As System.Windows.Forms.RadioButton
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolTip1_SampAttribs As ToolTip
    Friend WithEvents txtScaleFactor As TextBox
End Class
