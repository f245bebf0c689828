' Each of the three report routines adds one worksheet column. It claims the next column, writes a
' rotated, right-aligned header cell from a checkbox caption, then reads the project file line by
' line. A line starting with "@" opens a record, and the lines after it are searched for a keyword
' until a line starting with "." appears. The text after the first colon of the matching line is
' written to that record's row. CurrentCol and ExRow are shared form state, so the order of the
' calls fixes the order of the columns, and the last three handlers copy textbox text into shared
' fields.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Friend Class frmQuikXL
	Inherits System.Windows.Forms.Form

	
	
	Private Sub DoScaleFactor()
		Dim InLine As String
		Dim TempStr2 As String
		Dim N As Short
		Dim ProjFile As System.IO.StreamReader
		
		On Error GoTo ErrorHandler
		
		' Each call takes the next column, so columns appear in call order.
		CurrentCol = CurrentCol + 1
		' The header goes on row 3 when the type ID box is checked, otherwise on row 2. Data rows
		' start just below it.
		If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
			ExRow = 3
		Else
			ExRow = 2
		End If
		
		' This range is a single cell, so orientation and alignment affect only the header.
		objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
		If XL95 Then
			objSSRange.Orientation = 2 '45 degree angle in 95
		Else
			objSSRange.Orientation = 90 'Vertical in 97
		End If
		objSSRange.HorizontalAlignment = 3 'right alignment
		X.Cells(ExRow, CurrentCol).Value = chkScaleFactor.Text
		
		'everything up to here is ok
		ExRow = ExRow + 1
		ProjFile = New System.IO.StreamReader(BugWinDir & "\" & Project)
		
		Do While ProjFile.Peek() <> -1
			InLine = ProjFile.ReadLine()
			' The "@" line itself is never tested for the keyword, because the inner loop reads
			' the next line before checking.
			If VB.Left(InLine, 1) = "@" Then
				TempStr2 = ""
				Do While VB.Left(InLine, 1) <> "."
					InLine = ProjFile.ReadLine()
					If InLine Is Nothing Then Exit Do
					' The match ignores case and the first matching line wins. For "Scale factor:
					' 1.5" the colon is at 13, so Mid from 14 gives "1.5" once trimmed. Without a
					' colon, N is 0 and the whole trimmed line is written.
					If InStr(UCase(InLine), "SCALE FACTOR") Then
						N = InStr(InLine, ":")
						TempStr2 = Trim(Mid(InLine, N + 1))
						X.Cells(ExRow, CurrentCol).Value = TempStr2
						Exit Do
					End If
				Loop
				' The row advances once per record even when nothing was found, which leaves a
				' blank cell and keeps rows aligned across columns.
				ExRow = ExRow + 1
			End If
		Loop
		ProjFile.Close()
		
		
		Exit Sub
		
' The column stays claimed after an error, and the reader is closed before the error number and
' message are shown.
ErrorHandler:
		If Not ProjFile Is Nothing Then ProjFile.Close()
		MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
		
	End Sub
	
	Private Sub Quality()
		Dim InLine As String
		Dim TempStr2 As String
		Dim N As Short
		Dim ProjFile As System.IO.StreamReader
		
		On Error GoTo ErrorHandler
		
		CurrentCol = CurrentCol + 1
		If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
			ExRow = 3
		Else
			ExRow = 2
		End If
		
		objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
		If XL95 Then
			objSSRange.Orientation = 2 '45 degree angle in 95
		Else
			objSSRange.Orientation = 90 'Vertical in 97
		End If
		objSSRange.HorizontalAlignment = 3 'right alignment
		X.Cells(ExRow, CurrentCol).Value = chkSampQual.Text
		
		'everything up to here is ok
		ExRow = ExRow + 1
		ProjFile = New System.IO.StreamReader(BugWinDir & "\" & Project)
		
		Do While ProjFile.Peek() <> -1
			InLine = ProjFile.ReadLine()
			If VB.Left(InLine, 1) = "@" Then
				TempStr2 = ""
				' Here the inner scan also stops when the reader has no more characters, rather
				' than on a Nothing line.
				Do While VB.Left(InLine, 1) <> "." AndAlso ProjFile.Peek() <> -1
					InLine = ProjFile.ReadLine()
					If InStr(UCase(InLine), "QUALITY") Then
						N = InStr(InLine, ":")
						TempStr2 = Trim(Mid(InLine, N + 1))
						X.Cells(ExRow, CurrentCol).Value = TempStr2
						Exit Do
					End If
				Loop
				ExRow = ExRow + 1
			End If
		Loop
		ProjFile.Close()
		
		
		Exit Sub
		
ErrorHandler:
		If Not ProjFile Is Nothing Then ProjFile.Close()
		MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
		
	End Sub
	
	Private Sub Time()
		Dim InLine As String
		Dim TempStr2 As String
		Dim N As Short
		Dim ProjFile As System.IO.StreamReader
		
		On Error GoTo ErrorHandler
		
		CurrentCol = CurrentCol + 1
		If chkTypeID.CheckState = System.Windows.Forms.CheckState.Checked Then
			ExRow = 3
		Else
			ExRow = 2
		End If
		
		objSSRange = objSS.Range(objSS.Cells(ExRow, CurrentCol), objSS.Cells(ExRow, CurrentCol))
		If XL95 Then
			objSSRange.Orientation = 2 '45 degree angle in 95
		Else
			objSSRange.Orientation = 90 'Vertical in 97
		End If
		objSSRange.HorizontalAlignment = 3 'right alignment
		X.Cells(ExRow, CurrentCol).Value = chkTime.Text
		
		'everything up to here is ok
		ExRow = ExRow + 1
		ProjFile = New System.IO.StreamReader(BugWinDir & "\" & Project)
		
		Do While ProjFile.Peek() <> -1
			InLine = ProjFile.ReadLine()
			If VB.Left(InLine, 1) = "@" Then
				TempStr2 = ""
				Do While VB.Left(InLine, 1) <> "." AndAlso ProjFile.Peek() <> -1
					InLine = ProjFile.ReadLine()
					' Any line containing "TIME" anywhere matches, not only a field label.
					If InStr(UCase(InLine), "TIME") Then
						N = InStr(InLine, ":")
						TempStr2 = Trim(Mid(InLine, N + 1))
						X.Cells(ExRow, CurrentCol).Value = TempStr2
						Exit Do
					End If
				Loop
				ExRow = ExRow + 1
			End If
		Loop
		ProjFile.Close()
		
		
		Exit Sub
		
ErrorHandler:
		If Not ProjFile Is Nothing Then ProjFile.Close()
		MsgBox(Err.Number & " - " & ErrorToString(Err.Number))
		
	End Sub
	
	
	Private Sub txtArenBenthCod_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		' These handlers store the raw text, except PlankCod, which is trimmed.
		ArenBenthCod = txtArenBenthCod.Text
	End Sub
	
	Private Sub txtCalcBenthCod_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		CalcBenthCod = txtCalcBenthCod.Text
	End Sub
	
	Private Sub txtPlankCod_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
		PlankCod = Trim(txtPlankCod.Text)
	End Sub
	
End Class
