''' <summary>
''' Adds one taxon to the master dictionary. The add button checks the name and type ID, stores the
''' entry in the shared Fossil array at the next NumInMast slot, copies it into Form1's master
''' dictionary grid, calls Form1.ApplyMastDictChanges and closes. The other three buttons only set a
''' shared flag before closing, and the caller acts on it.
''' </summary>
Public Class frmAddToMaster
    Private Sub cmdAddNow_Click(sender As Object, e As EventArgs) Handles cmdAddNow.Click
        ' Any runtime error shows a message and leaves the form open; a count already raised stays
        ' raised.
        On Error GoTo Err_AddNow

        Dim Add As String = txtAddToMaster.Text

        If Add = "" Then
            MsgBox("No taxon to add?")
            Exit Sub
        End If

        If Trim$(txt10DigitCode.Text) = "" Then
            MsgBox("Type ID Code is mandatory. Fossils that are to be totaled with in situ assemblage should be a number greater than 0.")
            txt10DigitCode.BackColor = Color.Red
            Exit Sub
        End If
        ' The taxon is counted only once it is accepted.
        NumInMast = NumInMast + 1
        ' Fossil is indexed from 1 and grid rows from 0, so the third taxon goes to Fossil(3) and
        ' grid row 2. The grid keeps one row beyond the count.
        Form1.DataGridMastDict.RowCount = NumInMast + 1

        'load into data grid on Form1
        Form1.DataGridMastDict.Rows(NumInMast - 1).HeaderCell.Value = Str(NumInMast)
        Fossil(NumInMast).SpecName = Trim(Add)
        Form1.DataGridMastDict.Rows(NumInMast - 1).Cells(0).Value = Fossil(NumInMast).SpecName 'Species name
        Fossil(NumInMast).Abbrev = txtAddAbbrev.Text
        Form1.DataGridMastDict.Rows(NumInMast - 1).Cells(1).Value = Fossil(NumInMast).Abbrev
        Fossil(NumInMast).TypeID = txt10DigitCode.Text
        Form1.DataGridMastDict.Rows(NumInMast - 1).Cells(2).Value = Fossil(NumInMast).TypeID

        BugBackColor = cmbBackColor.Text
        ' A blank choice, or one whose Val is positive such as "12", becomes White. The text
        ' colour below uses the same rule with Black.
        If Trim(BugBackColor) = "" Or Val(BugBackColor) > 0 Then BugBackColor = "White"
        Form1.DataGridMastDict.Rows(NumInMast - 1).Cells(3).Value = BugBackColor
        SelectedColor = Color.FromName(BugBackColor)
        Form1.DataGridMastDict.Rows(NumInMast - 1).Cells(3).Style.BackColor = SelectedColor

        BugTextColor = cmbTextColor.Text
        If Trim(BugTextColor) = "" Or Val(BugTextColor) > 0 Then BugTextColor = "Black"
        Form1.DataGridMastDict.Rows(NumInMast - 1).Cells(4).Value = BugTextColor
        SelectedColor = Color.FromName(BugTextColor)
        Form1.DataGridMastDict.Rows(NumInMast - 1).Cells(4).Style.ForeColor = SelectedColor

        ' Runs only after all five cells of the new row are filled.
        Form1.ApplyMastDictChanges()

        Me.Close()

        Exit Sub

Err_AddNow:
        MsgBox("Error in Add to Master Sub. " & Err.Description)

    End Sub

    Private Sub cmdSkipAdd_Click(sender As Object, e As EventArgs) Handles cmdSkipAdd.Click
        SkipAddTaxon = True

        Me.Close()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        MasterDictSkipMode = True

        Me.Close()
    End Sub

    Private Sub cmdRemove_Click(sender As Object, e As EventArgs) Handles cmdRemove.Click
        RemoveTaxon = True
        Me.Close()
    End Sub
End Class
