<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMiniDicEditBug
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
        Me.lblMasterDictNum = New System.Windows.Forms.Label()
        Me.txtBugAbbrev = New System.Windows.Forms.TextBox()
        Me.txtFullMasterName = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txt10DigitCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lable1 = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblMasterDictNum
        '
        Me.lblMasterDictNum.AutoSize = True
        Me.lblMasterDictNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMasterDictNum.Location = New System.Drawing.Point(12, 55)
        Me.lblMasterDictNum.Name = "lblMasterDictNum"
        Me.lblMasterDictNum.Size = New System.Drawing.Size(23, 25)
        Me.lblMasterDictNum.TabIndex = 0
        Me.lblMasterDictNum.Text = "#"
        '
        'txtBugAbbrev
        '
        Me.txtBugAbbrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBugAbbrev.Location = New System.Drawing.Point(475, 52)
        Me.txtBugAbbrev.Name = "txtBugAbbrev"
        Me.txtBugAbbrev.Size = New System.Drawing.Size(166, 30)
        Me.txtBugAbbrev.TabIndex = 1
        '
        'txtFullMasterName
        '
        Me.txtFullMasterName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFullMasterName.Location = New System.Drawing.Point(80, 52)
        Me.txtFullMasterName.Name = "txtFullMasterName"
        Me.txtFullMasterName.Size = New System.Drawing.Size(375, 30)
        Me.txtFullMasterName.TabIndex = 2
        '
        'txt10DigitCode
        '
        Me.txt10DigitCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt10DigitCode.Location = New System.Drawing.Point(665, 52)
        Me.txt10DigitCode.Name = "txt10DigitCode"
        Me.txt10DigitCode.Size = New System.Drawing.Size(166, 30)
        Me.txt10DigitCode.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(230, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Full Bug Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(503, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Bug Abbreviation"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(690, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 17)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "10-digit Code"
        '
        'lable1
        '
        Me.lable1.AutoSize = True
        Me.lable1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lable1.Location = New System.Drawing.Point(21, 23)
        Me.lable1.Name = "lable1"
        Me.lable1.Size = New System.Drawing.Size(23, 25)
        Me.lable1.TabIndex = 7
        Me.lable1.Text = "#"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(705, 105)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(106, 29)
        Me.cmdSave.TabIndex = 8
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(570, 105)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(106, 29)
        Me.cmdCancel.TabIndex = 9
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmMiniDicEditBug
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(908, 158)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.lable1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txt10DigitCode)
        Me.Controls.Add(Me.txtFullMasterName)
        Me.Controls.Add(Me.txtBugAbbrev)
        Me.Controls.Add(Me.lblMasterDictNum)
        Me.Name = "frmMiniDicEditBug"
        Me.Text = "Edit Bug Name"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMasterDictNum As System.Windows.Forms.Label
    Friend WithEvents txtBugAbbrev As System.Windows.Forms.TextBox
    Friend WithEvents txtFullMasterName As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txt10DigitCode As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lable1 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
