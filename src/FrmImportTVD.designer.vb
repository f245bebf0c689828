<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImportTVD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImportTVD))
        Me.CmdBrowseDirSurveyFile = New System.Windows.Forms.Button()
        Me.CmdViewTVDFile = New System.Windows.Forms.Button()
        Me.txtTVDFile = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RadLAS_TVD = New System.Windows.Forms.RadioButton()
        Me.RadBut_DirSurvey = New System.Windows.Forms.RadioButton()
        Me.CmdLoadTVD = New System.Windows.Forms.Button()
        Me.DgvMD_TVD = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CmdRewriteBWD = New System.Windows.Forms.Button()
        Me.LblBackFile = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        CType(Me.DgvMD_TVD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CmdBrowseDirSurveyFile
        '
        Me.CmdBrowseDirSurveyFile.Image = CType(resources.GetObject("CmdBrowseDirSurveyFile.Image"), System.Drawing.Image)
        Me.CmdBrowseDirSurveyFile.Location = New System.Drawing.Point(52, 38)
        Me.CmdBrowseDirSurveyFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdBrowseDirSurveyFile.Name = "CmdBrowseDirSurveyFile"
        Me.CmdBrowseDirSurveyFile.Size = New System.Drawing.Size(51, 40)
        Me.CmdBrowseDirSurveyFile.TabIndex = 0
        Me.CmdBrowseDirSurveyFile.UseVisualStyleBackColor = True
        '
        'CmdViewTVDFile
        '
        Me.CmdViewTVDFile.Image = CType(resources.GetObject("CmdViewTVDFile.Image"), System.Drawing.Image)
        Me.CmdViewTVDFile.Location = New System.Drawing.Point(573, 38)
        Me.CmdViewTVDFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdViewTVDFile.Name = "CmdViewTVDFile"
        Me.CmdViewTVDFile.Size = New System.Drawing.Size(51, 40)
        Me.CmdViewTVDFile.TabIndex = 1
        Me.CmdViewTVDFile.UseVisualStyleBackColor = True
        '
        'txtTVDFile
        '
        Me.txtTVDFile.Location = New System.Drawing.Point(112, 43)
        Me.txtTVDFile.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtTVDFile.Name = "txtTVDFile"
        Me.txtTVDFile.Size = New System.Drawing.Size(430, 26)
        Me.txtTVDFile.TabIndex = 2
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RadLAS_TVD)
        Me.GroupBox1.Controls.Add(Me.RadBut_DirSurvey)
        Me.GroupBox1.Location = New System.Drawing.Point(52, 111)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(405, 82)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "TVD File Options"
        '
        'RadLAS_TVD
        '
        Me.RadLAS_TVD.AutoSize = True
        Me.RadLAS_TVD.Checked = True
        Me.RadLAS_TVD.Location = New System.Drawing.Point(28, 29)
        Me.RadLAS_TVD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadLAS_TVD.Name = "RadLAS_TVD"
        Me.RadLAS_TVD.Size = New System.Drawing.Size(94, 24)
        Me.RadLAS_TVD.TabIndex = 1
        Me.RadLAS_TVD.TabStop = True
        Me.RadLAS_TVD.Text = "LAS File"
        Me.RadLAS_TVD.UseVisualStyleBackColor = True
        '
        'RadBut_DirSurvey
        '
        Me.RadBut_DirSurvey.AutoSize = True
        Me.RadBut_DirSurvey.Location = New System.Drawing.Point(215, 29)
        Me.RadBut_DirSurvey.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.RadBut_DirSurvey.Name = "RadBut_DirSurvey"
        Me.RadBut_DirSurvey.Size = New System.Drawing.Size(161, 24)
        Me.RadBut_DirSurvey.TabIndex = 0
        Me.RadBut_DirSurvey.Text = "Directional Survey"
        Me.RadBut_DirSurvey.UseVisualStyleBackColor = True
        '
        'CmdLoadTVD
        '
        Me.CmdLoadTVD.Location = New System.Drawing.Point(498, 125)
        Me.CmdLoadTVD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdLoadTVD.Name = "CmdLoadTVD"
        Me.CmdLoadTVD.Size = New System.Drawing.Size(126, 55)
        Me.CmdLoadTVD.TabIndex = 4
        Me.CmdLoadTVD.Text = "Load TVD File"
        Me.CmdLoadTVD.UseVisualStyleBackColor = True
        '
        'DgvMD_TVD
        '
        Me.DgvMD_TVD.AllowUserToAddRows = False
        Me.DgvMD_TVD.AllowUserToDeleteRows = False
        Me.DgvMD_TVD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DgvMD_TVD.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2})
        Me.DgvMD_TVD.Location = New System.Drawing.Point(112, 231)
        Me.DgvMD_TVD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.DgvMD_TVD.Name = "DgvMD_TVD"
        Me.DgvMD_TVD.ReadOnly = True
        Me.DgvMD_TVD.RowHeadersWidth = 62
        Me.DgvMD_TVD.Size = New System.Drawing.Size(368, 549)
        Me.DgvMD_TVD.TabIndex = 5
        '
        'Column1
        '
        Me.Column1.HeaderText = ""
        Me.Column1.MinimumWidth = 8
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 150
        '
        'Column2
        '
        Me.Column2.HeaderText = ""
        Me.Column2.MinimumWidth = 8
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 150
        '
        'CmdRewriteBWD
        '
        Me.CmdRewriteBWD.Location = New System.Drawing.Point(540, 668)
        Me.CmdRewriteBWD.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CmdRewriteBWD.Name = "CmdRewriteBWD"
        Me.CmdRewriteBWD.Size = New System.Drawing.Size(162, 53)
        Me.CmdRewriteBWD.TabIndex = 6
        Me.CmdRewriteBWD.Text = "Re-write BWD file"
        Me.CmdRewriteBWD.UseVisualStyleBackColor = True
        '
        'LblBackFile
        '
        Me.LblBackFile.AutoSize = True
        Me.LblBackFile.Location = New System.Drawing.Point(88, 809)
        Me.LblBackFile.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LblBackFile.Name = "LblBackFile"
        Me.LblBackFile.Size = New System.Drawing.Size(95, 20)
        Me.LblBackFile.TabIndex = 7
        Me.LblBackFile.Text = "Backup file: "
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(540, 741)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(162, 53)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'FrmImportTVD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(738, 843)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.LblBackFile)
        Me.Controls.Add(Me.CmdRewriteBWD)
        Me.Controls.Add(Me.DgvMD_TVD)
        Me.Controls.Add(Me.CmdLoadTVD)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtTVDFile)
        Me.Controls.Add(Me.CmdViewTVDFile)
        Me.Controls.Add(Me.CmdBrowseDirSurveyFile)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FrmImportTVD"
        Me.Text = "FrmImportTVD"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.DgvMD_TVD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CmdBrowseDirSurveyFile As System.Windows.Forms.Button
    Friend WithEvents CmdViewTVDFile As System.Windows.Forms.Button
    Friend WithEvents txtTVDFile As System.Windows.Forms.TextBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadLAS_TVD As System.Windows.Forms.RadioButton
    Friend WithEvents RadBut_DirSurvey As System.Windows.Forms.RadioButton
    Friend WithEvents CmdLoadTVD As System.Windows.Forms.Button
    Friend WithEvents DgvMD_TVD As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CmdRewriteBWD As System.Windows.Forms.Button
    Friend WithEvents LblBackFile As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
