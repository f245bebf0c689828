' Two routines each fill one spreadsheet column from the project file in BugWinDir, one per
' table-of-contents record. A record starts at a line beginning with "@" and runs to a line
' beginning with "."; the first line in it whose 28-character label matches, ignoring case, gives
' the text for the current row. Both rely on shared state (objSS, X, ExRow, CurrentCol,
' Module1.NumSamp) and move CurrentCol one column right when they finish normally.
Partial Public Class frmBELDEZO_DESC_export
    Inherits System.Windows.Forms.Form

    Public Sub GenSpecUpper()

        On Error GoTo ErrorHandler
        Dim MyLine As String
        Dim SpecFile As IO.StreamReader

        ' Row 1 holds the header, so records fill from row 2; with NumSamp 10 the sized range
        ' covers rows 2 to 11.
        ExRow = 2
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(Module1.NumSamp + 1, CurrentCol))
        objSSRange.columnWidth = 25
        objSSRange.HorizontalAlignment = 3
        X.Cells(1, CurrentCol).Value = "Genus species (upper)"
        SpecFile = New IO.StreamReader(BugWinDir & "\" & Module1.Project)
        Do While SpecFile.Peek <> -1         ' Search Table of contents
            MyLine = SpecFile.ReadLine()
            If Microsoft.VisualBasic.Left(MyLine, 1) = "@" Then    ' if @, then table of contents record is found below
                ' Each line is tested after it is read, so the closing "." line is checked as
                ' well; Exit Do leaves this inner loop only, so a repeated label later in the
                ' record is ignored.
                Do While Microsoft.VisualBasic.Left(MyLine, 1) <> "." AndAlso SpecFile.Peek <> -1
                    MyLine = SpecFile.ReadLine()
                    ' Padding guarantees at least 28 characters, so Substring(0, 28) cannot throw
                    ' on a short or empty line.
                    Dim templine As String = MyLine + "                                     "
                    If UCase(templine.Substring(0, 28)) = "BELDEZO GENUS SPECIES UPPER:" Then
                        ' Mid is 1-based, so this keeps the text after the 28-character label;
                        ' "BELDEZO Genus Species Upper: G. bulloides" gives "G. bulloides".
                        MyLine = Trim(Mid(MyLine, 29))
                        X.Cells(ExRow, CurrentCol).Value = MyLine
                        Exit Do
                    End If
                Loop
                ' This runs once per record, match or not, so a record without the label leaves a
                ' blank cell and later samples stay on their own rows.
                ExRow = ExRow + 1
            End If
        Loop
        SpecFile.Close()
        ' This second alignment pass runs to row 500 whatever NumSamp is.
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        CurrentCol = CurrentCol + 1
        Exit Sub

ErrorHandler:
        ' The reader is Nothing if opening the file failed, and CurrentCol is left unchanged on
        ' this path.
        If SpecFile IsNot Nothing Then SpecFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number), MsgBoxStyle.OkOnly)

    End Sub

    Public Sub GenSpecLower()

        On Error GoTo ErrorHandler
        Dim MyLine As String
        Dim SpecFile As IO.StreamReader

        ExRow = 2
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(Module1.NumSamp + 1, CurrentCol))
        objSSRange.columnWidth = 25
        objSSRange.HorizontalAlignment = 3
        X.Cells(1, CurrentCol).Value = "Genus species (lower)"
        SpecFile = New IO.StreamReader(BugWinDir & "\" & Module1.Project)
        Do While SpecFile.Peek <> -1         ' Search Table of contents
            MyLine = SpecFile.ReadLine()
            If Microsoft.VisualBasic.Left(MyLine, 1) = "@" Then    ' if @, then table of contents record is found below
                Do While Microsoft.VisualBasic.Left(MyLine, 1) <> "." AndAlso SpecFile.Peek <> -1
                    MyLine = SpecFile.ReadLine()
                    Dim templine As String = MyLine + "                                     "
                    ' This is the same scan as GenSpecUpper; only the header and the label differ.
                    If UCase(templine.Substring(0, 28)) = "BELDEZO GENUS SPECIES LOWER:" Then
                        MyLine = Trim(Mid(MyLine, 29))
                        X.Cells(ExRow, CurrentCol).Value = MyLine
                        Exit Do
                    End If
                Loop
                ExRow = ExRow + 1
            End If
        Loop
        SpecFile.Close()
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(500, CurrentCol))
        objSSRange.HorizontalAlignment = 3
        CurrentCol = CurrentCol + 1
        Exit Sub

ErrorHandler:
        If SpecFile IsNot Nothing Then SpecFile.Close()
        MsgBox(Err.Number & " - " & ErrorToString(Err.Number), MsgBoxStyle.OkOnly)

    End Sub

End Class
