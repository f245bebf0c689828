<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmBELDEZO_DESC_export
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' NumExtraCurves, CurrentCol and ExRow are Int16, so each holds only -32768 to 32767; NumSpec
    ''' is a full Integer and can count well past that.
    ''' </summary>
    Private NumExtraCurves As Int16
    Private TypeID As String
    Private CurrentCol As Int16
    Private ExRow As Int16
    Private ArenBenthCod As String
    Private PlankCod As String
    Private CalcBenthCod As String
    Private NumSpec As Integer
    Private FirstSpecCol As Int16
    ''' <summary>
    ''' These four fields are typed Object, so any member call on them is late-bound and resolved
    ''' only at run time, which the language allows only with Option Strict Off.
    ''' </summary>
    Private X As Object
    Private objWorkBook As Object
    Private objSS As Object
    Private objSSRange As Object
    ''' <summary>
    ''' Both flags start as False until code sets them.
    ''' </summary>
    Private XL95 As Boolean
    Private XL97 As Boolean

    ''' <summary>
    ''' InitializeComponent must run first, because the control fields stay Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' When disposing is False the call comes from the finalizer, so managed components
            ' must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally makes the base form release its resources even if disposing the component
            ' container throws.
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
        Me.chkBELDEZO_SampleID = New System.Windows.Forms.CheckBox()
        Me.chkTop_cm = New System.Windows.Forms.CheckBox()
        Me.chkBottom_cm = New System.Windows.Forms.CheckBox()
        Me.chkTopDepth_m = New System.Windows.Forms.CheckBox()
        Me.chkBottomDepth_m = New System.Windows.Forms.CheckBox()
        Me.chkZoneNameShort = New System.Windows.Forms.CheckBox()
        Me.chkZoneName = New System.Windows.Forms.CheckBox()
        Me.chkDatumName = New System.Windows.Forms.CheckBox()
        Me.chkPreservation = New System.Windows.Forms.CheckBox()
        Me.chkGroupAbundance = New System.Windows.Forms.CheckBox()
        Me.chkFossilAbunds = New System.Windows.Forms.CheckBox()
        Me.chkBELDEZO_Comments = New System.Windows.Forms.CheckBox()
        Me.chkBELDEZO_FileData = New System.Windows.Forms.CheckBox()
        Me.cmdExport = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.txtBodyCode = New System.Windows.Forms.TextBox()
        Me.txtGrpAbundCode = New System.Windows.Forms.TextBox()
        Me.txtPresCode = New System.Windows.Forms.TextBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkUpperGenusSpecies = New System.Windows.Forms.CheckBox()
        Me.chkLowerGenusSpecies = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'chkBELDEZO_SampleID
        '
        Me.chkBELDEZO_SampleID.AutoSize = True
        Me.chkBELDEZO_SampleID.Checked = True
        Me.chkBELDEZO_SampleID.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBELDEZO_SampleID.Enabled = False
        Me.chkBELDEZO_SampleID.Location = New System.Drawing.Point(70, 35)
        Me.chkBELDEZO_SampleID.Name = "chkBELDEZO_SampleID"
        Me.chkBELDEZO_SampleID.Size = New System.Drawing.Size(94, 21)
        Me.chkBELDEZO_SampleID.TabIndex = 0
        Me.chkBELDEZO_SampleID.Text = "Sample ID"
        Me.chkBELDEZO_SampleID.UseVisualStyleBackColor = True
        '
        'chkTop_cm
        '
        Me.chkTop_cm.AutoSize = True
        Me.chkTop_cm.Checked = True
        Me.chkTop_cm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTop_cm.Location = New System.Drawing.Point(70, 62)
        Me.chkTop_cm.Name = "chkTop_cm"
        Me.chkTop_cm.Size = New System.Drawing.Size(85, 21)
        Me.chkTop_cm.TabIndex = 1
        Me.chkTop_cm.Text = "Top [cm]"
        Me.chkTop_cm.UseVisualStyleBackColor = True
        '
        'chkBottom_cm
        '
        Me.chkBottom_cm.AutoSize = True
        Me.chkBottom_cm.Checked = True
        Me.chkBottom_cm.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBottom_cm.Location = New System.Drawing.Point(70, 89)
        Me.chkBottom_cm.Name = "chkBottom_cm"
        Me.chkBottom_cm.Size = New System.Drawing.Size(104, 21)
        Me.chkBottom_cm.TabIndex = 2
        Me.chkBottom_cm.Text = "Bottom [cm]"
        Me.chkBottom_cm.UseVisualStyleBackColor = True
        '
        'chkTopDepth_m
        '
        Me.chkTopDepth_m.AutoSize = True
        Me.chkTopDepth_m.Checked = True
        Me.chkTopDepth_m.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTopDepth_m.Location = New System.Drawing.Point(70, 116)
        Me.chkTopDepth_m.Name = "chkTopDepth_m"
        Me.chkTopDepth_m.Size = New System.Drawing.Size(120, 21)
        Me.chkTopDepth_m.TabIndex = 3
        Me.chkTopDepth_m.Text = "Top Depth [m]"
        Me.chkTopDepth_m.UseVisualStyleBackColor = True
        '
        'chkBottomDepth_m
        '
        Me.chkBottomDepth_m.AutoSize = True
        Me.chkBottomDepth_m.Checked = True
        Me.chkBottomDepth_m.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBottomDepth_m.Location = New System.Drawing.Point(70, 143)
        Me.chkBottomDepth_m.Name = "chkBottomDepth_m"
        Me.chkBottomDepth_m.Size = New System.Drawing.Size(139, 21)
        Me.chkBottomDepth_m.TabIndex = 4
        Me.chkBottomDepth_m.Text = "Bottom Depth [m]"
        Me.chkBottomDepth_m.UseVisualStyleBackColor = True
        '
        'chkZoneNameShort
        '
        Me.chkZoneNameShort.AutoSize = True
        Me.chkZoneNameShort.Checked = True
        Me.chkZoneNameShort.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZoneNameShort.Location = New System.Drawing.Point(70, 170)
        Me.chkZoneNameShort.Name = "chkZoneNameShort"
        Me.chkZoneNameShort.Size = New System.Drawing.Size(150, 21)
        Me.chkZoneNameShort.TabIndex = 5
        Me.chkZoneNameShort.Text = "Zone Name (short)"
        Me.chkZoneNameShort.UseVisualStyleBackColor = True
        '
        'chkZoneName
        '
        Me.chkZoneName.AutoSize = True
        Me.chkZoneName.Checked = True
        Me.chkZoneName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZoneName.Location = New System.Drawing.Point(70, 197)
        Me.chkZoneName.Name = "chkZoneName"
        Me.chkZoneName.Size = New System.Drawing.Size(104, 21)
        Me.chkZoneName.TabIndex = 6
        Me.chkZoneName.Text = "Zone Name"
        Me.chkZoneName.UseVisualStyleBackColor = True
        '
        'chkDatumName
        '
        Me.chkDatumName.AutoSize = True
        Me.chkDatumName.Checked = True
        Me.chkDatumName.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDatumName.Location = New System.Drawing.Point(338, 36)
        Me.chkDatumName.Name = "chkDatumName"
        Me.chkDatumName.Size = New System.Drawing.Size(112, 21)
        Me.chkDatumName.TabIndex = 7
        Me.chkDatumName.Text = "Datum Name"
        Me.chkDatumName.UseVisualStyleBackColor = True
        '
        'chkPreservation
        '
        Me.chkPreservation.AutoSize = True
        Me.chkPreservation.Checked = True
        Me.chkPreservation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPreservation.Location = New System.Drawing.Point(338, 116)
        Me.chkPreservation.Name = "chkPreservation"
        Me.chkPreservation.Size = New System.Drawing.Size(110, 21)
        Me.chkPreservation.TabIndex = 8
        Me.chkPreservation.Text = "Preservation"
        Me.chkPreservation.UseVisualStyleBackColor = True
        '
        'chkGroupAbundance
        '
        Me.chkGroupAbundance.AutoSize = True
        Me.chkGroupAbundance.Checked = True
        Me.chkGroupAbundance.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGroupAbundance.Location = New System.Drawing.Point(338, 143)
        Me.chkGroupAbundance.Name = "chkGroupAbundance"
        Me.chkGroupAbundance.Size = New System.Drawing.Size(146, 21)
        Me.chkGroupAbundance.TabIndex = 9
        Me.chkGroupAbundance.Text = "Group Abundance"
        Me.chkGroupAbundance.UseVisualStyleBackColor = True
        '
        'chkFossilAbunds
        '
        Me.chkFossilAbunds.AutoSize = True
        Me.chkFossilAbunds.Checked = True
        Me.chkFossilAbunds.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFossilAbunds.Location = New System.Drawing.Point(338, 170)
        Me.chkFossilAbunds.Name = "chkFossilAbunds"
        Me.chkFossilAbunds.Size = New System.Drawing.Size(149, 21)
        Me.chkFossilAbunds.TabIndex = 10
        Me.chkFossilAbunds.Text = "Fossil Abundances"
        Me.chkFossilAbunds.UseVisualStyleBackColor = True
        '
        'chkBELDEZO_Comments
        '
        Me.chkBELDEZO_Comments.AutoSize = True
        Me.chkBELDEZO_Comments.Checked = True
        Me.chkBELDEZO_Comments.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBELDEZO_Comments.Location = New System.Drawing.Point(338, 197)
        Me.chkBELDEZO_Comments.Name = "chkBELDEZO_Comments"
        Me.chkBELDEZO_Comments.Size = New System.Drawing.Size(96, 21)
        Me.chkBELDEZO_Comments.TabIndex = 11
        Me.chkBELDEZO_Comments.Text = "Comments"
        Me.chkBELDEZO_Comments.UseVisualStyleBackColor = True
        '
        'chkBELDEZO_FileData
        '
        Me.chkBELDEZO_FileData.AutoSize = True
        Me.chkBELDEZO_FileData.Checked = True
        Me.chkBELDEZO_FileData.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBELDEZO_FileData.Location = New System.Drawing.Point(338, 224)
        Me.chkBELDEZO_FileData.Name = "chkBELDEZO_FileData"
        Me.chkBELDEZO_FileData.Size = New System.Drawing.Size(86, 21)
        Me.chkBELDEZO_FileData.TabIndex = 12
        Me.chkBELDEZO_FileData.Text = "File Data"
        Me.chkBELDEZO_FileData.UseVisualStyleBackColor = True
        '
        'cmdExport
        '
        Me.cmdExport.Location = New System.Drawing.Point(492, 285)
        Me.cmdExport.Name = "cmdExport"
        Me.cmdExport.Size = New System.Drawing.Size(77, 39)
        Me.cmdExport.TabIndex = 13
        Me.cmdExport.Text = "Export"
        Me.cmdExport.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(398, 285)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(77, 39)
        Me.cmdCancel.TabIndex = 14
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'txtBodyCode
        '
        Me.txtBodyCode.Location = New System.Drawing.Point(490, 169)
        Me.txtBodyCode.Name = "txtBodyCode"
        Me.txtBodyCode.Size = New System.Drawing.Size(51, 22)
        Me.txtBodyCode.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.txtBodyCode, "BELDEZO Leg-specific Fossil Abundance code")
        '
        'txtGrpAbundCode
        '
        Me.txtGrpAbundCode.Location = New System.Drawing.Point(490, 142)
        Me.txtGrpAbundCode.Name = "txtGrpAbundCode"
        Me.txtGrpAbundCode.Size = New System.Drawing.Size(51, 22)
        Me.txtGrpAbundCode.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.txtGrpAbundCode, "BELDEZO Leg-specific Total Abundance code")
        '
        'txtPresCode
        '
        Me.txtPresCode.Location = New System.Drawing.Point(490, 115)
        Me.txtPresCode.Name = "txtPresCode"
        Me.txtPresCode.Size = New System.Drawing.Size(51, 22)
        Me.txtPresCode.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.txtPresCode, "BELDEZO Leg-specific Preservation code")
        '
        'chkUpperGenusSpecies
        '
        Me.chkUpperGenusSpecies.AutoSize = True
        Me.chkUpperGenusSpecies.Checked = True
        Me.chkUpperGenusSpecies.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpperGenusSpecies.Location = New System.Drawing.Point(338, 63)
        Me.chkUpperGenusSpecies.Name = "chkUpperGenusSpecies"
        Me.chkUpperGenusSpecies.Size = New System.Drawing.Size(175, 21)
        Me.chkUpperGenusSpecies.TabIndex = 18
        Me.chkUpperGenusSpecies.Text = "Genus species (upper)"
        Me.chkUpperGenusSpecies.UseVisualStyleBackColor = True
        '
        'chkLowerGenusSpecies
        '
        Me.chkLowerGenusSpecies.AutoSize = True
        Me.chkLowerGenusSpecies.Checked = True
        Me.chkLowerGenusSpecies.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkLowerGenusSpecies.Location = New System.Drawing.Point(338, 90)
        Me.chkLowerGenusSpecies.Name = "chkLowerGenusSpecies"
        Me.chkLowerGenusSpecies.Size = New System.Drawing.Size(171, 21)
        Me.chkLowerGenusSpecies.TabIndex = 19
        Me.chkLowerGenusSpecies.Text = "Genus species (lower)"
        Me.chkLowerGenusSpecies.UseVisualStyleBackColor = True
        '
        'frmBELDEZO_DESC_export
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 346)
        Me.Controls.Add(Me.chkLowerGenusSpecies)
        Me.Controls.Add(Me.chkUpperGenusSpecies)
        Me.Controls.Add(Me.txtPresCode)
        Me.Controls.Add(Me.txtGrpAbundCode)
        Me.Controls.Add(Me.txtBodyCode)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdExport)
        Me.Controls.Add(Me.chkBELDEZO_FileData)
        Me.Controls.Add(Me.chkBELDEZO_Comments)
        Me.Controls.Add(Me.chkFossilAbunds)
        Me.Controls.Add(Me.chkGroupAbundance)
        Me.Controls.Add(Me.chkPreservation)
        Me.Controls.Add(Me.chkDatumName)
        Me.Controls.Add(Me.chkZoneName)
        Me.Controls.Add(Me.chkZoneNameShort)
        Me.Controls.Add(Me.chkBottomDepth_m)
        Me.Controls.Add(Me.chkTopDepth_m)
        Me.Controls.Add(Me.chkBottom_cm)
        Me.Controls.Add(Me.chkTop_cm)
        Me.Controls.Add(Me.chkBELDEZO_SampleID)
        Me.Name = "frmBELDEZO_DESC_export"
        Me.Text = "BELDEZO DESC Export"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' Created checked and disabled, so the user can never untick Sample ID.
    ''' </summary>
    Friend WithEvents chkBELDEZO_SampleID As CheckBox
    ''' <summary>
    ''' Every check box from here down starts ticked but stays enabled, so unlike Sample ID the user
    ''' may clear it.
    ''' </summary>
    Friend WithEvents chkTop_cm As CheckBox
    Friend WithEvents chkBottom_cm As CheckBox
    Friend WithEvents chkTopDepth_m As CheckBox
    Friend WithEvents chkBottomDepth_m As CheckBox
    Friend WithEvents chkZoneNameShort As CheckBox
    Friend WithEvents chkZoneName As CheckBox
    Friend WithEvents chkDatumName As CheckBox
    Friend WithEvents chkPreservation As CheckBox
    Friend WithEvents chkGroupAbundance As CheckBox
    Friend WithEvents chkFossilAbunds As CheckBox
    Friend WithEvents chkBELDEZO_Comments As CheckBox
    Friend WithEvents chkBELDEZO_FileData As CheckBox
    Friend WithEvents cmdExport As Button
    Friend WithEvents cmdCancel As Button
    ''' <summary>
    ''' The three code boxes sit at x=490 level with their check boxes, e.g. txtPresCode at y=115
    ''' beside Preservation at y=116, with Group Abundance and Fossil Abundances following 27 pixels
    ''' apart.
    ''' </summary>
    Friend WithEvents txtBodyCode As TextBox
    Friend WithEvents txtGrpAbundCode As TextBox
    Friend WithEvents txtPresCode As TextBox
    ''' <summary>
    ''' The tooltip was constructed with the components container, so disposing that container in
    ''' Dispose also releases it.
    ''' </summary>
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents chkUpperGenusSpecies As CheckBox
    Friend WithEvents chkLowerGenusSpecies As CheckBox

End Class
