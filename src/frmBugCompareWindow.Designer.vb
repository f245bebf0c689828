<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBugCompareWindow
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
        Me.cboComparePicList = New System.Windows.Forms.ComboBox()
        Me.QueenImageCompare = New Queens_ImageControl.ImageControl()
        Me.SuspendLayout()
        '
        'cboComparePicList
        '
        Me.cboComparePicList.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboComparePicList.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboComparePicList.Name = "cboComparePicList"
        Me.cboComparePicList.TabIndex = 0
        '
        'QueenImageCompare
        '
        Me.QueenImageCompare.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.QueenImageCompare.Dock = System.Windows.Forms.DockStyle.Fill
        Me.QueenImageCompare.Name = "QueenImageCompare"
        Me.QueenImageCompare.PanButton = System.Windows.Forms.MouseButtons.Left
        Me.QueenImageCompare.PanMode = True
        Me.QueenImageCompare.TabIndex = 1
        Me.QueenImageCompare.ZoomFactor = 1.0R
        Me.QueenImageCompare.ZoomOnMouseWheel = True
        '
        'frmBugCompareWindow
        '
        Me.ClientSize = New System.Drawing.Size(640, 520)
        Me.Controls.Add(Me.QueenImageCompare)
        Me.Controls.Add(Me.cboComparePicList)
        Me.Name = "frmBugCompareWindow"
        Me.Text = "Compare Taxon"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboComparePicList As System.Windows.Forms.ComboBox
    Friend WithEvents QueenImageCompare As Queens_ImageControl.ImageControl
End Class
