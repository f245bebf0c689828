' Edits one master-dictionary entry (full name, abbreviation, ten-digit code) in this dialog, then
' rewrites both the master dictionary file and the current mini dictionary file. It writes them
' from the shared Fossil array and the main form's grids. The two TextChanged handlers set flags
' that Load clears, and the save handler reads the abbreviation flag to decide whether the mini
' grid cell takes the new abbreviation. Each file is backed up before its writer truncates it, so
' the .bak copies keep the last saved contents.
Imports System.IO

Public Class frmMiniDicEditBug
    Dim FullNameHasChanged, AbbrevHasChanged As Boolean
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Any failure jumps to ErrHandler, which only shows the error number and its text, so the
        ' dialog stays open.
        On Error GoTo ErrHandler

        ' Save current MiniDict and MasterDict for backup in case of error


        File.Copy(BugWinDir & "\" & CurrentMini, BugWinDir & "\CurrentMini.bak", True)
        Dim MiniStreamW As New StreamWriter(BugWinDir & "\" & CurrentMini)

        File.Copy(BugWinDir & "\" & MasterDict, BugWinDir & "\CurrentMaster.bak", True)
        Dim MastDictStreamW As New StreamWriter(BugWinDir & "\" & MasterDict)


        ' Get the rest of the data, first the new name record
        Dim MastCandName As String = txtFullMasterName.Text & "                                "
        ' Padding and then cutting to 32 gives a fixed-width name field: a 5-letter name becomes
        ' the name plus 27 spaces, and a longer name loses everything after character 32.
        MastCandName = MastCandName.Substring(0, 32)
        ' The grid gets trimmed values, while the Fossil record keeps the padded name and the
        ' untrimmed texts that the write loop below reads back.
        Form1.DataGridMastDict.Rows(CurrentMasterDictRow).Cells(0).Value = Trim(txtFullMasterName.Text)
        Fossil(CurrentMasterDictRow).SpecName = MastCandName
        Form1.DataGridMastDict.Rows(CurrentMasterDictRow).Cells(1).Value = Trim(txtBugAbbrev.Text)
        Fossil(CurrentMasterDictRow).Abbrev = txtBugAbbrev.Text
        Form1.DataGridMastDict.Rows(CurrentMasterDictRow).Cells(2).Value = Trim(txt10DigitCode.Text)
        Fossil(CurrentMasterDictRow).TypeID = txt10DigitCode.Text

        ' Write all records in master
        Dim CandAbbrev, CandTypeID, CandATLOs, CandBtLOs As String
        Dim CandNum As Integer
        For CandNum = 0 To NumInMast - 1
            MastCandName = Fossil(CandNum).SpecName
            ' Records with blank names are left out of the file. Each written line is 78
            ' characters: name 32, abbreviation 12, type code 10, and two grid columns of 12 each.
            If Trim(MastCandName) <> "" Then
                If Len(MastCandName) < 32 Then
                    MastCandName = MastCandName & "                                 "
                End If
                MastCandName = MastCandName.Substring(0, 32)
                CandAbbrev = Fossil(CandNum).Abbrev
                If Len(CandAbbrev) < 32 Then
                    CandAbbrev = CandAbbrev & "               "
                End If
                CandAbbrev = CandAbbrev.Substring(0, 12)
                CandTypeID = Fossil(CandNum).TypeID
                If Len(CandTypeID) < 32 Then
                    CandTypeID = CandTypeID & "               "
                End If
                CandTypeID = CandTypeID.Substring(0, 10)
                ' These two fields come from grid columns 3 and 4, not from Fossil, so the grid
                ' rows must line up with the Fossil indexes.
                CandATLOs = Form1.DataGridMastDict.Rows(CandNum).Cells(3).Value
                If Len(CandATLOs) < 32 Then
                    CandATLOs = CandATLOs & "               "
                End If
                CandATLOs = CandATLOs.Substring(0, 12)
                CandBtLOs = Form1.DataGridMastDict.Rows(CandNum).Cells(4).Value
                If Len(CandBtLOs) < 32 Then
                    CandBtLOs = CandBtLOs & "               "
                End If
                CandBtLOs = CandBtLOs.Substring(0, 12)
                MastDictStreamW.WriteLine(MastCandName & CandAbbrev & CandTypeID & CandATLOs & CandBtLOs)
            End If
        Next CandNum
        ' Replace bug name in minidict if changed
        If AbbrevHasChanged Then
            Form1.DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol).Value = Trim(txtBugAbbrev.Text)
        End If
        ' In full-name mode the cell shows the full name instead.
        If Full_Abbrev_Mode = "FULLNAME" Then Form1.DataGridMiniDict.Rows(CurrentMiniDictRow).Cells(CurrentMiniDictCol).Value = Trim(txtFullMasterName.Text)
        Dim MiniDictRow, MiniDictCol As Integer
        Dim ThisBug As String
        ' The scan reads down each column from row 0. After the last row the column index jumps by
        ' 2, so only every other column is read for names.
        MiniDictRow = 0 'We don't record the row after the change
        MiniDictCol = 0
Loop1:
        ThisBug = Form1.DataGridMiniDict.Rows(MiniDictRow).Cells(MiniDictCol).Value
        ' The first blank cell ends the whole scan, so any later columns are skipped.
        If Trim(ThisBug) = "" Then
            GoTo DoneDicts

        Else
            '     find the name in the dictionary and write full name to new minidict after the change
            For CandNum = 0 To NumInMast
                ' Every master record with this trimmed abbreviation or full name writes its full
                ' padded name; no match writes nothing.
                If ThisBug = Trim(Fossil(CandNum).Abbrev) Or ThisBug = Trim(Fossil(CandNum).SpecName) Then
                    ' The mini file gets the padded full name even when the grid cell shows an
                    ' abbreviation.
                    MiniStreamW.WriteLine(Fossil(CandNum).SpecName)
                End If
            Next CandNum
        End If
        MiniDictRow = MiniDictRow + 1
        If MiniDictRow = Form1.DataGridMiniDict.RowCount Then
            MiniDictRow = 0
            MiniDictCol = MiniDictCol + 2
            If MiniDictCol >= Form1.DataGridMiniDict.ColumnCount Then
                GoTo DoneDicts
            End If
        End If

        GoTo Loop1 ' write next bug name in minidict

DoneDicts:
        MastDictStreamW.Close()
        MiniStreamW.Close()

        ' The dialog closes only on this success path.
        Me.Close()
        Exit Sub

ErrHandler:
        MsgBox("Error Editing Bug Name in form MiniDicEditBug." & Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

    Private Sub txtFullMasterName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFullMasterName.TextChanged
        FullNameHasChanged = True

    End Sub

    Private Sub frmMiniDicEditBug_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FullNameHasChanged = False
        AbbrevHasChanged = False


    End Sub


    Private Sub txtBugAbbrev_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBugAbbrev.TextChanged
        AbbrevHasChanged = True
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
