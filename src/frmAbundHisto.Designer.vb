<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbundHisto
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbundHisto))
        Me.lblMousePosition = New System.Windows.Forms.Label()
        Me.txtTopUserDepth = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtBaseUserDepth = New System.Windows.Forms.TextBox()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.cmdDefinitions = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblMousePosition
        '
        Me.lblMousePosition.AutoSize = True
        Me.lblMousePosition.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblMousePosition.Location = New System.Drawing.Point(8, 15)
        Me.lblMousePosition.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMousePosition.Name = "lblMousePosition"
        Me.lblMousePosition.Size = New System.Drawing.Size(25, 13)
        Me.lblMousePosition.TabIndex = 10
        Me.lblMousePosition.Text = "      "
        '
        'txtTopUserDepth
        '
        Me.txtTopUserDepth.Location = New System.Drawing.Point(4, 3)
        Me.txtTopUserDepth.Margin = New System.Windows.Forms.Padding(2)
        Me.txtTopUserDepth.Name = "txtTopUserDepth"
        Me.txtTopUserDepth.Size = New System.Drawing.Size(54, 20)
        Me.txtTopUserDepth.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.txtTopUserDepth, "Starting Depth")
        '
        'txtBaseUserDepth
        '
        Me.txtBaseUserDepth.Location = New System.Drawing.Point(4, 27)
        Me.txtBaseUserDepth.Margin = New System.Windows.Forms.Padding(2)
        Me.txtBaseUserDepth.Name = "txtBaseUserDepth"
        Me.txtBaseUserDepth.Size = New System.Drawing.Size(54, 20)
        Me.txtBaseUserDepth.TabIndex = 29
        Me.ToolTip1.SetToolTip(Me.txtBaseUserDepth, "Bottom Depth")
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Image = CType(resources.GetObject("cmdRefresh.Image"), System.Drawing.Image)
        Me.cmdRefresh.Location = New System.Drawing.Point(62, 3)
        Me.cmdRefresh.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(28, 28)
        Me.cmdRefresh.TabIndex = 38
        Me.ToolTip1.SetToolTip(Me.cmdRefresh, "Refresh screen")
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'cmdDefinitions
        '
        Me.cmdDefinitions.Image = CType(resources.GetObject("cmdDefinitions.Image"), System.Drawing.Image)
        Me.cmdDefinitions.Location = New System.Drawing.Point(92, 3)
        Me.cmdDefinitions.Name = "cmdDefinitions"
        Me.cmdDefinitions.Size = New System.Drawing.Size(28, 28)
        Me.cmdDefinitions.TabIndex = 75
        Me.ToolTip1.SetToolTip(Me.cmdDefinitions, "Compose taxa list and other defaults")
        Me.cmdDefinitions.UseVisualStyleBackColor = True
        '
        'frmAbundHisto
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1117, 513)
        Me.Controls.Add(Me.cmdDefinitions)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.txtBaseUserDepth)
        Me.Controls.Add(Me.txtTopUserDepth)
        Me.Controls.Add(Me.lblMousePosition)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmAbundHisto"
        Me.Text = "Abundance Histograms"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMousePosition As System.Windows.Forms.Label
    Friend WithEvents txtTopUserDepth As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtBaseUserDepth As System.Windows.Forms.TextBox
    Friend WithEvents cmdRefresh As Button
    Friend WithEvents cmdDefinitions As Button
End Class
