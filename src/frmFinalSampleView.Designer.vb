<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinalSampleView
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
        Me.txtFinalSampleView = New System.Windows.Forms.TextBox()
        Me.cmdContinueSaveClose = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtFinalSampleView
        '
        Me.txtFinalSampleView.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.txtFinalSampleView.Location = New System.Drawing.Point(12, 12)
        Me.txtFinalSampleView.Multiline = True
        Me.txtFinalSampleView.Name = "txtFinalSampleView"
        Me.txtFinalSampleView.ReadOnly = True
        Me.txtFinalSampleView.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtFinalSampleView.Size = New System.Drawing.Size(660, 480)
        Me.txtFinalSampleView.TabIndex = 2
        Me.txtFinalSampleView.WordWrap = False
        '
        'cmdContinueSaveClose
        '
        Me.cmdContinueSaveClose.Location = New System.Drawing.Point(382, 504)
        Me.cmdContinueSaveClose.Name = "cmdContinueSaveClose"
        Me.cmdContinueSaveClose.Size = New System.Drawing.Size(170, 30)
        Me.cmdContinueSaveClose.TabIndex = 0
        Me.cmdContinueSaveClose.Text = "Continue (Save and Close)"
        Me.cmdContinueSaveClose.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(562, 504)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(110, 30)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmFinalSampleView
        '
        Me.AcceptButton = Me.cmdContinueSaveClose
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(684, 546)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdContinueSaveClose)
        Me.Controls.Add(Me.txtFinalSampleView)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFinalSampleView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Final Sample View"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFinalSampleView As System.Windows.Forms.TextBox
    Friend WithEvents cmdContinueSaveClose As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
