' Adds columns to an Excel sheet from a text project file in BugWinDir, one column per method:
' true vertical depth or a short sample-type code. Each method moves CurrentCol one column right
' and writes a header at row 2, or row 3 when chkTypeID is checked. It then fills one row per
' record. A record starts at a line beginning "@" and ends at a line beginning ".". Both methods
' share CurrentCol, ExRow and the objSS/X sheet objects with the rest of the form. The order of
' the calls sets the order of the columns.
Imports System.IO


Partial Friend Class frmQuikXL
	Inherits System.Windows.Forms.Form

    Public Sub TVD_Samples()
        On Error GoTo eh

        CurrentCol = CurrentCol + 1
        If Me.chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then ExRow = 3 Else ExRow = 2
        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
        objSSRange.columnWidth = 12
        If XL95 Then objSSRange.Orientation = 1 Else objSSRange.Orientation = 0
        objSSRange.HorizontalAlignment = 3
        X.Cells(ExRow, CurrentCol).Value = "TVD"
        ' Data rows start right under the header; ExRow grows once per record, so a row stays
        ' blank when its record has no matching field.
        ExRow = ExRow + 1
        Dim word, BugDep As String
        Dim LocFile As StreamReader
        LocFile = New StreamReader(BugWinDir & "\" & Project)
        Do While LocFile.Peek <> -1
            word = LocFile.ReadLine
            If Microsoft.VisualBasic.Left(word, 1) = "@" Then
                BugDep = ""
                ' The "@" line itself is never tested, and the inner loop also stops at end of
                ' file.
                Do While Microsoft.VisualBasic.Left(word, 1) <> "." AndAlso LocFile.Peek <> -1
                    word = LocFile.ReadLine
                    ' The padding makes short lines at least 12 characters long, so the later
                    ' prefix tests and Substring(0, 12) do not fail.
                    word = word & "            "
                    If UCase(Microsoft.VisualBasic.Left(word, 3)) = "TVD" Then
                        BugDep = Trim(Microsoft.VisualBasic.Mid(word, 5))
                        ' Example: "TVD: 1234.7" gives Mid from char 5 as "1234.7", Int 1234, Str
                        ' " 1234". A non-numeric value jumps to eh and ends the column.
                        X.Cells(ExRow, CurrentCol).Value = Str(Int(BugDep))
                        Exit Do
                    End If
                Loop
                ExRow = ExRow + 1
            End If
        Loop
        LocFile.Close()
        objSSRange = objSS.Range(objSS.Cells(3, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 2
        Exit Sub
eh:     MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        If Not LocFile Is Nothing Then LocFile.Close()

    End Sub

    Public Sub SampleTypes()
        On Error GoTo eh

        CurrentCol = CurrentCol + 1
        If Me.chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then ExRow = 3 Else ExRow = 2
        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
        objSSRange.columnWidth = 8
        If XL95 Then objSSRange.Orientation = 2 Else objSSRange.Orientation = 90
        objSSRange.HorizontalAlignment = 3
        X.Cells(ExRow, CurrentCol).Value = Me.chkCore_Cutting.Text
        ExRow = ExRow + 1


        Dim word, BugDep As String
        Dim LocFile As StreamReader
        LocFile = New StreamReader(BugWinDir & "\" & Project)
        Do While LocFile.Peek <> -1
            word = LocFile.ReadLine
            If Microsoft.VisualBasic.Left(word, 1) = "@" Then
                BugDep = ""
                Do While Microsoft.VisualBasic.Left(word, 1) <> "." AndAlso LocFile.Peek <> -1
                    word = LocFile.ReadLine
                    word = word & "            "
                    If UCase(word.Substring(0, 12)) = "SAMPLE TYPE:" Then
                        BugDep = Trim(Microsoft.VisualBasic.Mid(word, 13))
                        ' Other values are written unchanged.
                        If UCase(BugDep) = "CORE" Then BugDep = "CO"
                        If UCase(BugDep) = "CUTTING" Then BugDep = "CU"
                        If UCase(BugDep) = "OUTCROP" Then BugDep = "OC"
                        X.Cells(ExRow, CurrentCol).Value = BugDep
                        Exit Do
                    End If
                Loop
                ExRow = ExRow + 1
            End If
        Loop
        LocFile.Close()
        objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        Exit Sub
eh:     MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
        If LocFile IsNot Nothing Then LocFile.Close()
    End Sub

End Class
