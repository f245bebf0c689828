<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBiostratComments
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBiostratComments))
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.grpBiostrat_BELDEZO = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtBELDEZO_BiostratComments = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtGenusSpeciesLower = New System.Windows.Forms.TextBox()
        Me.txtGenusSpeciesUpper = New System.Windows.Forms.TextBox()
        Me.txtDatumName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtZoneName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboZone_Short = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.grpBiostrat_Industry = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtFormation = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtZone = New System.Windows.Forms.TextBox()
        Me.txtMa = New System.Windows.Forms.TextBox()
        Me.txtAge = New System.Windows.Forms.TextBox()
        Me.butInsertCurrentSecond = New System.Windows.Forms.Button()
        Me.butInsertCurrentTaxon = New System.Windows.Forms.Button()
        Me.txtSecondaryComment = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPrimaryBiostratComment = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtEvent = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.grpBiostrat_BELDEZO.SuspendLayout()
        Me.grpBiostrat_Industry.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(232, 368)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(62, 28)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(165, 368)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(62, 28)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'grpBiostrat_BELDEZO
        '
        Me.grpBiostrat_BELDEZO.Controls.Add(Me.Label11)
        Me.grpBiostrat_BELDEZO.Controls.Add(Me.txtBELDEZO_BiostratComments)
        Me.grpBiostrat_BELDEZO.Controls.Add(Me.Label10)
        Me.grpBiostrat_BELDEZO.Controls.Add(Me.Label9)
        Me.grpBiostrat_BELDEZO.Controls.Add(Me.txtGenusSpeciesLower)
        Me.grpBiostrat_BELDEZO.Controls.Add(Me.txtGenusSpeciesUpper)
        Me.grpBiostrat_BELDEZO.Controls.Add(Me.txtDatumName)
        Me.grpBiostrat_BELDEZO.Controls.Add(Me.Label5)
        Me.grpBiostrat_BELDEZO.Controls.Add(Me.txtZoneName)
        Me.grpBiostrat_BELDEZO.Controls.Add(Me.Label4)
        Me.grpBiostrat_BELDEZO.Controls.Add(Me.cboZone_Short)
        Me.grpBiostrat_BELDEZO.Controls.Add(Me.Label3)
        Me.grpBiostrat_BELDEZO.Location = New System.Drawing.Point(490, 10)
        Me.grpBiostrat_BELDEZO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpBiostrat_BELDEZO.Name = "grpBiostrat_BELDEZO"
        Me.grpBiostrat_BELDEZO.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpBiostrat_BELDEZO.Size = New System.Drawing.Size(387, 330)
        Me.grpBiostrat_BELDEZO.TabIndex = 14
        Me.grpBiostrat_BELDEZO.TabStop = False
        Me.grpBiostrat_BELDEZO.Text = "BELDEZO Biostratigraphy"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 262)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(89, 13)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Biostrat Comment"
        '
        'txtBELDEZO_BiostratComments
        '
        Me.txtBELDEZO_BiostratComments.Location = New System.Drawing.Point(20, 278)
        Me.txtBELDEZO_BiostratComments.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtBELDEZO_BiostratComments.Name = "txtBELDEZO_BiostratComments"
        Me.txtBELDEZO_BiostratComments.Size = New System.Drawing.Size(333, 20)
        Me.txtBELDEZO_BiostratComments.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(16, 116)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 13)
        Me.Label10.TabIndex = 23
        Me.Label10.Text = "Genus Species (lower boundary)"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(16, 75)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(162, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Genus Species (upper boundary)"
        '
        'txtGenusSpeciesLower
        '
        Me.txtGenusSpeciesLower.Location = New System.Drawing.Point(19, 132)
        Me.txtGenusSpeciesLower.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtGenusSpeciesLower.Name = "txtGenusSpeciesLower"
        Me.txtGenusSpeciesLower.Size = New System.Drawing.Size(333, 20)
        Me.txtGenusSpeciesLower.TabIndex = 7
        '
        'txtGenusSpeciesUpper
        '
        Me.txtGenusSpeciesUpper.Location = New System.Drawing.Point(19, 91)
        Me.txtGenusSpeciesUpper.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtGenusSpeciesUpper.Name = "txtGenusSpeciesUpper"
        Me.txtGenusSpeciesUpper.Size = New System.Drawing.Size(333, 20)
        Me.txtGenusSpeciesUpper.TabIndex = 6
        '
        'txtDatumName
        '
        Me.txtDatumName.Location = New System.Drawing.Point(19, 228)
        Me.txtDatumName.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtDatumName.Name = "txtDatumName"
        Me.txtDatumName.Size = New System.Drawing.Size(333, 20)
        Me.txtDatumName.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(16, 211)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Datum Name"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtZoneName
        '
        Me.txtZoneName.Location = New System.Drawing.Point(19, 177)
        Me.txtZoneName.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtZoneName.Name = "txtZoneName"
        Me.txtZoneName.Size = New System.Drawing.Size(334, 20)
        Me.txtZoneName.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(16, 161)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Zone Name"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboZone_Short
        '
        Me.cboZone_Short.FormattingEnabled = True
        Me.cboZone_Short.Location = New System.Drawing.Point(19, 47)
        Me.cboZone_Short.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.cboZone_Short.Name = "cboZone_Short"
        Me.cboZone_Short.Size = New System.Drawing.Size(276, 21)
        Me.cboZone_Short.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(16, 31)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "Zone Name (short)"
        '
        'grpBiostrat_Industry
        '
        Me.grpBiostrat_Industry.Controls.Add(Me.Label13)
        Me.grpBiostrat_Industry.Controls.Add(Me.txtEvent)
        Me.grpBiostrat_Industry.Controls.Add(Me.Label12)
        Me.grpBiostrat_Industry.Controls.Add(Me.txtFormation)
        Me.grpBiostrat_Industry.Controls.Add(Me.Label8)
        Me.grpBiostrat_Industry.Controls.Add(Me.Label7)
        Me.grpBiostrat_Industry.Controls.Add(Me.Label6)
        Me.grpBiostrat_Industry.Controls.Add(Me.txtZone)
        Me.grpBiostrat_Industry.Controls.Add(Me.txtMa)
        Me.grpBiostrat_Industry.Controls.Add(Me.txtAge)
        Me.grpBiostrat_Industry.Controls.Add(Me.butInsertCurrentSecond)
        Me.grpBiostrat_Industry.Controls.Add(Me.butInsertCurrentTaxon)
        Me.grpBiostrat_Industry.Controls.Add(Me.txtSecondaryComment)
        Me.grpBiostrat_Industry.Controls.Add(Me.Label2)
        Me.grpBiostrat_Industry.Controls.Add(Me.txtPrimaryBiostratComment)
        Me.grpBiostrat_Industry.Controls.Add(Me.Label1)
        Me.grpBiostrat_Industry.Location = New System.Drawing.Point(16, 10)
        Me.grpBiostrat_Industry.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpBiostrat_Industry.Name = "grpBiostrat_Industry"
        Me.grpBiostrat_Industry.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpBiostrat_Industry.Size = New System.Drawing.Size(461, 339)
        Me.grpBiostrat_Industry.TabIndex = 15
        Me.grpBiostrat_Industry.TabStop = False
        Me.grpBiostrat_Industry.Text = "Industry Biostrat"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(179, 285)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(56, 13)
        Me.Label12.TabIndex = 21
        Me.Label12.Text = "Formation:"
        '
        'txtFormation
        '
        Me.txtFormation.Location = New System.Drawing.Point(182, 301)
        Me.txtFormation.Name = "txtFormation"
        Me.txtFormation.Size = New System.Drawing.Size(189, 20)
        Me.txtFormation.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(29, 285)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Ma:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 240)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Zone:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(26, 197)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Age:"
        '
        'txtZone
        '
        Me.txtZone.Location = New System.Drawing.Point(28, 256)
        Me.txtZone.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtZone.Name = "txtZone"
        Me.txtZone.Size = New System.Drawing.Size(129, 20)
        Me.txtZone.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtZone, "Zone (CN15, etc.)")
        '
        'txtMa
        '
        Me.txtMa.Location = New System.Drawing.Point(28, 301)
        Me.txtMa.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMa.Name = "txtMa"
        Me.txtMa.Size = New System.Drawing.Size(125, 20)
        Me.txtMa.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.txtMa, "Millions of years (eg: 54.2, must be numeric)")
        '
        'txtAge
        '
        Me.txtAge.Location = New System.Drawing.Point(28, 214)
        Me.txtAge.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.Size = New System.Drawing.Size(273, 20)
        Me.txtAge.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.txtAge, "Age assignment (Lower Miocene, Oligocene, etc.)")
        '
        'butInsertCurrentSecond
        '
        Me.butInsertCurrentSecond.Location = New System.Drawing.Point(304, 119)
        Me.butInsertCurrentSecond.Name = "butInsertCurrentSecond"
        Me.butInsertCurrentSecond.Size = New System.Drawing.Size(132, 24)
        Me.butInsertCurrentSecond.TabIndex = 13
        Me.butInsertCurrentSecond.TabStop = False
        Me.butInsertCurrentSecond.Text = "Insert Current Taxon"
        Me.butInsertCurrentSecond.UseVisualStyleBackColor = True
        '
        'butInsertCurrentTaxon
        '
        Me.butInsertCurrentTaxon.Location = New System.Drawing.Point(308, 28)
        Me.butInsertCurrentTaxon.Name = "butInsertCurrentTaxon"
        Me.butInsertCurrentTaxon.Size = New System.Drawing.Size(132, 24)
        Me.butInsertCurrentTaxon.TabIndex = 12
        Me.butInsertCurrentTaxon.TabStop = False
        Me.butInsertCurrentTaxon.Text = "Insert Current Taxon"
        Me.butInsertCurrentTaxon.UseVisualStyleBackColor = True
        '
        'txtSecondaryComment
        '
        Me.txtSecondaryComment.Location = New System.Drawing.Point(28, 149)
        Me.txtSecondaryComment.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtSecondaryComment.Multiline = True
        Me.txtSecondaryComment.Name = "txtSecondaryComment"
        Me.txtSecondaryComment.Size = New System.Drawing.Size(410, 41)
        Me.txtSecondaryComment.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(29, 132)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 13)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "Secondary Comment:"
        '
        'txtPrimaryBiostratComment
        '
        Me.txtPrimaryBiostratComment.Location = New System.Drawing.Point(32, 57)
        Me.txtPrimaryBiostratComment.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtPrimaryBiostratComment.Multiline = True
        Me.txtPrimaryBiostratComment.Name = "txtPrimaryBiostratComment"
        Me.txtPrimaryBiostratComment.Size = New System.Drawing.Size(410, 41)
        Me.txtPrimaryBiostratComment.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 42)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Primary Biostrat Comment:"
        '
        'txtEvent
        '
        Me.txtEvent.Location = New System.Drawing.Point(182, 255)
        Me.txtEvent.Margin = New System.Windows.Forms.Padding(2)
        Me.txtEvent.Name = "txtEvent"
        Me.txtEvent.Size = New System.Drawing.Size(129, 20)
        Me.txtEvent.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.txtEvent, "Zone (CN15, etc.)")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(179, 240)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(38, 13)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Event:"
        '
        'frmBiostratComments
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(925, 417)
        Me.Controls.Add(Me.grpBiostrat_Industry)
        Me.Controls.Add(Me.grpBiostrat_BELDEZO)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.Name = "frmBiostratComments"
        Me.Text = "Biostratigraphy"
        Me.grpBiostrat_BELDEZO.ResumeLayout(False)
        Me.grpBiostrat_BELDEZO.PerformLayout()
        Me.grpBiostrat_Industry.ResumeLayout(False)
        Me.grpBiostrat_Industry.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents grpBiostrat_BELDEZO As System.Windows.Forms.GroupBox
    Friend WithEvents txtDatumName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtZoneName As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboZone_Short As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents grpBiostrat_Industry As System.Windows.Forms.GroupBox
    Friend WithEvents butInsertCurrentSecond As System.Windows.Forms.Button
    Friend WithEvents butInsertCurrentTaxon As System.Windows.Forms.Button
    Friend WithEvents txtSecondaryComment As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPrimaryBiostratComment As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtZone As System.Windows.Forms.TextBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtMa As System.Windows.Forms.TextBox
    Friend WithEvents txtAge As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtGenusSpeciesLower As System.Windows.Forms.TextBox
    Friend WithEvents txtGenusSpeciesUpper As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBELDEZO_BiostratComments As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtFormation As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtEvent As TextBox
End Class
