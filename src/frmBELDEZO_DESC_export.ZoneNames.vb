' Both methods fill one spreadsheet column each from the project file. Each writes a header in row
' 1, then reads the file line by line. For every record that starts with "@", it looks for a
' labelled line before the next line that starts with ".", and writes the trimmed value to the
' next row. ExRow, CurrentCol, objSS and X are shared with the rest of the form. Each method moves
' CurrentCol on by one, so the next export step writes to the following column.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Public Class frmBELDEZO_DESC_export
	Inherits System.Windows.Forms.Form

#Region "Variable Dimensions"
	
	
	
	
	
#End Region
	
	
	Sub ZoneNameShort()
		
		On Error GoTo MyErrorHandler

		Dim A As String
		
		
		' Row 1 holds the header, so record values start at row 2.
		ExRow = 2
		
		
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(NumSamp + 1, CurrentCol))
		objSSRange.columnWidth = 25
		objSSRange.HorizontalAlignment = 3
		
		X.Cells(1, CurrentCol).Value = "Zone name (short)"
        Dim MyReader As System.IO.StreamReader
		MyReader = New System.IO.StreamReader(BugWinDir & "\" & Project)
		
		Do While MyReader.Peek <> -1
			A = MyReader.ReadLine
			If VB.Left(A, 1) = "@" Then
				' Scans one "@" record until a line starting with "." or the end of the file. The
				' "@" line itself fails the "." test, so the loop always runs at least once.
				Do While VB.Left(A, 1) <> "." AndAlso MyReader.Peek <> -1
					A = MyReader.ReadLine
					A = A & "                                     "
					If UCase(Mid(A, 1, 25)) = "BELDEZO ZONE NAME (SHORT)" Then
						' Skips the 25-character label and the one character after it, so a line
						' of 26 characters or fewer yields an empty value.
						A = Trim(Mid(A, 27))
						X.Cells(ExRow, CurrentCol).Value = A
						Exit Do
					End If
				Loop 
				' ExRow advances once per "@" record whether or not the label was found. This
				' keeps each record on its own row, and a missing label leaves its cell blank.
				ExRow = ExRow + 1
			End If
		Loop 
		
		MyReader.Close()
		
		objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(500, CurrentCol))
		objSSRange.HorizontalAlignment = 3
		
		' Moves to the next free column for the following export step. When an error jumps to the
		' handler, this step is skipped.
		CurrentCol = CurrentCol + 1
		
        Exit Sub
		
MyErrorHandler: 
		If MyReader IsNot Nothing Then MyReader.Close()
		MsgBox(Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

    Sub ZoneName()
		
		On Error GoTo MyErrorHandler

		Dim A As String
		
		
		ExRow = 2
		
		
        objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(NumSamp + 1, CurrentCol))
		objSSRange.columnWidth = 50
		objSSRange.HorizontalAlignment = 3
		
		X.Cells(1, CurrentCol).Value = "Zone name"
        Dim MyReader As System.IO.StreamReader
		MyReader = New System.IO.StreamReader(BugWinDir & "\" & Project)
		
		Do While MyReader.Peek <> -1
			A = MyReader.ReadLine
			If VB.Left(A, 1) = "@" Then
				Do While VB.Left(A, 1) <> "." AndAlso MyReader.Peek <> -1
					A = MyReader.ReadLine
					A = A & "                                       "
					' The 18-character label includes the colon, so Mid(A, 19) starts right after
					' it. For example, "BELDEZO ZONE NAME: Upper" gives "Upper", because Trim
					' removes the padded spaces.
					If UCase(Mid(A, 1, 18)) = "BELDEZO ZONE NAME:" Then
						A = Trim(Mid(A, 19))
						X.Cells(ExRow, CurrentCol).Value = A
						Exit Do
					End If
				Loop 
				ExRow = ExRow + 1
			End If
		Loop 
		
		MyReader.Close()
		
		objSSRange = objSS.Range(objSS.Cells(2, CurrentCol), objSS.Cells(500, CurrentCol))
		objSSRange.HorizontalAlignment = 3
		
		CurrentCol = CurrentCol + 1
		
        Exit Sub
		
MyErrorHandler: 
		If MyReader IsNot Nothing Then MyReader.Close()
		MsgBox(Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

End Class
