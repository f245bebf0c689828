' Keeps ten rows of symbol, description and numeric value in a comma-separated text file under
' BugWinDir, moving them between the form's ten text-box rows, the file and three parallel arrays.
' SaveDefinitions appends the text-box rows as ten lines. LoadDefinitions fills the text boxes
' from the file, and LoadSymbolsToArray fills arySymbols, aryDescriptions and aryNumericVals the
' same way. Both loaders read ten lines per pass and overwrite slots 0 to 9 each time, so the last
' block of ten in the file wins. DefinitionsAreSaved tracks whether the current rows were written,
' so closing can offer a save.
Imports System.IO
Partial Public Class frmSymbolDefinitions
    ''' <summary>
    ''' False until a save finishes, and reset to False by LoadDefinitions.
    ''' </summary>
    Dim DefinitionsAreSaved As Boolean
    ''' <summary>
    ''' Saving before reloading means the arrays pick up the block just appended, because it is now
    ''' the last one in the file.
    ''' </summary>
    Private Sub cmdSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaveAs.Click
        SaveDefinitions()
        LoadSymbolsToArray()
    End Sub
    Public Sub SaveDefinitions()
        On Error GoTo ErrorHandler
        Dim w1 As StreamWriter
        ' The True argument opens in append mode, so each save adds ten lines after any earlier
        ' ones instead of replacing them; this is why the loaders end up with only the final
        ' block.
        w1 = New StreamWriter(BugWinDir & "\XLtoBW definitions.txt", True)
        ' Shows FileToSave on XLtoBW's label, while the write itself always goes to the fixed path
        ' above.
        XLtoBW.lblUsing.Text = FileToSave
        ' Fields must not contain commas, since the loaders split on every comma and read
        ' positions 0, 1 and 2 only; a row written as "S,a,b,5" would be read back with
        ' description "a" and numeric value "b".
        w1.WriteLine(_txtSymbol_0.Text & "," & _txtDescription_0.Text & "," & _txtNumeric_0.Text)
        w1.WriteLine(_txtSymbol_1.Text & "," & _txtDescription_1.Text & "," & _txtNumeric_1.Text)
        w1.WriteLine(_txtSymbol_2.Text & "," & _txtDescription_2.Text & "," & _txtNumeric_2.Text)
        w1.WriteLine(_txtSymbol_3.Text & "," & _txtDescription_3.Text & "," & _txtNumeric_3.Text)
        w1.WriteLine(_txtSymbol_4.Text & "," & _txtDescription_4.Text & "," & _txtNumeric_4.Text)
        w1.WriteLine(_txtSymbol_5.Text & "," & _txtDescription_5.Text & "," & _txtNumeric_5.Text)
        w1.WriteLine(_txtSymbol_6.Text & "," & _txtDescription_6.Text & "," & _txtNumeric_6.Text)
        w1.WriteLine(_txtSymbol_7.Text & "," & _txtDescription_7.Text & "," & _txtNumeric_7.Text)
        w1.WriteLine(_txtSymbol_8.Text & "," & _txtDescription_8.Text & "," & _txtNumeric_8.Text)
        w1.WriteLine(_txtSymbol_9.Text & "," & _txtDescription_9.Text & "," & _txtNumeric_9.Text)

        w1.Close()
        ' Reached only when all ten lines were written; on an error the handler runs instead and
        ' the flag keeps its previous value.
        DefinitionsAreSaved = True
        Exit Sub
ErrorHandler: 'generic error handler for this subroutine 
        MsgBox(Err.Number & " - " & Err.Description)
    End Sub

    Private Sub cmdHide_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdHide.Click
        Dim Msg As DialogResult
        ' Answering No, or a save that fails, still closes the form.
        If Not DefinitionsAreSaved Then
            Msg = MessageBox.Show("Do you need to save your definitions?", "Save Definitions?", MessageBoxButtons.YesNo)
            If (Msg = DialogResult.Yes) Then
                SaveDefinitions()
            End If
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' The arrays are not cleared first, so when the file is absent they keep whatever they held
    ''' before.
    ''' </summary>
    Public Sub LoadSymbolsToArray()
        On Error GoTo ErrorHandler
        FileToOpen = BugWinDir & "\XLtoBW definitions.txt"
        Dim InFile As String()
        Dim rs2 As StreamReader
        If System.IO.File.Exists(FileToOpen) Then
            rs2 = New StreamReader(FileToOpen)
            Do While rs2.Peek <> -1 'loops until last line of file
                ' If the line count is not a multiple of ten, ReadLine returns Nothing partway
                ' through a pass and Split raises an error; a line with fewer than two commas
                ' makes InFile(2) out of range. Either way control jumps to the handler after the
                ' earlier slots of that pass were already overwritten.
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                arySymbols(0) = InFile(0)
                aryDescriptions(0) = InFile(1)
                aryNumericVals(0) = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                arySymbols(1) = InFile(0)
                aryDescriptions(1) = InFile(1)
                aryNumericVals(1) = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                arySymbols(2) = InFile(0)
                aryDescriptions(2) = InFile(1)
                aryNumericVals(2) = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                arySymbols(3) = InFile(0)
                aryDescriptions(3) = InFile(1)
                aryNumericVals(3) = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                arySymbols(4) = InFile(0)
                aryDescriptions(4) = InFile(1)
                aryNumericVals(4) = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                arySymbols(5) = InFile(0)
                aryDescriptions(5) = InFile(1)
                aryNumericVals(5) = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                arySymbols(6) = InFile(0)
                aryDescriptions(6) = InFile(1)
                aryNumericVals(6) = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                arySymbols(7) = InFile(0)
                aryDescriptions(7) = InFile(1)
                aryNumericVals(7) = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                arySymbols(8) = InFile(0)
                aryDescriptions(8) = InFile(1)
                aryNumericVals(8) = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                arySymbols(9) = InFile(0)
                aryDescriptions(9) = InFile(1)
                aryNumericVals(9) = InFile(2)
            Loop
            rs2.Close()

        End If
        Exit Sub

ErrorHandler: 'generic error handler for this subroutine 
        ' 53 is the Visual Basic file-not-found code; because File.Exists skips the read for an
        ' absent file, this message appears only if opening the file itself reports it missing.
        If Err.Number = 53 Then
            MsgBox("Symbol Definitions file: " & FileToOpen & "  was not found.  You must create a new one or browse for an existing definitions file.")
        Else
            MsgBox(Err.Number & " - " & Err.Description)
        End If
    End Sub
    ''' <summary>
    ''' Uses the same ten-lines-per-pass scheme as LoadSymbolsToArray but fills the text-box rows,
    ''' and it marks the rows unsaved first so that closing after a load still asks about saving.
    ''' </summary>
    Public Sub LoadDefinitions()
        On Error GoTo ErrorHandler
        DefinitionsAreSaved = False
        FileToOpen = BugWinDir & "\XLtoBW definitions.txt"
        Dim InFile As String()
        Dim rs2 As StreamReader
        ' With no file, the text boxes keep their current contents and no message is shown.
        If System.IO.File.Exists(FileToOpen) Then
            rs2 = New StreamReader(FileToOpen)
            Do While rs2.Peek <> -1 'loops until last line of file
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                _txtSymbol_0.Text = InFile(0)
                _txtDescription_0.Text = InFile(1)
                _txtNumeric_0.Text = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                _txtSymbol_1.Text = InFile(0)
                _txtDescription_1.Text = InFile(1)
                _txtNumeric_1.Text = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                _txtSymbol_2.Text = InFile(0)
                _txtDescription_2.Text = InFile(1)
                _txtNumeric_2.Text = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                _txtSymbol_3.Text = InFile(0)
                _txtDescription_3.Text = InFile(1)
                _txtNumeric_3.Text = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                _txtSymbol_4.Text = InFile(0)
                _txtDescription_4.Text = InFile(1)
                _txtNumeric_4.Text = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                _txtSymbol_5.Text = InFile(0)
                _txtDescription_5.Text = InFile(1)
                _txtNumeric_5.Text = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                _txtSymbol_6.Text = InFile(0)
                _txtDescription_6.Text = InFile(1)
                _txtNumeric_6.Text = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                _txtSymbol_7.Text = InFile(0)
                _txtDescription_7.Text = InFile(1)
                _txtNumeric_7.Text = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                _txtSymbol_8.Text = InFile(0)
                _txtDescription_8.Text = InFile(1)
                _txtNumeric_8.Text = InFile(2)
                InFile = rs2.ReadLine.Split(CChar(",")) 'comma delimited file
                _txtSymbol_9.Text = InFile(0)
                _txtDescription_9.Text = InFile(1)
                _txtNumeric_9.Text = InFile(2)
            Loop
            rs2.Close()
        End If
        Exit Sub

ErrorHandler: 'generic error handler for this subroutine 
        ' On an error partway through a pass, some text-box rows already show the newer block
        ' while the later rows keep their older values.
        If Err.Number = 53 Then
            MsgBox("Symbol Definitions file: " & FileToOpen & "  was not found.  You must create a new one or browse for an existing definitions file.")
        Else
            MsgBox(Err.Number & " - " & Err.Description)
        End If
    End Sub

End Class
