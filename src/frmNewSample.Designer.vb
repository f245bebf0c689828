<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewSample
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewSample))
        Me.grpBELDEZO_Sample = New System.Windows.Forms.GroupBox()
        Me.lblExpedSiteHole = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cboBELDEZO_SampleType = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtBELDEZO_SampleDepth = New System.Windows.Forms.TextBox()
        Me.cmdCancel_BELDEZO = New System.Windows.Forms.Button()
        Me.cmdSync_BELDEZO = New System.Windows.Forms.Button()
        Me.cmd_BELDEZO_OK = New System.Windows.Forms.Button()
        Me.txtIOPD_BottomDepth_m = New System.Windows.Forms.TextBox()
        Me.txtIOPD_TopDepth_m = New System.Windows.Forms.TextBox()
        Me.txtBELDEZO_Bottom_cm = New System.Windows.Forms.TextBox()
        Me.txtBELDEZO_Top_cm = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboBELDEZO_SampleID = New System.Windows.Forms.ComboBox()
        Me.grpIndustryNewSample = New System.Windows.Forms.GroupBox()
        Me.lblSplit = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkSplit = New System.Windows.Forms.CheckBox()
        Me.txtSampInterv2 = New System.Windows.Forms.TextBox()
        Me.txtSampInterv1 = New System.Windows.Forms.TextBox()
        Me.txtSectionID = New System.Windows.Forms.TextBox()
        Me.txtCoreID = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.butOK = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboSampleSize = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboSampleTypes = New System.Windows.Forms.ComboBox()
        Me.txtExamInterval = New System.Windows.Forms.TextBox()
        Me.txtSampleInterval = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLastSample = New System.Windows.Forms.TextBox()
        Me.lblLastSample = New System.Windows.Forms.Label()
        Me.lblNewSample = New System.Windows.Forms.Label()
        Me.txtNewSample = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.grpBELDEZO_Sample.SuspendLayout()
        Me.grpIndustryNewSample.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpBELDEZO_Sample
        '
        Me.grpBELDEZO_Sample.Controls.Add(Me.lblExpedSiteHole)
        Me.grpBELDEZO_Sample.Controls.Add(Me.Label17)
        Me.grpBELDEZO_Sample.Controls.Add(Me.cboBELDEZO_SampleType)
        Me.grpBELDEZO_Sample.Controls.Add(Me.Label14)
        Me.grpBELDEZO_Sample.Controls.Add(Me.Label13)
        Me.grpBELDEZO_Sample.Controls.Add(Me.txtBELDEZO_SampleDepth)
        Me.grpBELDEZO_Sample.Controls.Add(Me.cmdCancel_BELDEZO)
        Me.grpBELDEZO_Sample.Controls.Add(Me.cmdSync_BELDEZO)
        Me.grpBELDEZO_Sample.Controls.Add(Me.cmd_BELDEZO_OK)
        Me.grpBELDEZO_Sample.Controls.Add(Me.txtIOPD_BottomDepth_m)
        Me.grpBELDEZO_Sample.Controls.Add(Me.txtIOPD_TopDepth_m)
        Me.grpBELDEZO_Sample.Controls.Add(Me.txtBELDEZO_Bottom_cm)
        Me.grpBELDEZO_Sample.Controls.Add(Me.txtBELDEZO_Top_cm)
        Me.grpBELDEZO_Sample.Controls.Add(Me.Label12)
        Me.grpBELDEZO_Sample.Controls.Add(Me.Label11)
        Me.grpBELDEZO_Sample.Controls.Add(Me.Label10)
        Me.grpBELDEZO_Sample.Controls.Add(Me.Label9)
        Me.grpBELDEZO_Sample.Controls.Add(Me.cboBELDEZO_SampleID)
        Me.grpBELDEZO_Sample.Location = New System.Drawing.Point(834, 15)
        Me.grpBELDEZO_Sample.Name = "grpBELDEZO_Sample"
        Me.grpBELDEZO_Sample.Size = New System.Drawing.Size(762, 529)
        Me.grpBELDEZO_Sample.TabIndex = 53
        Me.grpBELDEZO_Sample.TabStop = False
        Me.grpBELDEZO_Sample.Text = "BELDEZO Sample"
        Me.ToolTip1.SetToolTip(Me.grpBELDEZO_Sample, "Load Sample List")
        '
        'lblExpedSiteHole
        '
        Me.lblExpedSiteHole.AutoSize = True
        Me.lblExpedSiteHole.Location = New System.Drawing.Point(15, 43)
        Me.lblExpedSiteHole.Name = "lblExpedSiteHole"
        Me.lblExpedSiteHole.Size = New System.Drawing.Size(123, 20)
        Me.lblExpedSiteHole.TabIndex = 36
        Me.lblExpedSiteHole.Text = "Exped Site Hole"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(388, 35)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(105, 20)
        Me.Label17.TabIndex = 34
        Me.Label17.Text = "Sample Type:"
        '
        'cboBELDEZO_SampleType
        '
        Me.cboBELDEZO_SampleType.FormattingEnabled = True
        Me.cboBELDEZO_SampleType.Items.AddRange(New Object() {"TPCK", "OTHR"})
        Me.cboBELDEZO_SampleType.Location = New System.Drawing.Point(501, 34)
        Me.cboBELDEZO_SampleType.Name = "cboBELDEZO_SampleType"
        Me.cboBELDEZO_SampleType.Size = New System.Drawing.Size(138, 28)
        Me.cboBELDEZO_SampleType.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.cboBELDEZO_SampleType, "Sample Type")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(24, 129)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(127, 20)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "BELDEZO Sample ID"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(26, 178)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 20)
        Me.Label13.TabIndex = 23
        Me.Label13.Text = "Sample Depth"
        '
        'txtBELDEZO_SampleDepth
        '
        Me.txtBELDEZO_SampleDepth.Location = New System.Drawing.Point(153, 174)
        Me.txtBELDEZO_SampleDepth.Name = "txtBELDEZO_SampleDepth"
        Me.txtBELDEZO_SampleDepth.Size = New System.Drawing.Size(182, 26)
        Me.txtBELDEZO_SampleDepth.TabIndex = 22
        '
        'cmdCancel_BELDEZO
        '
        Me.cmdCancel_BELDEZO.Location = New System.Drawing.Point(471, 329)
        Me.cmdCancel_BELDEZO.Name = "cmdCancel_BELDEZO"
        Me.cmdCancel_BELDEZO.Size = New System.Drawing.Size(106, 38)
        Me.cmdCancel_BELDEZO.TabIndex = 21
        Me.cmdCancel_BELDEZO.Text = "Cancel"
        Me.cmdCancel_BELDEZO.UseVisualStyleBackColor = True
        '
        'cmdSync_BELDEZO
        '
        Me.cmdSync_BELDEZO.AutoSize = True
        Me.cmdSync_BELDEZO.Image = CType(resources.GetObject("cmdSync_BELDEZO.Image"), System.Drawing.Image)
        Me.cmdSync_BELDEZO.Location = New System.Drawing.Point(579, 123)
        Me.cmdSync_BELDEZO.Name = "cmdSync_BELDEZO"
        Me.cmdSync_BELDEZO.Size = New System.Drawing.Size(39, 37)
        Me.cmdSync_BELDEZO.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cmdSync_BELDEZO, "Refresh Sample List from BELDEZO Database.")
        Me.cmdSync_BELDEZO.UseVisualStyleBackColor = True
        '
        'cmd_BELDEZO_OK
        '
        Me.cmd_BELDEZO_OK.Location = New System.Drawing.Point(616, 329)
        Me.cmd_BELDEZO_OK.Name = "cmd_BELDEZO_OK"
        Me.cmd_BELDEZO_OK.Size = New System.Drawing.Size(114, 42)
        Me.cmd_BELDEZO_OK.TabIndex = 19
        Me.cmd_BELDEZO_OK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.cmd_BELDEZO_OK, "Close this window and save data.")
        Me.cmd_BELDEZO_OK.UseVisualStyleBackColor = True
        '
        'txtIOPD_BottomDepth_m
        '
        Me.txtIOPD_BottomDepth_m.Location = New System.Drawing.Point(345, 294)
        Me.txtIOPD_BottomDepth_m.Name = "txtIOPD_BottomDepth_m"
        Me.txtIOPD_BottomDepth_m.Size = New System.Drawing.Size(73, 26)
        Me.txtIOPD_BottomDepth_m.TabIndex = 18
        Me.txtIOPD_BottomDepth_m.Visible = False
        '
        'txtIOPD_TopDepth_m
        '
        Me.txtIOPD_TopDepth_m.Location = New System.Drawing.Point(222, 294)
        Me.txtIOPD_TopDepth_m.Name = "txtIOPD_TopDepth_m"
        Me.txtIOPD_TopDepth_m.Size = New System.Drawing.Size(73, 26)
        Me.txtIOPD_TopDepth_m.TabIndex = 17
        Me.txtIOPD_TopDepth_m.Visible = False
        '
        'txtBELDEZO_Bottom_cm
        '
        Me.txtBELDEZO_Bottom_cm.Location = New System.Drawing.Point(93, 297)
        Me.txtBELDEZO_Bottom_cm.Name = "txtBELDEZO_Bottom_cm"
        Me.txtBELDEZO_Bottom_cm.Size = New System.Drawing.Size(73, 26)
        Me.txtBELDEZO_Bottom_cm.TabIndex = 16
        Me.txtBELDEZO_Bottom_cm.Visible = False
        '
        'txtBELDEZO_Top_cm
        '
        Me.txtBELDEZO_Top_cm.Location = New System.Drawing.Point(12, 297)
        Me.txtBELDEZO_Top_cm.Name = "txtBELDEZO_Top_cm"
        Me.txtBELDEZO_Top_cm.Size = New System.Drawing.Size(73, 26)
        Me.txtBELDEZO_Top_cm.TabIndex = 15
        Me.txtBELDEZO_Top_cm.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(316, 269)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(136, 20)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Bottom Depth (m)"
        Me.Label12.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(196, 269)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(111, 20)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Top Depth (m)"
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(88, 271)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(96, 20)
        Me.Label10.TabIndex = 12
        Me.Label10.Text = "Bottom (cm)"
        Me.Label10.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(9, 271)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(71, 20)
        Me.Label9.TabIndex = 11
        Me.Label9.Text = "Top (cm)"
        Me.Label9.Visible = False
        '
        'cboBELDEZO_SampleID
        '
        Me.cboBELDEZO_SampleID.FormattingEnabled = True
        Me.cboBELDEZO_SampleID.Items.AddRange(New Object() {"349-U1431A-1H-CC-PAL-NANNO ", "349-U1431A-2H-CC-PAL-NANNO ", "349-U1431A-3H-CC-PAL-NANNO ", "349-U1431A-4H-CC-PAL-NANNO", "349-U1431A-5H-CC-PAL-NANNO ", "349-U1431A-6H-CC-PAL-NANNO ", "349-U1431A-7H-CC-PAL-NANNO  "})
        Me.cboBELDEZO_SampleID.Location = New System.Drawing.Point(153, 123)
        Me.cboBELDEZO_SampleID.Name = "cboBELDEZO_SampleID"
        Me.cboBELDEZO_SampleID.Size = New System.Drawing.Size(408, 28)
        Me.cboBELDEZO_SampleID.Sorted = True
        Me.cboBELDEZO_SampleID.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.cboBELDEZO_SampleID, "Fill in the BELDEZO Sample ID or choose from the pop-down list.")
        '
        'grpIndustryNewSample
        '
        Me.grpIndustryNewSample.Controls.Add(Me.lblSplit)
        Me.grpIndustryNewSample.Controls.Add(Me.Label15)
        Me.grpIndustryNewSample.Controls.Add(Me.chkSplit)
        Me.grpIndustryNewSample.Controls.Add(Me.txtSampInterv2)
        Me.grpIndustryNewSample.Controls.Add(Me.txtSampInterv1)
        Me.grpIndustryNewSample.Controls.Add(Me.txtSectionID)
        Me.grpIndustryNewSample.Controls.Add(Me.txtCoreID)
        Me.grpIndustryNewSample.Controls.Add(Me.Label8)
        Me.grpIndustryNewSample.Controls.Add(Me.Label7)
        Me.grpIndustryNewSample.Controls.Add(Me.Label6)
        Me.grpIndustryNewSample.Controls.Add(Me.Label5)
        Me.grpIndustryNewSample.Controls.Add(Me.cmdCancel)
        Me.grpIndustryNewSample.Controls.Add(Me.butOK)
        Me.grpIndustryNewSample.Controls.Add(Me.Label4)
        Me.grpIndustryNewSample.Controls.Add(Me.cboSampleSize)
        Me.grpIndustryNewSample.Controls.Add(Me.Label3)
        Me.grpIndustryNewSample.Controls.Add(Me.cboSampleTypes)
        Me.grpIndustryNewSample.Controls.Add(Me.txtExamInterval)
        Me.grpIndustryNewSample.Controls.Add(Me.txtSampleInterval)
        Me.grpIndustryNewSample.Controls.Add(Me.Label2)
        Me.grpIndustryNewSample.Controls.Add(Me.Label1)
        Me.grpIndustryNewSample.Controls.Add(Me.txtLastSample)
        Me.grpIndustryNewSample.Controls.Add(Me.lblLastSample)
        Me.grpIndustryNewSample.Controls.Add(Me.lblNewSample)
        Me.grpIndustryNewSample.Controls.Add(Me.txtNewSample)
        Me.grpIndustryNewSample.Location = New System.Drawing.Point(14, 15)
        Me.grpIndustryNewSample.Name = "grpIndustryNewSample"
        Me.grpIndustryNewSample.Size = New System.Drawing.Size(765, 529)
        Me.grpIndustryNewSample.TabIndex = 54
        Me.grpIndustryNewSample.TabStop = False
        '
        'lblSplit
        '
        Me.lblSplit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSplit.Location = New System.Drawing.Point(554, 71)
        Me.lblSplit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSplit.Name = "lblSplit"
        Me.lblSplit.Size = New System.Drawing.Size(198, 111)
        Me.lblSplit.TabIndex = 96
        Me.lblSplit.Text = "When checked, you must close this window and choose the appropriate sample from t" & _
    "he existing samples pop down-list."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(159, 145)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(294, 20)
        Me.Label15.TabIndex = 95
        Me.Label15.Text = "Double-click to use previous depth again"
        '
        'chkSplit
        '
        Me.chkSplit.AutoSize = True
        Me.chkSplit.Location = New System.Drawing.Point(556, 40)
        Me.chkSplit.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.chkSplit.Name = "chkSplit"
        Me.chkSplit.Size = New System.Drawing.Size(171, 24)
        Me.chkSplit.TabIndex = 92
        Me.chkSplit.Text = "Split Sample Count"
        Me.chkSplit.UseVisualStyleBackColor = True
        '
        'txtSampInterv2
        '
        Me.txtSampInterv2.Location = New System.Drawing.Point(626, 368)
        Me.txtSampInterv2.Name = "txtSampInterv2"
        Me.txtSampInterv2.Size = New System.Drawing.Size(46, 26)
        Me.txtSampInterv2.TabIndex = 91
        '
        'txtSampInterv1
        '
        Me.txtSampInterv1.Location = New System.Drawing.Point(626, 322)
        Me.txtSampInterv1.Name = "txtSampInterv1"
        Me.txtSampInterv1.Size = New System.Drawing.Size(46, 26)
        Me.txtSampInterv1.TabIndex = 90
        '
        'txtSectionID
        '
        Me.txtSectionID.Location = New System.Drawing.Point(626, 277)
        Me.txtSectionID.Name = "txtSectionID"
        Me.txtSectionID.Size = New System.Drawing.Size(46, 26)
        Me.txtSectionID.TabIndex = 89
        '
        'txtCoreID
        '
        Me.txtCoreID.Location = New System.Drawing.Point(626, 226)
        Me.txtCoreID.Name = "txtCoreID"
        Me.txtCoreID.Size = New System.Drawing.Size(46, 26)
        Me.txtCoreID.TabIndex = 88
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(532, 368)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(86, 25)
        Me.Label8.TabIndex = 87
        Me.Label8.Text = "Interval 2:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(532, 322)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(86, 25)
        Me.Label7.TabIndex = 86
        Me.Label7.Text = "Interval 1:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(532, 277)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 25)
        Me.Label6.TabIndex = 85
        Me.Label6.Text = "Section:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(532, 226)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 25)
        Me.Label5.TabIndex = 84
        Me.Label5.Text = "Core:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(507, 458)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(96, 35)
        Me.cmdCancel.TabIndex = 83
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'butOK
        '
        Me.butOK.Location = New System.Drawing.Point(633, 458)
        Me.butOK.Name = "butOK"
        Me.butOK.Size = New System.Drawing.Size(96, 35)
        Me.butOK.TabIndex = 0
        Me.butOK.Text = "OK"
        Me.butOK.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(60, 398)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 20)
        Me.Label4.TabIndex = 80
        Me.Label4.Text = "Sample Size:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboSampleSize
        '
        Me.cboSampleSize.FormattingEnabled = True
        Me.cboSampleSize.Location = New System.Drawing.Point(165, 395)
        Me.cboSampleSize.Name = "cboSampleSize"
        Me.cboSampleSize.Size = New System.Drawing.Size(130, 28)
        Me.cboSampleSize.TabIndex = 79
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label3.Location = New System.Drawing.Point(54, 342)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 20)
        Me.Label3.TabIndex = 77
        Me.Label3.Text = "Sample Type:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboSampleTypes
        '
        Me.cboSampleTypes.FormattingEnabled = True
        Me.cboSampleTypes.Location = New System.Drawing.Point(164, 338)
        Me.cboSampleTypes.Name = "cboSampleTypes"
        Me.cboSampleTypes.Size = New System.Drawing.Size(133, 28)
        Me.cboSampleTypes.TabIndex = 76
        '
        'txtExamInterval
        '
        Me.txtExamInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExamInterval.Location = New System.Drawing.Point(408, 228)
        Me.txtExamInterval.Name = "txtExamInterval"
        Me.txtExamInterval.Size = New System.Drawing.Size(64, 31)
        Me.txtExamInterval.TabIndex = 75
        '
        'txtSampleInterval
        '
        Me.txtSampleInterval.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSampleInterval.Location = New System.Drawing.Point(164, 226)
        Me.txtSampleInterval.Name = "txtSampleInterval"
        Me.txtSampleInterval.Size = New System.Drawing.Size(64, 31)
        Me.txtSampleInterval.TabIndex = 74
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label2.Location = New System.Drawing.Point(292, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 20)
        Me.Label2.TabIndex = 73
        Me.Label2.Text = "Exam Interval:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Label1.Location = New System.Drawing.Point(38, 229)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 20)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "Sample Interval:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLastSample
        '
        Me.txtLastSample.BackColor = System.Drawing.SystemColors.Menu
        Me.txtLastSample.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastSample.Location = New System.Drawing.Point(140, 102)
        Me.txtLastSample.Name = "txtLastSample"
        Me.txtLastSample.Size = New System.Drawing.Size(332, 35)
        Me.txtLastSample.TabIndex = 71
        '
        'lblLastSample
        '
        Me.lblLastSample.AutoSize = True
        Me.lblLastSample.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblLastSample.Image = CType(resources.GetObject("lblLastSample.Image"), System.Drawing.Image)
        Me.lblLastSample.Location = New System.Drawing.Point(27, 109)
        Me.lblLastSample.Name = "lblLastSample"
        Me.lblLastSample.Size = New System.Drawing.Size(92, 20)
        Me.lblLastSample.TabIndex = 70
        Me.lblLastSample.Text = "Prev. Depth"
        Me.lblLastSample.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNewSample
        '
        Me.lblNewSample.AutoSize = True
        Me.lblNewSample.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lblNewSample.Location = New System.Drawing.Point(27, 52)
        Me.lblNewSample.Name = "lblNewSample"
        Me.lblNewSample.Size = New System.Drawing.Size(92, 20)
        Me.lblNewSample.TabIndex = 69
        Me.lblNewSample.Text = "New Depth:"
        Me.lblNewSample.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNewSample
        '
        Me.txtNewSample.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewSample.Location = New System.Drawing.Point(141, 43)
        Me.txtNewSample.Name = "txtNewSample"
        Me.txtNewSample.Size = New System.Drawing.Size(331, 39)
        Me.txtNewSample.TabIndex = 68
        '
        'frmNewSample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1653, 582)
        Me.Controls.Add(Me.grpIndustryNewSample)
        Me.Controls.Add(Me.grpBELDEZO_Sample)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmNewSample"
        Me.Text = "New Sample"
        Me.grpBELDEZO_Sample.ResumeLayout(False)
        Me.grpBELDEZO_Sample.PerformLayout()
        Me.grpIndustryNewSample.ResumeLayout(False)
        Me.grpIndustryNewSample.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpBELDEZO_Sample As System.Windows.Forms.GroupBox
    Friend WithEvents cmd_BELDEZO_OK As System.Windows.Forms.Button
    Friend WithEvents txtIOPD_BottomDepth_m As System.Windows.Forms.TextBox
    Friend WithEvents txtIOPD_TopDepth_m As System.Windows.Forms.TextBox
    Friend WithEvents txtBELDEZO_Bottom_cm As System.Windows.Forms.TextBox
    Friend WithEvents txtBELDEZO_Top_cm As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboBELDEZO_SampleID As System.Windows.Forms.ComboBox
    Friend WithEvents grpIndustryNewSample As System.Windows.Forms.GroupBox
    Friend WithEvents txtSampInterv2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSampInterv1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSectionID As System.Windows.Forms.TextBox
    Friend WithEvents txtCoreID As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents butOK As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboSampleSize As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboSampleTypes As System.Windows.Forms.ComboBox
    Friend WithEvents txtExamInterval As System.Windows.Forms.TextBox
    Friend WithEvents txtSampleInterval As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLastSample As System.Windows.Forms.TextBox
    Friend WithEvents lblLastSample As System.Windows.Forms.Label
    Friend WithEvents lblNewSample As System.Windows.Forms.Label
    Friend WithEvents txtNewSample As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel_BELDEZO As System.Windows.Forms.Button
    Friend WithEvents cmdSync_BELDEZO As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtBELDEZO_SampleDepth As System.Windows.Forms.TextBox
    Friend WithEvents cboBELDEZO_SampleType As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblExpedSiteHole As System.Windows.Forms.Label
    Friend WithEvents chkSplit As System.Windows.Forms.CheckBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblSplit As System.Windows.Forms.Label
End Class
