' Part of the export form. It prepares a spreadsheet column headed "File Data" and loads taxa
' lines from a mini dictionary file into the shared list SpecList, with NumSpec holding the count.
' The Cancel button closes the form. The methods share form-level state: objSS, X, CurrentCol and
' NumSamp for the sheet, and BugWinDir and CurrentMini for the file.
Imports System
Imports System.IO

Partial Public Class frmBELDEZO_DESC_export
    Inherits System.Windows.Forms.Form

    Sub FileData()

        On Error GoTo L0
        'Add File Data
        ExRow = 2
        ' The range covers rows 2 through NumSamp + 1, one row per sample under header row 1; for
        ' example, NumSamp = 10 gives rows 2 to 11.
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(NumSamp + 1, CurrentCol))
        With objSSRange
            .columnWidth = 30
            .HorizontalAlignment = 3
        End With
        X.Cells(1, CurrentCol).Value = "File Data"
        Exit Sub
' Any error above shows its number and message, and the sub then ends without writing the header.
L0:
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
    End Sub

    Sub GetMiniDicTaxa()

        ' If the file is missing, the sub leaves NumSpec and SpecList as they were.
        If IO.File.Exists(BugWinDir & "\" & CurrentMini) = False Then
            Exit Sub
        Else
            Dim srMiniDicObjFile As StreamReader = New StreamReader(BugWinDir & "\" & CurrentMini)
            Dim MdTaxaLine As String

            'Load Mini dictioanary
            NumSpec = 0
            Try
                Do While srMiniDicObjFile.Peek() <> -1
                    MdTaxaLine = srMiniDicObjFile.ReadLine()
                    ' Blank or whitespace-only lines are skipped so they take no slot, but kept
                    ' lines are stored untrimmed.
                    If Trim(MdTaxaLine) <> "" Then
                        SpecList(NumSpec) = MdTaxaLine
                        NumSpec = NumSpec + 1
                    End If
                Loop
            Catch PGMerr As Exception
                MsgBox("Loading Mini dictionary for DESC export. " & Chr(13) & Chr(10) & PGMerr.Message)
            Finally
                ' The reader is closed whether or not loading failed, and NumSpec keeps the count
                ' of lines read before any error.
                srMiniDicObjFile.Close()
            End Try
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub
End Class
