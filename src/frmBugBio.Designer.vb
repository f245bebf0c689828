<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBugBio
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBugBio))
        Me.pictThumb1 = New System.Windows.Forms.PictureBox()
        Me.pictThumb2 = New System.Windows.Forms.PictureBox()
        Me.pictThumb3 = New System.Windows.Forms.PictureBox()
        Me.pictThumb4 = New System.Windows.Forms.PictureBox()
        Me.pictThumb5 = New System.Windows.Forms.PictureBox()
        Me.picThmbOriginal = New System.Windows.Forms.PictureBox()
        Me.cmdApplyChanges = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdBrowsePics = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdCompareBug1 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.QueenImage2 = New Queens_ImageControl.ImageControl()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.richtxtBio2 = New System.Windows.Forms.RichTextBox()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.QueenImage3 = New Queens_ImageControl.ImageControl()
        Me.richtxtBio3 = New System.Windows.Forms.RichTextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboAltPicList = New System.Windows.Forms.ComboBox()
        Me.pictThumb6 = New System.Windows.Forms.PictureBox()
        Me.pictThumb11 = New System.Windows.Forms.PictureBox()
        Me.pictThumb10 = New System.Windows.Forms.PictureBox()
        Me.pictThumb9 = New System.Windows.Forms.PictureBox()
        Me.pictThumb8 = New System.Windows.Forms.PictureBox()
        Me.pictThumb7 = New System.Windows.Forms.PictureBox()
        CType(Me.pictThumb1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictThumb2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictThumb3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictThumb4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictThumb5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picThmbOriginal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.pictThumb6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictThumb11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictThumb10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictThumb9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictThumb8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pictThumb7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pictThumb1
        '
        Me.pictThumb1.Location = New System.Drawing.Point(123, 48)
        Me.pictThumb1.Name = "pictThumb1"
        Me.pictThumb1.Size = New System.Drawing.Size(62, 63)
        Me.pictThumb1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictThumb1.TabIndex = 2
        Me.pictThumb1.TabStop = False
        '
        'pictThumb2
        '
        Me.pictThumb2.Location = New System.Drawing.Point(201, 48)
        Me.pictThumb2.Name = "pictThumb2"
        Me.pictThumb2.Size = New System.Drawing.Size(62, 63)
        Me.pictThumb2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictThumb2.TabIndex = 3
        Me.pictThumb2.TabStop = False
        '
        'pictThumb3
        '
        Me.pictThumb3.Location = New System.Drawing.Point(278, 48)
        Me.pictThumb3.Name = "pictThumb3"
        Me.pictThumb3.Size = New System.Drawing.Size(62, 63)
        Me.pictThumb3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictThumb3.TabIndex = 4
        Me.pictThumb3.TabStop = False
        '
        'pictThumb4
        '
        Me.pictThumb4.Location = New System.Drawing.Point(356, 48)
        Me.pictThumb4.Name = "pictThumb4"
        Me.pictThumb4.Size = New System.Drawing.Size(62, 63)
        Me.pictThumb4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictThumb4.TabIndex = 5
        Me.pictThumb4.TabStop = False
        '
        'pictThumb5
        '
        Me.pictThumb5.Location = New System.Drawing.Point(434, 48)
        Me.pictThumb5.Name = "pictThumb5"
        Me.pictThumb5.Size = New System.Drawing.Size(62, 63)
        Me.pictThumb5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.pictThumb5.TabIndex = 6
        Me.pictThumb5.TabStop = False
        '
        'picThmbOriginal
        '
        Me.picThmbOriginal.Location = New System.Drawing.Point(45, 49)
        Me.picThmbOriginal.Name = "picThmbOriginal"
        Me.picThmbOriginal.Size = New System.Drawing.Size(62, 62)
        Me.picThmbOriginal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picThmbOriginal.TabIndex = 7
        Me.picThmbOriginal.TabStop = False
        '
        'cmdApplyChanges
        '
        Me.cmdApplyChanges.Location = New System.Drawing.Point(782, 85)
        Me.cmdApplyChanges.Name = "cmdApplyChanges"
        Me.cmdApplyChanges.Size = New System.Drawing.Size(160, 63)
        Me.cmdApplyChanges.TabIndex = 8
        Me.cmdApplyChanges.Text = "Apply Changes"
        Me.ToolTip1.SetToolTip(Me.cmdApplyChanges, "Save changes after editing")
        Me.cmdApplyChanges.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(1445, 119)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(99, 45)
        Me.cmdExit.TabIndex = 9
        Me.cmdExit.Text = "Exit"
        Me.ToolTip1.SetToolTip(Me.cmdExit, "Close this window")
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdBrowsePics
        '
        Me.cmdBrowsePics.Image = CType(resources.GetObject("cmdBrowsePics.Image"), System.Drawing.Image)
        Me.cmdBrowsePics.Location = New System.Drawing.Point(722, 85)
        Me.cmdBrowsePics.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdBrowsePics.Name = "cmdBrowsePics"
        Me.cmdBrowsePics.Size = New System.Drawing.Size(46, 63)
        Me.cmdBrowsePics.TabIndex = 10
        Me.cmdBrowsePics.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(526, 20)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Click image, then use mouse wheel to zoom, hold left button down to pan."
        '
        'cmdCompareBug1
        '
        Me.cmdCompareBug1.Font = New System.Drawing.Font("Microsoft Sans Serif", 19.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCompareBug1.Location = New System.Drawing.Point(514, 48)
        Me.cmdCompareBug1.Name = "cmdCompareBug1"
        Me.cmdCompareBug1.Size = New System.Drawing.Size(58, 63)
        Me.cmdCompareBug1.TabIndex = 13
        Me.cmdCompareBug1.Text = "+"
        Me.ToolTip1.SetToolTip(Me.cmdCompareBug1, "Compare more fossil images")
        Me.cmdCompareBug1.UseVisualStyleBackColor = True
        '
        'QueenImage2
        '
        Me.QueenImage2.AutoSize = True
        Me.QueenImage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.QueenImage2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QueenImage2.Image = Nothing
        Me.QueenImage2.initialimage = Nothing
        Me.QueenImage2.Location = New System.Drawing.Point(0, 0)
        Me.QueenImage2.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.QueenImage2.Name = "QueenImage2"
        Me.QueenImage2.Origin = New System.Drawing.Point(0, 0)
        Me.QueenImage2.PanButton = System.Windows.Forms.MouseButtons.Left
        Me.QueenImage2.PanMode = True
        Me.QueenImage2.ScrollbarsVisible = False
        Me.QueenImage2.Size = New System.Drawing.Size(801, 369)
        Me.QueenImage2.StretchImageToFit = False
        Me.QueenImage2.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.QueenImage2, "Image of selected bug goes here.")
        Me.QueenImage2.ZoomFactor = 1R
        Me.QueenImage2.ZoomOnMouseWheel = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Top
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer1.Size = New System.Drawing.Size(1574, 623)
        Me.SplitContainer1.SplitterDistance = 805
        Me.SplitContainer1.SplitterWidth = 18
        Me.SplitContainer1.TabIndex = 14
        '
        'SplitContainer2
        '
        Me.SplitContainer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.QueenImage2)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.richtxtBio2)
        Me.SplitContainer2.Size = New System.Drawing.Size(805, 623)
        Me.SplitContainer2.SplitterDistance = 373
        Me.SplitContainer2.SplitterWidth = 20
        Me.SplitContainer2.TabIndex = 0
        '
        'richtxtBio2
        '
        Me.richtxtBio2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.richtxtBio2.Location = New System.Drawing.Point(0, 0)
        Me.richtxtBio2.Name = "richtxtBio2"
        Me.richtxtBio2.Size = New System.Drawing.Size(801, 226)
        Me.richtxtBio2.TabIndex = 1
        Me.richtxtBio2.Text = ""
        '
        'SplitContainer3
        '
        Me.SplitContainer3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.QueenImage3)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.richtxtBio3)
        Me.SplitContainer3.Size = New System.Drawing.Size(751, 623)
        Me.SplitContainer3.SplitterDistance = 381
        Me.SplitContainer3.SplitterWidth = 20
        Me.SplitContainer3.TabIndex = 0
        '
        'QueenImage3
        '
        Me.QueenImage3.AutoSize = True
        Me.QueenImage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.QueenImage3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QueenImage3.Image = Nothing
        Me.QueenImage3.initialimage = Nothing
        Me.QueenImage3.Location = New System.Drawing.Point(0, 0)
        Me.QueenImage3.Margin = New System.Windows.Forms.Padding(6, 8, 6, 8)
        Me.QueenImage3.Name = "QueenImage3"
        Me.QueenImage3.Origin = New System.Drawing.Point(0, 0)
        Me.QueenImage3.PanButton = System.Windows.Forms.MouseButtons.Left
        Me.QueenImage3.PanMode = True
        Me.QueenImage3.ScrollbarsVisible = False
        Me.QueenImage3.Size = New System.Drawing.Size(747, 377)
        Me.QueenImage3.StretchImageToFit = False
        Me.QueenImage3.TabIndex = 13
        Me.QueenImage3.ZoomFactor = 1R
        Me.QueenImage3.ZoomOnMouseWheel = True
        '
        'richtxtBio3
        '
        Me.richtxtBio3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.richtxtBio3.Location = New System.Drawing.Point(0, 0)
        Me.richtxtBio3.Name = "richtxtBio3"
        Me.richtxtBio3.Size = New System.Drawing.Size(747, 218)
        Me.richtxtBio3.TabIndex = 2
        Me.richtxtBio3.Text = ""
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.pictThumb7)
        Me.Panel1.Controls.Add(Me.pictThumb8)
        Me.Panel1.Controls.Add(Me.pictThumb9)
        Me.Panel1.Controls.Add(Me.pictThumb10)
        Me.Panel1.Controls.Add(Me.pictThumb11)
        Me.Panel1.Controls.Add(Me.pictThumb6)
        Me.Panel1.Controls.Add(Me.cboAltPicList)
        Me.Panel1.Controls.Add(Me.cmdApplyChanges)
        Me.Panel1.Controls.Add(Me.pictThumb1)
        Me.Panel1.Controls.Add(Me.cmdCompareBug1)
        Me.Panel1.Controls.Add(Me.pictThumb2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.pictThumb3)
        Me.Panel1.Controls.Add(Me.cmdBrowsePics)
        Me.Panel1.Controls.Add(Me.pictThumb4)
        Me.Panel1.Controls.Add(Me.cmdExit)
        Me.Panel1.Controls.Add(Me.pictThumb5)
        Me.Panel1.Controls.Add(Me.picThmbOriginal)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 799)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1574, 227)
        Me.Panel1.TabIndex = 15
        '
        'cboAltPicList
        '
        Me.cboAltPicList.FormattingEnabled = True
        Me.cboAltPicList.Location = New System.Drawing.Point(1049, 25)
        Me.cboAltPicList.Name = "cboAltPicList"
        Me.cboAltPicList.Size = New System.Drawing.Size(511, 28)
        Me.cboAltPicList.TabIndex = 14
        Me.cboAltPicList.Text = "more bugs..."
        '
        'pictThumb6
        '
        Me.pictThumb6.Location = New System.Drawing.Point(45, 132)
        Me.pictThumb6.Name = "pictThumb6"
        Me.pictThumb6.Size = New System.Drawing.Size(62, 62)
        Me.pictThumb6.TabIndex = 15
        Me.pictThumb6.TabStop = False
        '
        'pictThumb11
        '
        Me.pictThumb11.Location = New System.Drawing.Point(434, 132)
        Me.pictThumb11.Name = "pictThumb11"
        Me.pictThumb11.Size = New System.Drawing.Size(62, 62)
        Me.pictThumb11.TabIndex = 16
        Me.pictThumb11.TabStop = False
        '
        'pictThumb10
        '
        Me.pictThumb10.Location = New System.Drawing.Point(356, 132)
        Me.pictThumb10.Name = "pictThumb10"
        Me.pictThumb10.Size = New System.Drawing.Size(62, 62)
        Me.pictThumb10.TabIndex = 17
        Me.pictThumb10.TabStop = False
        '
        'pictThumb9
        '
        Me.pictThumb9.Location = New System.Drawing.Point(278, 132)
        Me.pictThumb9.Name = "pictThumb9"
        Me.pictThumb9.Size = New System.Drawing.Size(62, 62)
        Me.pictThumb9.TabIndex = 18
        Me.pictThumb9.TabStop = False
        '
        'pictThumb8
        '
        Me.pictThumb8.Location = New System.Drawing.Point(201, 132)
        Me.pictThumb8.Name = "pictThumb8"
        Me.pictThumb8.Size = New System.Drawing.Size(62, 62)
        Me.pictThumb8.TabIndex = 19
        Me.pictThumb8.TabStop = False
        '
        'pictThumb7
        '
        Me.pictThumb7.Location = New System.Drawing.Point(123, 132)
        Me.pictThumb7.Name = "pictThumb7"
        Me.pictThumb7.Size = New System.Drawing.Size(62, 62)
        Me.pictThumb7.TabIndex = 20
        Me.pictThumb7.TabStop = False
        '
        'frmBugBio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1574, 1026)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBugBio"
        Me.Text = "frmBugBio"
        CType(Me.pictThumb1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictThumb2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictThumb3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictThumb4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictThumb5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picThmbOriginal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.pictThumb6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictThumb11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictThumb10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictThumb9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictThumb8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pictThumb7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pictThumb1 As System.Windows.Forms.PictureBox
    Friend WithEvents pictThumb2 As System.Windows.Forms.PictureBox
    Friend WithEvents pictThumb3 As System.Windows.Forms.PictureBox
    Friend WithEvents pictThumb4 As System.Windows.Forms.PictureBox
    Friend WithEvents pictThumb5 As System.Windows.Forms.PictureBox
    Friend WithEvents picThmbOriginal As System.Windows.Forms.PictureBox
    Friend WithEvents cmdApplyChanges As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdBrowsePics As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Label1 As Label
    Friend WithEvents cmdCompareBug1 As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents QueenImage2 As Queens_ImageControl.ImageControl
    Friend WithEvents SplitContainer3 As SplitContainer
    Friend WithEvents richtxtBio2 As RichTextBox
    Friend WithEvents Panel1 As Panel
    Friend WithEvents QueenImage3 As Queens_ImageControl.ImageControl
    Friend WithEvents richtxtBio3 As RichTextBox
    Friend WithEvents cboAltPicList As ComboBox
    Friend WithEvents pictThumb6 As PictureBox
    Friend WithEvents pictThumb7 As PictureBox
    Friend WithEvents pictThumb8 As PictureBox
    Friend WithEvents pictThumb9 As PictureBox
    Friend WithEvents pictThumb10 As PictureBox
    Friend WithEvents pictThumb11 As PictureBox
End Class
