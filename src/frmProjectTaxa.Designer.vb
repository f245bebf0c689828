<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProjectTaxa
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
        Me.listboxProjectTaxa = New System.Windows.Forms.ListBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'listboxProjectTaxa
        '
        Me.listboxProjectTaxa.FormattingEnabled = True
        Me.listboxProjectTaxa.ItemHeight = 16
        Me.listboxProjectTaxa.Location = New System.Drawing.Point(26, 39)
        Me.listboxProjectTaxa.Name = "listboxProjectTaxa"
        Me.listboxProjectTaxa.Size = New System.Drawing.Size(290, 372)
        Me.listboxProjectTaxa.Sorted = True
        Me.listboxProjectTaxa.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(208, 429)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(119, 26)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Save List"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frmProjectTaxa
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(367, 468)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.listboxProjectTaxa)
        Me.Name = "frmProjectTaxa"
        Me.Text = "Project Taxa"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents listboxProjectTaxa As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
