<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNewProject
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewProject))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtOffDateCompleted = New System.Windows.Forms.TextBox()
        Me.txtOffDateStarted = New System.Windows.Forms.TextBox()
        Me.txtOffIntervalDeep = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtOffIntervalShallow = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtOffClient = New System.Windows.Forms.TextBox()
        Me.cmdAddOperator = New System.Windows.Forms.Button()
        Me.cmbOffOperator = New System.Windows.Forms.ComboBox()
        Me.cmbArea = New System.Windows.Forms.ComboBox()
        Me.cmdAddArea = New System.Windows.Forms.Button()
        Me.cmdAddCountry = New System.Windows.Forms.Button()
        Me.cmbOffCountry = New System.Windows.Forms.ComboBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtOCS = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtProspect = New System.Windows.Forms.TextBox()
        Me.txtPaleoCompany = New System.Windows.Forms.TextBox()
        Me.txtPaleontologist = New System.Windows.Forms.TextBox()
        Me.txtLong = New System.Windows.Forms.TextBox()
        Me.txtLat = New System.Windows.Forms.TextBox()
        Me.txtRig = New System.Windows.Forms.TextBox()
        Me.txtBypass = New System.Windows.Forms.TextBox()
        Me.txtWellNum = New System.Windows.Forms.TextBox()
        Me.txtBlock = New System.Windows.Forms.TextBox()
        Me.txtSideTrack = New System.Windows.Forms.TextBox()
        Me.txtAPI = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtOnDateCompleted = New System.Windows.Forms.TextBox()
        Me.txtOnDateStarted = New System.Windows.Forms.TextBox()
        Me.txtOnIntervalDeep = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtOnIntervalShallow = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtOnClient = New System.Windows.Forms.TextBox()
        Me.cmbOnOperator = New System.Windows.Forms.ComboBox()
        Me.cmdOnOperator = New System.Windows.Forms.Button()
        Me.cmdAddOnCountry = New System.Windows.Forms.Button()
        Me.cmbOnCountry = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtOnWellNumber = New System.Windows.Forms.TextBox()
        Me.txtOnPaleoCompany = New System.Windows.Forms.TextBox()
        Me.txtOnPaleontologist = New System.Windows.Forms.TextBox()
        Me.txtOnLong = New System.Windows.Forms.TextBox()
        Me.txtOnLat = New System.Windows.Forms.TextBox()
        Me.txtOnRig = New System.Windows.Forms.TextBox()
        Me.txtOnBypass = New System.Windows.Forms.TextBox()
        Me.txtCountyParish = New System.Windows.Forms.TextBox()
        Me.txtField = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtOnSidetrack = New System.Windows.Forms.TextBox()
        Me.txtOnAPI = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.cboBELDEZO_FossilType = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtBELDEZO_Date_Complete = New System.Windows.Forms.TextBox()
        Me.txttxtBELDEZO_Date_Started = New System.Windows.Forms.TextBox()
        Me.txtBELDEZO_Paleontologist = New System.Windows.Forms.TextBox()
        Me.txtBELDEZO_Longitude = New System.Windows.Forms.TextBox()
        Me.txtBELDEZO_Latitude = New System.Windows.Forms.TextBox()
        Me.txtBELDEZO_Expedition = New System.Windows.Forms.TextBox()
        Me.txt_BELDEZO_Hole = New System.Windows.Forms.TextBox()
        Me.txt_BELDEZO_Site = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.butCancel = New System.Windows.Forms.Button()
        Me.butOK = New System.Windows.Forms.Button()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtFOV = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtMagnification = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtProjectName = New System.Windows.Forms.TextBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(46, 15)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(488, 674)
        Me.TabControl1.TabIndex = 30
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.txtOffDateCompleted)
        Me.TabPage1.Controls.Add(Me.txtOffDateStarted)
        Me.TabPage1.Controls.Add(Me.txtOffIntervalDeep)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.txtOffIntervalShallow)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.txtOffClient)
        Me.TabPage1.Controls.Add(Me.cmdAddOperator)
        Me.TabPage1.Controls.Add(Me.cmbOffOperator)
        Me.TabPage1.Controls.Add(Me.cmbArea)
        Me.TabPage1.Controls.Add(Me.cmdAddArea)
        Me.TabPage1.Controls.Add(Me.cmdAddCountry)
        Me.TabPage1.Controls.Add(Me.cmbOffCountry)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.txtOCS)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.txtProspect)
        Me.TabPage1.Controls.Add(Me.txtPaleoCompany)
        Me.TabPage1.Controls.Add(Me.txtPaleontologist)
        Me.TabPage1.Controls.Add(Me.txtLong)
        Me.TabPage1.Controls.Add(Me.txtLat)
        Me.TabPage1.Controls.Add(Me.txtRig)
        Me.TabPage1.Controls.Add(Me.txtBypass)
        Me.TabPage1.Controls.Add(Me.txtWellNum)
        Me.TabPage1.Controls.Add(Me.txtBlock)
        Me.TabPage1.Controls.Add(Me.txtSideTrack)
        Me.TabPage1.Controls.Add(Me.txtAPI)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage1.Size = New System.Drawing.Size(480, 641)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Offshore"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(35, 526)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(129, 20)
        Me.Label41.TabIndex = 58
        Me.Label41.Text = "Date Completed:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(58, 499)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(105, 20)
        Me.Label40.TabIndex = 57
        Me.Label40.Text = "Date Started:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOffDateCompleted
        '
        Me.txtOffDateCompleted.Location = New System.Drawing.Point(170, 522)
        Me.txtOffDateCompleted.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOffDateCompleted.Name = "txtOffDateCompleted"
        Me.txtOffDateCompleted.Size = New System.Drawing.Size(216, 26)
        Me.txtOffDateCompleted.TabIndex = 18
        '
        'txtOffDateStarted
        '
        Me.txtOffDateStarted.Location = New System.Drawing.Point(170, 492)
        Me.txtOffDateStarted.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOffDateStarted.Name = "txtOffDateStarted"
        Me.txtOffDateStarted.Size = New System.Drawing.Size(216, 26)
        Me.txtOffDateStarted.TabIndex = 17
        '
        'txtOffIntervalDeep
        '
        Me.txtOffIntervalDeep.Location = New System.Drawing.Point(306, 579)
        Me.txtOffIntervalDeep.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOffIntervalDeep.Name = "txtOffIntervalDeep"
        Me.txtOffIntervalDeep.Size = New System.Drawing.Size(95, 26)
        Me.txtOffIntervalDeep.TabIndex = 20
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(277, 582)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(23, 20)
        Me.Label37.TabIndex = 53
        Me.Label37.Text = "to"
        '
        'txtOffIntervalShallow
        '
        Me.txtOffIntervalShallow.Location = New System.Drawing.Point(170, 579)
        Me.txtOffIntervalShallow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOffIntervalShallow.Name = "txtOffIntervalShallow"
        Me.txtOffIntervalShallow.Size = New System.Drawing.Size(95, 26)
        Me.txtOffIntervalShallow.TabIndex = 19
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(42, 578)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(123, 20)
        Me.Label36.TabIndex = 51
        Me.Label36.Text = "Sample Interval:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(109, 316)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(53, 20)
        Me.Label34.TabIndex = 50
        Me.Label34.Text = "Client:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOffClient
        '
        Me.txtOffClient.Location = New System.Drawing.Point(171, 312)
        Me.txtOffClient.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOffClient.Name = "txtOffClient"
        Me.txtOffClient.Size = New System.Drawing.Size(216, 26)
        Me.txtOffClient.TabIndex = 11
        '
        'cmdAddOperator
        '
        Me.cmdAddOperator.Location = New System.Drawing.Point(392, 280)
        Me.cmdAddOperator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdAddOperator.Name = "cmdAddOperator"
        Me.cmdAddOperator.Size = New System.Drawing.Size(52, 30)
        Me.cmdAddOperator.TabIndex = 48
        Me.cmdAddOperator.Text = "Add"
        Me.cmdAddOperator.UseVisualStyleBackColor = True
        '
        'cmbOffOperator
        '
        Me.cmbOffOperator.FormattingEnabled = True
        Me.cmbOffOperator.Location = New System.Drawing.Point(171, 280)
        Me.cmbOffOperator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbOffOperator.Name = "cmbOffOperator"
        Me.cmbOffOperator.Size = New System.Drawing.Size(216, 28)
        Me.cmbOffOperator.TabIndex = 10
        '
        'cmbArea
        '
        Me.cmbArea.FormattingEnabled = True
        Me.cmbArea.Location = New System.Drawing.Point(171, 126)
        Me.cmbArea.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbArea.Name = "cmbArea"
        Me.cmbArea.Size = New System.Drawing.Size(216, 28)
        Me.cmbArea.TabIndex = 5
        '
        'cmdAddArea
        '
        Me.cmdAddArea.Location = New System.Drawing.Point(392, 126)
        Me.cmdAddArea.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdAddArea.Name = "cmdAddArea"
        Me.cmdAddArea.Size = New System.Drawing.Size(52, 30)
        Me.cmdAddArea.TabIndex = 45
        Me.cmdAddArea.Text = "Add"
        Me.cmdAddArea.UseVisualStyleBackColor = True
        '
        'cmdAddCountry
        '
        Me.cmdAddCountry.Location = New System.Drawing.Point(392, 38)
        Me.cmdAddCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdAddCountry.Name = "cmdAddCountry"
        Me.cmdAddCountry.Size = New System.Drawing.Size(52, 30)
        Me.cmdAddCountry.TabIndex = 44
        Me.cmdAddCountry.Text = "Add"
        Me.cmdAddCountry.UseVisualStyleBackColor = True
        '
        'cmbOffCountry
        '
        Me.cmbOffCountry.FormattingEnabled = True
        Me.cmbOffCountry.Location = New System.Drawing.Point(171, 35)
        Me.cmbOffCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbOffCountry.Name = "cmbOffCountry"
        Me.cmbOffCountry.Size = New System.Drawing.Size(216, 28)
        Me.cmbOffCountry.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(46, 40)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(116, 21)
        Me.Label30.TabIndex = 41
        Me.Label30.Text = "Country:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(42, 72)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(120, 21)
        Me.Label28.TabIndex = 40
        Me.Label28.Text = "OCS:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOCS
        '
        Me.txtOCS.Location = New System.Drawing.Point(171, 66)
        Me.txtOCS.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOCS.Name = "txtOCS"
        Me.txtOCS.Size = New System.Drawing.Size(216, 26)
        Me.txtOCS.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(42, 100)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(120, 21)
        Me.Label14.TabIndex = 38
        Me.Label14.Text = "Prospect:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProspect
        '
        Me.txtProspect.Location = New System.Drawing.Point(171, 96)
        Me.txtProspect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtProspect.Name = "txtProspect"
        Me.txtProspect.Size = New System.Drawing.Size(216, 26)
        Me.txtProspect.TabIndex = 4
        '
        'txtPaleoCompany
        '
        Me.txtPaleoCompany.Location = New System.Drawing.Point(171, 462)
        Me.txtPaleoCompany.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPaleoCompany.Name = "txtPaleoCompany"
        Me.txtPaleoCompany.Size = New System.Drawing.Size(216, 26)
        Me.txtPaleoCompany.TabIndex = 16
        '
        'txtPaleontologist
        '
        Me.txtPaleontologist.Location = New System.Drawing.Point(171, 432)
        Me.txtPaleontologist.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPaleontologist.Name = "txtPaleontologist"
        Me.txtPaleontologist.Size = New System.Drawing.Size(216, 26)
        Me.txtPaleontologist.TabIndex = 15
        '
        'txtLong
        '
        Me.txtLong.Location = New System.Drawing.Point(171, 402)
        Me.txtLong.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLong.Name = "txtLong"
        Me.txtLong.Size = New System.Drawing.Size(216, 26)
        Me.txtLong.TabIndex = 14
        '
        'txtLat
        '
        Me.txtLat.Location = New System.Drawing.Point(171, 372)
        Me.txtLat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtLat.Name = "txtLat"
        Me.txtLat.Size = New System.Drawing.Size(216, 26)
        Me.txtLat.TabIndex = 13
        '
        'txtRig
        '
        Me.txtRig.Location = New System.Drawing.Point(171, 342)
        Me.txtRig.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtRig.Name = "txtRig"
        Me.txtRig.Size = New System.Drawing.Size(216, 26)
        Me.txtRig.TabIndex = 12
        '
        'txtBypass
        '
        Me.txtBypass.Location = New System.Drawing.Point(171, 250)
        Me.txtBypass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBypass.Name = "txtBypass"
        Me.txtBypass.Size = New System.Drawing.Size(216, 26)
        Me.txtBypass.TabIndex = 9
        '
        'txtWellNum
        '
        Me.txtWellNum.Location = New System.Drawing.Point(171, 190)
        Me.txtWellNum.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWellNum.Name = "txtWellNum"
        Me.txtWellNum.Size = New System.Drawing.Size(216, 26)
        Me.txtWellNum.TabIndex = 7
        '
        'txtBlock
        '
        Me.txtBlock.Location = New System.Drawing.Point(171, 159)
        Me.txtBlock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBlock.Name = "txtBlock"
        Me.txtBlock.Size = New System.Drawing.Size(216, 26)
        Me.txtBlock.TabIndex = 6
        '
        'txtSideTrack
        '
        Me.txtSideTrack.Location = New System.Drawing.Point(171, 220)
        Me.txtSideTrack.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtSideTrack.Name = "txtSideTrack"
        Me.txtSideTrack.Size = New System.Drawing.Size(216, 26)
        Me.txtSideTrack.TabIndex = 8
        '
        'txtAPI
        '
        Me.txtAPI.Location = New System.Drawing.Point(171, 6)
        Me.txtAPI.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtAPI.Name = "txtAPI"
        Me.txtAPI.Size = New System.Drawing.Size(216, 26)
        Me.txtAPI.TabIndex = 1
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(37, 466)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(124, 20)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "Paleo Company:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(48, 439)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(113, 20)
        Me.Label11.TabIndex = 33
        Me.Label11.Text = "Paleontologist:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(42, 402)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(120, 21)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Longitude:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(42, 372)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(120, 21)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Latitude:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(42, 342)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(120, 21)
        Me.Label8.TabIndex = 26
        Me.Label8.Text = "Rig:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(42, 284)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 21)
        Me.Label7.TabIndex = 25
        Me.Label7.Text = "Operator:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(42, 256)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 21)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Bypass #:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(42, 220)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 21)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "Sidetrack #:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(42, 194)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 21)
        Me.Label4.TabIndex = 19
        Me.Label4.Text = "Well #:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(42, 162)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 21)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Block:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(42, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 21)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Area:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(42, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 21)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "API:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.Label42)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.txtOnDateCompleted)
        Me.TabPage2.Controls.Add(Me.txtOnDateStarted)
        Me.TabPage2.Controls.Add(Me.txtOnIntervalDeep)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.txtOnIntervalShallow)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.txtOnClient)
        Me.TabPage2.Controls.Add(Me.cmbOnOperator)
        Me.TabPage2.Controls.Add(Me.cmdOnOperator)
        Me.TabPage2.Controls.Add(Me.cmdAddOnCountry)
        Me.TabPage2.Controls.Add(Me.cmbOnCountry)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.Label13)
        Me.TabPage2.Controls.Add(Me.txtOnWellNumber)
        Me.TabPage2.Controls.Add(Me.txtOnPaleoCompany)
        Me.TabPage2.Controls.Add(Me.txtOnPaleontologist)
        Me.TabPage2.Controls.Add(Me.txtOnLong)
        Me.TabPage2.Controls.Add(Me.txtOnLat)
        Me.TabPage2.Controls.Add(Me.txtOnRig)
        Me.TabPage2.Controls.Add(Me.txtOnBypass)
        Me.TabPage2.Controls.Add(Me.txtCountyParish)
        Me.TabPage2.Controls.Add(Me.txtField)
        Me.TabPage2.Controls.Add(Me.txtState)
        Me.TabPage2.Controls.Add(Me.txtOnSidetrack)
        Me.TabPage2.Controls.Add(Me.txtOnAPI)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label18)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage2.Size = New System.Drawing.Size(480, 641)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Onshore"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(35, 491)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(129, 20)
        Me.Label42.TabIndex = 79
        Me.Label42.Text = "Date Completed:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(58, 464)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(105, 20)
        Me.Label43.TabIndex = 78
        Me.Label43.Text = "Date Started:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOnDateCompleted
        '
        Me.txtOnDateCompleted.Location = New System.Drawing.Point(169, 492)
        Me.txtOnDateCompleted.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnDateCompleted.Name = "txtOnDateCompleted"
        Me.txtOnDateCompleted.Size = New System.Drawing.Size(216, 26)
        Me.txtOnDateCompleted.TabIndex = 39
        '
        'txtOnDateStarted
        '
        Me.txtOnDateStarted.Location = New System.Drawing.Point(169, 462)
        Me.txtOnDateStarted.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnDateStarted.Name = "txtOnDateStarted"
        Me.txtOnDateStarted.Size = New System.Drawing.Size(216, 26)
        Me.txtOnDateStarted.TabIndex = 38
        '
        'txtOnIntervalDeep
        '
        Me.txtOnIntervalDeep.Location = New System.Drawing.Point(300, 551)
        Me.txtOnIntervalDeep.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnIntervalDeep.Name = "txtOnIntervalDeep"
        Me.txtOnIntervalDeep.Size = New System.Drawing.Size(95, 26)
        Me.txtOnIntervalDeep.TabIndex = 41
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(271, 555)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(23, 20)
        Me.Label38.TabIndex = 74
        Me.Label38.Text = "to"
        '
        'txtOnIntervalShallow
        '
        Me.txtOnIntervalShallow.Location = New System.Drawing.Point(169, 551)
        Me.txtOnIntervalShallow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnIntervalShallow.Name = "txtOnIntervalShallow"
        Me.txtOnIntervalShallow.Size = New System.Drawing.Size(95, 26)
        Me.txtOnIntervalShallow.TabIndex = 40
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(39, 555)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(123, 20)
        Me.Label39.TabIndex = 72
        Me.Label39.Text = "Sample Interval:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(111, 289)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(53, 20)
        Me.Label35.TabIndex = 71
        Me.Label35.Text = "Client:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOnClient
        '
        Me.txtOnClient.Location = New System.Drawing.Point(171, 282)
        Me.txtOnClient.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnClient.Name = "txtOnClient"
        Me.txtOnClient.Size = New System.Drawing.Size(216, 26)
        Me.txtOnClient.TabIndex = 32
        '
        'cmbOnOperator
        '
        Me.cmbOnOperator.FormattingEnabled = True
        Me.cmbOnOperator.Location = New System.Drawing.Point(171, 250)
        Me.cmbOnOperator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbOnOperator.Name = "cmbOnOperator"
        Me.cmbOnOperator.Size = New System.Drawing.Size(216, 28)
        Me.cmbOnOperator.TabIndex = 31
        '
        'cmdOnOperator
        '
        Me.cmdOnOperator.Location = New System.Drawing.Point(394, 255)
        Me.cmdOnOperator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdOnOperator.Name = "cmdOnOperator"
        Me.cmdOnOperator.Size = New System.Drawing.Size(52, 30)
        Me.cmdOnOperator.TabIndex = 68
        Me.cmdOnOperator.Text = "Add"
        Me.cmdOnOperator.UseVisualStyleBackColor = True
        '
        'cmdAddOnCountry
        '
        Me.cmdAddOnCountry.Location = New System.Drawing.Point(394, 40)
        Me.cmdAddOnCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdAddOnCountry.Name = "cmdAddOnCountry"
        Me.cmdAddOnCountry.Size = New System.Drawing.Size(52, 30)
        Me.cmdAddOnCountry.TabIndex = 67
        Me.cmdAddOnCountry.Text = "Add"
        Me.cmdAddOnCountry.UseVisualStyleBackColor = True
        '
        'cmbOnCountry
        '
        Me.cmbOnCountry.FormattingEnabled = True
        Me.cmbOnCountry.Location = New System.Drawing.Point(171, 38)
        Me.cmbOnCountry.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbOnCountry.Name = "cmbOnCountry"
        Me.cmbOnCountry.Size = New System.Drawing.Size(216, 28)
        Me.cmbOnCountry.TabIndex = 24
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(39, 36)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(125, 32)
        Me.Label29.TabIndex = 64
        Me.Label29.Text = "Country:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(107, 164)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(56, 20)
        Me.Label13.TabIndex = 63
        Me.Label13.Text = "Well #:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtOnWellNumber
        '
        Me.txtOnWellNumber.Location = New System.Drawing.Point(171, 160)
        Me.txtOnWellNumber.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnWellNumber.Name = "txtOnWellNumber"
        Me.txtOnWellNumber.Size = New System.Drawing.Size(216, 26)
        Me.txtOnWellNumber.TabIndex = 28
        '
        'txtOnPaleoCompany
        '
        Me.txtOnPaleoCompany.Location = New System.Drawing.Point(171, 432)
        Me.txtOnPaleoCompany.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnPaleoCompany.Name = "txtOnPaleoCompany"
        Me.txtOnPaleoCompany.Size = New System.Drawing.Size(216, 26)
        Me.txtOnPaleoCompany.TabIndex = 37
        '
        'txtOnPaleontologist
        '
        Me.txtOnPaleontologist.Location = New System.Drawing.Point(171, 402)
        Me.txtOnPaleontologist.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnPaleontologist.Name = "txtOnPaleontologist"
        Me.txtOnPaleontologist.Size = New System.Drawing.Size(216, 26)
        Me.txtOnPaleontologist.TabIndex = 36
        '
        'txtOnLong
        '
        Me.txtOnLong.Location = New System.Drawing.Point(171, 372)
        Me.txtOnLong.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnLong.Name = "txtOnLong"
        Me.txtOnLong.Size = New System.Drawing.Size(216, 26)
        Me.txtOnLong.TabIndex = 35
        '
        'txtOnLat
        '
        Me.txtOnLat.Location = New System.Drawing.Point(171, 342)
        Me.txtOnLat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnLat.Name = "txtOnLat"
        Me.txtOnLat.Size = New System.Drawing.Size(216, 26)
        Me.txtOnLat.TabIndex = 34
        '
        'txtOnRig
        '
        Me.txtOnRig.Location = New System.Drawing.Point(171, 312)
        Me.txtOnRig.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnRig.Name = "txtOnRig"
        Me.txtOnRig.Size = New System.Drawing.Size(216, 26)
        Me.txtOnRig.TabIndex = 33
        '
        'txtOnBypass
        '
        Me.txtOnBypass.Location = New System.Drawing.Point(171, 220)
        Me.txtOnBypass.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnBypass.Name = "txtOnBypass"
        Me.txtOnBypass.Size = New System.Drawing.Size(216, 26)
        Me.txtOnBypass.TabIndex = 30
        '
        'txtCountyParish
        '
        Me.txtCountyParish.Location = New System.Drawing.Point(171, 130)
        Me.txtCountyParish.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtCountyParish.Name = "txtCountyParish"
        Me.txtCountyParish.Size = New System.Drawing.Size(216, 26)
        Me.txtCountyParish.TabIndex = 27
        '
        'txtField
        '
        Me.txtField.Location = New System.Drawing.Point(171, 70)
        Me.txtField.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtField.Name = "txtField"
        Me.txtField.Size = New System.Drawing.Size(216, 26)
        Me.txtField.TabIndex = 25
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(171, 100)
        Me.txtState.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(216, 26)
        Me.txtState.TabIndex = 26
        '
        'txtOnSidetrack
        '
        Me.txtOnSidetrack.Location = New System.Drawing.Point(171, 190)
        Me.txtOnSidetrack.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnSidetrack.Name = "txtOnSidetrack"
        Me.txtOnSidetrack.Size = New System.Drawing.Size(216, 26)
        Me.txtOnSidetrack.TabIndex = 29
        '
        'txtOnAPI
        '
        Me.txtOnAPI.Location = New System.Drawing.Point(171, 8)
        Me.txtOnAPI.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtOnAPI.Name = "txtOnAPI"
        Me.txtOnAPI.Size = New System.Drawing.Size(216, 26)
        Me.txtOnAPI.TabIndex = 23
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(39, 436)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(124, 20)
        Me.Label15.TabIndex = 61
        Me.Label15.Text = "Paleo Company:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(51, 409)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(113, 20)
        Me.Label16.TabIndex = 60
        Me.Label16.Text = "Paleontologist:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(44, 375)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 25)
        Me.Label17.TabIndex = 59
        Me.Label17.Text = "Longitude:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.Location = New System.Drawing.Point(44, 345)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 25)
        Me.Label18.TabIndex = 58
        Me.Label18.Text = "Latitude:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(44, 315)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(120, 25)
        Me.Label19.TabIndex = 57
        Me.Label19.Text = "Rig:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(44, 255)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 25)
        Me.Label20.TabIndex = 56
        Me.Label20.Text = "Operator:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(44, 222)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(120, 25)
        Me.Label21.TabIndex = 55
        Me.Label21.Text = "Bypass #:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(44, 192)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(120, 25)
        Me.Label22.TabIndex = 54
        Me.Label22.Text = "Sidetrack #:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(44, 132)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(120, 25)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = "County/Parish:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(44, 102)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(120, 25)
        Me.Label24.TabIndex = 52
        Me.Label24.Text = "State:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(44, 69)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(120, 25)
        Me.Label25.TabIndex = 51
        Me.Label25.Text = "Field:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(44, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(120, 31)
        Me.Label26.TabIndex = 50
        Me.Label26.Text = "API:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage3.Controls.Add(Me.cboBELDEZO_FossilType)
        Me.TabPage3.Controls.Add(Me.Label46)
        Me.TabPage3.Controls.Add(Me.Label44)
        Me.TabPage3.Controls.Add(Me.Label45)
        Me.TabPage3.Controls.Add(Me.txtBELDEZO_Date_Complete)
        Me.TabPage3.Controls.Add(Me.txttxtBELDEZO_Date_Started)
        Me.TabPage3.Controls.Add(Me.txtBELDEZO_Paleontologist)
        Me.TabPage3.Controls.Add(Me.txtBELDEZO_Longitude)
        Me.TabPage3.Controls.Add(Me.txtBELDEZO_Latitude)
        Me.TabPage3.Controls.Add(Me.txtBELDEZO_Expedition)
        Me.TabPage3.Controls.Add(Me.txt_BELDEZO_Hole)
        Me.TabPage3.Controls.Add(Me.txt_BELDEZO_Site)
        Me.TabPage3.Controls.Add(Me.Label50)
        Me.TabPage3.Controls.Add(Me.Label51)
        Me.TabPage3.Controls.Add(Me.Label52)
        Me.TabPage3.Controls.Add(Me.Label53)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage3.Size = New System.Drawing.Size(480, 641)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "BELDEZO"
        '
        'cboBELDEZO_FossilType
        '
        Me.cboBELDEZO_FossilType.FormattingEnabled = True
        Me.cboBELDEZO_FossilType.Items.AddRange(New Object() {"NANNO", "DIAT", "RADS", "FORAM"})
        Me.cboBELDEZO_FossilType.Location = New System.Drawing.Point(158, 191)
        Me.cboBELDEZO_FossilType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboBELDEZO_FossilType.Name = "cboBELDEZO_FossilType"
        Me.cboBELDEZO_FossilType.Size = New System.Drawing.Size(216, 28)
        Me.cboBELDEZO_FossilType.TabIndex = 118
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(56, 196)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(92, 20)
        Me.Label46.TabIndex = 117
        Me.Label46.Text = "Fossil Type:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(24, 440)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(129, 20)
        Me.Label44.TabIndex = 115
        Me.Label44.Text = "Date Completed:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(47, 390)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(105, 20)
        Me.Label45.TabIndex = 114
        Me.Label45.Text = "Date Started:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBELDEZO_Date_Complete
        '
        Me.txtBELDEZO_Date_Complete.Location = New System.Drawing.Point(158, 438)
        Me.txtBELDEZO_Date_Complete.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBELDEZO_Date_Complete.Name = "txtBELDEZO_Date_Complete"
        Me.txtBELDEZO_Date_Complete.Size = New System.Drawing.Size(216, 26)
        Me.txtBELDEZO_Date_Complete.TabIndex = 49
        '
        'txttxtBELDEZO_Date_Started
        '
        Me.txttxtBELDEZO_Date_Started.Location = New System.Drawing.Point(158, 389)
        Me.txttxtBELDEZO_Date_Started.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txttxtBELDEZO_Date_Started.Name = "txttxtBELDEZO_Date_Started"
        Me.txttxtBELDEZO_Date_Started.Size = New System.Drawing.Size(216, 26)
        Me.txttxtBELDEZO_Date_Started.TabIndex = 48
        '
        'txtBELDEZO_Paleontologist
        '
        Me.txtBELDEZO_Paleontologist.Location = New System.Drawing.Point(158, 340)
        Me.txtBELDEZO_Paleontologist.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBELDEZO_Paleontologist.Name = "txtBELDEZO_Paleontologist"
        Me.txtBELDEZO_Paleontologist.Size = New System.Drawing.Size(216, 26)
        Me.txtBELDEZO_Paleontologist.TabIndex = 47
        '
        'txtBELDEZO_Longitude
        '
        Me.txtBELDEZO_Longitude.Location = New System.Drawing.Point(158, 291)
        Me.txtBELDEZO_Longitude.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBELDEZO_Longitude.Name = "txtBELDEZO_Longitude"
        Me.txtBELDEZO_Longitude.Size = New System.Drawing.Size(216, 26)
        Me.txtBELDEZO_Longitude.TabIndex = 46
        '
        'txtBELDEZO_Latitude
        '
        Me.txtBELDEZO_Latitude.Location = New System.Drawing.Point(158, 242)
        Me.txtBELDEZO_Latitude.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBELDEZO_Latitude.Name = "txtBELDEZO_Latitude"
        Me.txtBELDEZO_Latitude.Size = New System.Drawing.Size(216, 26)
        Me.txtBELDEZO_Latitude.TabIndex = 45
        '
        'txtBELDEZO_Expedition
        '
        Me.txtBELDEZO_Expedition.Location = New System.Drawing.Point(158, 45)
        Me.txtBELDEZO_Expedition.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtBELDEZO_Expedition.Name = "txtBELDEZO_Expedition"
        Me.txtBELDEZO_Expedition.Size = New System.Drawing.Size(91, 26)
        Me.txtBELDEZO_Expedition.TabIndex = 42
        '
        'txt_BELDEZO_Hole
        '
        Me.txt_BELDEZO_Hole.Location = New System.Drawing.Point(158, 142)
        Me.txt_BELDEZO_Hole.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txt_BELDEZO_Hole.Name = "txt_BELDEZO_Hole"
        Me.txt_BELDEZO_Hole.Size = New System.Drawing.Size(91, 26)
        Me.txt_BELDEZO_Hole.TabIndex = 44
        '
        'txt_BELDEZO_Site
        '
        Me.txt_BELDEZO_Site.Location = New System.Drawing.Point(158, 94)
        Me.txt_BELDEZO_Site.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txt_BELDEZO_Site.Name = "txt_BELDEZO_Site"
        Me.txt_BELDEZO_Site.Size = New System.Drawing.Size(91, 26)
        Me.txt_BELDEZO_Site.TabIndex = 43
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(37, 340)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(113, 20)
        Me.Label50.TabIndex = 101
        Me.Label50.Text = "Paleontologist:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(30, 286)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(120, 25)
        Me.Label51.TabIndex = 100
        Me.Label51.Text = "Longitude:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(30, 234)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(120, 25)
        Me.Label52.TabIndex = 99
        Me.Label52.Text = "Latitude:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.Location = New System.Drawing.Point(30, 42)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(120, 25)
        Me.Label53.TabIndex = 98
        Me.Label53.Text = "Expedition:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Me.Label57.Location = New System.Drawing.Point(30, 142)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(120, 25)
        Me.Label57.TabIndex = 94
        Me.Label57.Text = "Hole:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label58
        '
        Me.Label58.Location = New System.Drawing.Point(30, 92)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(120, 25)
        Me.Label58.TabIndex = 93
        Me.Label58.Text = "Site:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'butCancel
        '
        Me.butCancel.Location = New System.Drawing.Point(377, 826)
        Me.butCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.butCancel.Name = "butCancel"
        Me.butCancel.Size = New System.Drawing.Size(96, 36)
        Me.butCancel.TabIndex = 32
        Me.butCancel.Text = "Cancel"
        Me.butCancel.UseVisualStyleBackColor = True
        '
        'butOK
        '
        Me.butOK.Location = New System.Drawing.Point(479, 826)
        Me.butOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.butOK.Name = "butOK"
        Me.butOK.Size = New System.Drawing.Size(99, 36)
        Me.butOK.TabIndex = 31
        Me.butOK.Text = "OK"
        Me.butOK.UseVisualStyleBackColor = True
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(27, 714)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(194, 20)
        Me.Label31.TabIndex = 33
        Me.Label31.Text = "Note: Counts based upon "
        '
        'txtFOV
        '
        Me.txtFOV.Location = New System.Drawing.Point(222, 714)
        Me.txtFOV.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtFOV.Name = "txtFOV"
        Me.txtFOV.Size = New System.Drawing.Size(40, 26)
        Me.txtFOV.TabIndex = 21
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(266, 714)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(129, 20)
        Me.Label32.TabIndex = 36
        Me.Label32.Text = "Fields of View at "
        '
        'txtMagnification
        '
        Me.txtMagnification.Location = New System.Drawing.Point(395, 714)
        Me.txtMagnification.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMagnification.Name = "txtMagnification"
        Me.txtMagnification.Size = New System.Drawing.Size(42, 26)
        Me.txtMagnification.TabIndex = 22
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(444, 714)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(118, 20)
        Me.Label33.TabIndex = 38
        Me.Label33.Text = "x magnification."
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(46, 771)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(121, 20)
        Me.Label27.TabIndex = 122
        Me.Label27.Text = "Project Name:"
        '
        'txtProjectName
        '
        Me.txtProjectName.Location = New System.Drawing.Point(177, 768)
        Me.txtProjectName.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtProjectName.Name = "txtProjectName"
        Me.txtProjectName.Size = New System.Drawing.Size(357, 26)
        Me.txtProjectName.TabIndex = 121
        '
        'frmNewProject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(611, 878)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtProjectName)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.txtMagnification)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.txtFOV)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.butCancel)
        Me.Controls.Add(Me.butOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmNewProject"
        Me.Text = "New Project"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As Windows.Forms.TabControl
    Friend WithEvents TabPage1 As Windows.Forms.TabPage
    Friend WithEvents txtPaleoCompany As Windows.Forms.TextBox
    Friend WithEvents txtPaleontologist As Windows.Forms.TextBox
    Friend WithEvents txtLong As Windows.Forms.TextBox
    Friend WithEvents txtLat As Windows.Forms.TextBox
    Friend WithEvents txtRig As Windows.Forms.TextBox
    Friend WithEvents txtBypass As Windows.Forms.TextBox
    Friend WithEvents txtWellNum As Windows.Forms.TextBox
    Friend WithEvents txtBlock As Windows.Forms.TextBox
    Friend WithEvents txtSideTrack As Windows.Forms.TextBox
    Friend WithEvents txtAPI As Windows.Forms.TextBox
    Friend WithEvents Label12 As Windows.Forms.Label
    Friend WithEvents Label11 As Windows.Forms.Label
    Friend WithEvents Label10 As Windows.Forms.Label
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents Label8 As Windows.Forms.Label
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents Label3 As Windows.Forms.Label
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents Label1 As Windows.Forms.Label
    Friend WithEvents TabPage2 As Windows.Forms.TabPage
    Friend WithEvents txtOnPaleoCompany As Windows.Forms.TextBox
    Friend WithEvents txtOnPaleontologist As Windows.Forms.TextBox
    Friend WithEvents txtOnLong As Windows.Forms.TextBox
    Friend WithEvents txtOnLat As Windows.Forms.TextBox
    Friend WithEvents txtOnRig As Windows.Forms.TextBox
    Friend WithEvents txtOnBypass As Windows.Forms.TextBox
    Friend WithEvents txtCountyParish As Windows.Forms.TextBox
    Friend WithEvents txtField As Windows.Forms.TextBox
    Friend WithEvents txtState As Windows.Forms.TextBox
    Friend WithEvents txtOnSidetrack As Windows.Forms.TextBox
    Friend WithEvents txtOnAPI As Windows.Forms.TextBox
    Friend WithEvents Label15 As Windows.Forms.Label
    Friend WithEvents Label16 As Windows.Forms.Label
    Friend WithEvents Label17 As Windows.Forms.Label
    Friend WithEvents Label18 As Windows.Forms.Label
    Friend WithEvents Label19 As Windows.Forms.Label
    Friend WithEvents Label20 As Windows.Forms.Label
    Friend WithEvents Label21 As Windows.Forms.Label
    Friend WithEvents Label22 As Windows.Forms.Label
    Friend WithEvents Label23 As Windows.Forms.Label
    Friend WithEvents Label24 As Windows.Forms.Label
    Friend WithEvents Label25 As Windows.Forms.Label
    Friend WithEvents Label26 As Windows.Forms.Label
    Friend WithEvents butCancel As Windows.Forms.Button
    Friend WithEvents butOK As Windows.Forms.Button
    Friend WithEvents Label13 As Windows.Forms.Label
    Friend WithEvents txtOnWellNumber As Windows.Forms.TextBox
    Friend WithEvents Label14 As Windows.Forms.Label
    Friend WithEvents txtProspect As Windows.Forms.TextBox
    Friend WithEvents Label28 As Windows.Forms.Label
    Friend WithEvents txtOCS As Windows.Forms.TextBox
    Friend WithEvents Label29 As Windows.Forms.Label
    Friend WithEvents Label30 As Windows.Forms.Label
    Friend WithEvents cmbOffCountry As Windows.Forms.ComboBox
    Friend WithEvents cmdAddCountry As Windows.Forms.Button
    Friend WithEvents cmdAddArea As Windows.Forms.Button
    Friend WithEvents cmbArea As Windows.Forms.ComboBox
    Friend WithEvents cmdAddOperator As Windows.Forms.Button
    Friend WithEvents cmbOffOperator As Windows.Forms.ComboBox
    Friend WithEvents cmdAddOnCountry As Windows.Forms.Button
    Friend WithEvents cmbOnCountry As Windows.Forms.ComboBox
    Friend WithEvents cmbOnOperator As Windows.Forms.ComboBox
    Friend WithEvents cmdOnOperator As Windows.Forms.Button
    Friend WithEvents Label31 As Windows.Forms.Label
    Friend WithEvents txtFOV As Windows.Forms.TextBox
    Friend WithEvents Label32 As Windows.Forms.Label
    Friend WithEvents txtMagnification As Windows.Forms.TextBox
    Friend WithEvents Label33 As Windows.Forms.Label
    Friend WithEvents txtOffIntervalDeep As Windows.Forms.TextBox
    Friend WithEvents Label37 As Windows.Forms.Label
    Friend WithEvents txtOffIntervalShallow As Windows.Forms.TextBox
    Friend WithEvents Label36 As Windows.Forms.Label
    Friend WithEvents Label34 As Windows.Forms.Label
    Friend WithEvents txtOffClient As Windows.Forms.TextBox
    Friend WithEvents txtOnIntervalDeep As Windows.Forms.TextBox
    Friend WithEvents Label38 As Windows.Forms.Label
    Friend WithEvents txtOnIntervalShallow As Windows.Forms.TextBox
    Friend WithEvents Label39 As Windows.Forms.Label
    Friend WithEvents Label35 As Windows.Forms.Label
    Friend WithEvents txtOnClient As Windows.Forms.TextBox
    Friend WithEvents Label41 As Windows.Forms.Label
    Friend WithEvents Label40 As Windows.Forms.Label
    Friend WithEvents txtOffDateCompleted As Windows.Forms.TextBox
    Friend WithEvents txtOffDateStarted As Windows.Forms.TextBox
    Friend WithEvents Label42 As Windows.Forms.Label
    Friend WithEvents Label43 As Windows.Forms.Label
    Friend WithEvents txtOnDateCompleted As Windows.Forms.TextBox
    Friend WithEvents txtOnDateStarted As Windows.Forms.TextBox
    Friend WithEvents TabPage3 As Windows.Forms.TabPage
    Friend WithEvents Label46 As Windows.Forms.Label
    Friend WithEvents Label44 As Windows.Forms.Label
    Friend WithEvents Label45 As Windows.Forms.Label
    Friend WithEvents txtBELDEZO_Date_Complete As Windows.Forms.TextBox
    Friend WithEvents txttxtBELDEZO_Date_Started As Windows.Forms.TextBox
    Friend WithEvents txtBELDEZO_Paleontologist As Windows.Forms.TextBox
    Friend WithEvents txtBELDEZO_Longitude As Windows.Forms.TextBox
    Friend WithEvents txtBELDEZO_Latitude As Windows.Forms.TextBox
    Friend WithEvents txtBELDEZO_Expedition As Windows.Forms.TextBox
    Friend WithEvents txt_BELDEZO_Hole As Windows.Forms.TextBox
    Friend WithEvents txt_BELDEZO_Site As Windows.Forms.TextBox
    Friend WithEvents Label50 As Windows.Forms.Label
    Friend WithEvents Label51 As Windows.Forms.Label
    Friend WithEvents Label52 As Windows.Forms.Label
    Friend WithEvents Label53 As Windows.Forms.Label
    Friend WithEvents Label57 As Windows.Forms.Label
    Friend WithEvents Label58 As Windows.Forms.Label
    Friend WithEvents cboBELDEZO_FossilType As Windows.Forms.ComboBox
    Friend WithEvents Label27 As Windows.Forms.Label
    Friend WithEvents txtProjectName As Windows.Forms.TextBox
End Class
