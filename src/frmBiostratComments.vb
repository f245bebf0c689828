Imports System.IO

Public Class frmBiostratComments

    Private GenusSpecUpper(1000) As String
    Private GenusSpecLower(1000) As String

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel skips all of this, leaving the shared values as they were. BELDEZO fields are trimmed;
    ''' industry fields are kept as typed.
    ''' </summary>
    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        Form1.txtBiostrat.Text = txtPrimaryBiostratComment.Text
        Form1.txtSecondaryComment.Text = txtSecondaryComment.Text
        BELDEZO_Zone_Name_Short = Trim(cboZone_Short.Text)
        BELDEZO_Zone_Name = Trim(txtZoneName.Text)
        BELDEZO_Datum_Name = Trim(txtDatumName.Text)
        BELDEZO_Genus_Species_Upper = Trim(txtGenusSpeciesUpper.Text)
        BELDEZO_Genus_Species_Lower = Trim(txtGenusSpeciesLower.Text)
        BELDEZO_BiostratComments = Trim(txtBELDEZO_BiostratComments.Text)
        Zone = txtZone.Text
        Age = txtAge.Text
        Ma = txtMa.Text
        Formation = txtFormation.Text
        BioEvent = txtEvent.Text

        Form1.txtAge.Text = Age
        Form1.txtZone.Text = Zone
        Form1.txtMa.Text = Ma
        Form1.txtEvent.Text = BioEvent


        Me.Close()
    End Sub

    Private Sub butInsertCurrentTaxon_Click(sender As System.Object, e As System.EventArgs) Handles butInsertCurrentTaxon.Click
        txtPrimaryBiostratComment.Text = txtPrimaryBiostratComment.Text & CurrentlySelectedBug
    End Sub

    Private Sub butInsertCurrentSecond_Click(sender As System.Object, e As System.EventArgs) Handles butInsertCurrentSecond.Click
        txtSecondaryComment.Text = txtSecondaryComment.Text & CurrentlySelectedBug
    End Sub

    ''' <summary>
    ''' Load adds every row again each time it runs, so the list is emptied here to keep it from
    ''' filling with duplicates.
    ''' </summary>
    Private Sub frmBiostratComments_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' clear the BELDEZO cbo, and related text boxes
        cboZone_Short.Items.Clear()
        cboZone_Short.Text = ""
        txtGenusSpeciesLower.Text = ""
        txtGenusSpeciesUpper.Text = ""
        txtDatumName.Text = ""
        txtZoneName.Text = ""
        txtBELDEZO_BiostratComments.Text = ""

    End Sub

    Private Sub frmBiostratComments_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' toggle "BELDEZO Biostratigraphy" or "Industry Biostrat" panel
        If ClientType = "BELDEZO" Then
            grpBiostrat_Industry.Visible = False
            grpBiostrat_BELDEZO.Visible = True
            grpBiostrat_BELDEZO.Top = 20
            grpBiostrat_BELDEZO.Left = 20
            ' For example, the 387-wide BELDEZO panel gives a form width of 437.
            Me.Width = grpBiostrat_BELDEZO.Width + 50

        Else    ' GSA etc.
            grpBiostrat_Industry.Visible = True
            grpBiostrat_BELDEZO.Visible = False
            grpBiostrat_Industry.Top = 20
            grpBiostrat_Industry.Left = 20
            Me.Width = grpBiostrat_Industry.Width + 50
        End If

        ' try to open the Zone -> Datum database for BELDEZO
        ' for each zone: find and read in the appropriate strings 1) genus/species upper, 2) genus/species lower, 3) the complete long zone name
        If File.Exists(BugWinDir & "\Nanno Zones.csv") Then
            Dim sr As StreamReader = File.OpenText(BugWinDir & "\Nanno Zones.csv")
            Dim s As String = sr.ReadToEnd
            sr.Close()
            Dim Lines() As String
            Dim Commas() As String
            Dim Index As Integer
            Lines = Split(s, vbCrLf)
            For i = 1 To UBound(Lines)
                If Trim(Lines(i)) = "" Then
                    Exit For
                Else
                    Commas = Split(Lines(i), ",")
                    cboZone_Short.Items.Add(Commas(0))
                    Index = i
                    GenusSpecUpper(Index) = Commas(1)
                    GenusSpecLower(Index) = Commas(2)
                End If
            Next
        End If
        ' set the appropriate strings to their appropriate text boxes
        cboZone_Short.Text = BELDEZO_Zone_Name_Short
        ' These come after the combo text because a matching item fires SelectedIndexChanged
        ' and overwrites the species boxes from the table.
        txtGenusSpeciesLower.Text = BELDEZO_Genus_Species_Lower
        txtGenusSpeciesUpper.Text = BELDEZO_Genus_Species_Upper
        txtDatumName.Text = BELDEZO_Datum_Name
        txtZoneName.Text = BELDEZO_Zone_Name
        txtBELDEZO_BiostratComments.Text = BELDEZO_BiostratComments

    End Sub

    Private Sub cboZone_Short_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboZone_Short.SelectedIndexChanged
        Dim i As Integer
        i = cboZone_Short.SelectedIndex
        ' Combo item n came from file line n+1, so slot i+1 holds its species; at index -1, slot 0
        ' is never filled and both boxes go blank.
        txtGenusSpeciesUpper.Text = GenusSpecUpper(i + 1)
        txtGenusSpeciesLower.Text = GenusSpecLower(i + 1)
    End Sub

End Class
