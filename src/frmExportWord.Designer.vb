<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportWord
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
        Me.cmdExportNow = New System.Windows.Forms.Button()
        Me.cmdQuit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdExportNow
        '
        Me.cmdExportNow.Location = New System.Drawing.Point(28, 66)
        Me.cmdExportNow.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdExportNow.Name = "cmdExportNow"
        Me.cmdExportNow.Size = New System.Drawing.Size(124, 55)
        Me.cmdExportNow.TabIndex = 1
        Me.cmdExportNow.Text = "Export Now"
        Me.cmdExportNow.UseVisualStyleBackColor = True
        '
        'cmdQuit
        '
        Me.cmdQuit.Location = New System.Drawing.Point(181, 67)
        Me.cmdQuit.Name = "cmdQuit"
        Me.cmdQuit.Size = New System.Drawing.Size(124, 55)
        Me.cmdQuit.TabIndex = 2
        Me.cmdQuit.Text = "Quit"
        Me.cmdQuit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 153)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(322, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "This function will open MS Word and create a 2-column document."
        '
        'frmExportWord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(346, 233)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdQuit)
        Me.Controls.Add(Me.cmdExportNow)
        Me.Name = "frmExportWord"
        Me.Text = "Export to Word"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmdExportNow As Button
    Friend WithEvents cmdQuit As Button
    Friend WithEvents Label1 As Label
End Class
