' Fills worksheet rows from a project text file, one row per block that starts with "@". Inside a
' block, lines beginning "=" or "-" give a name, count and flag at fixed character positions, and
' each name matching a SpecList entry is written to that entry's column. Flagged counts become
' percentages of the block's flagged total; other counts are written raw. ExRow, X, objSS,
' FirstSpecCol, NumSpec and SpecList are shared state and must be set up before DrawBody_PCT runs.
Imports BugWin_2020.Module1
Imports System.IO

Partial Friend Class frmQuikXL
    Inherits System.Windows.Forms.Form

    'Class level declarations
    '____Graphic statistics____

    Public Sub DrawBody_PCT()

        ' Each array holds at most 201 entries (indices 0 to 200) per block, and OutStat counts
        ' how many are filled.
        Dim NStrings(200) As Object, SVals(200) As Object, SNums(200) As Single
        Dim InStat As Integer, OutStat As Integer, OutF As String
        Dim vlTotalNum As Long, stPercent As Double, CurrSpec As Integer
        Dim TmpStr(200) As String
        Dim NumStr As String
        Dim fStatNum As StreamReader

        On Error GoTo Err_ShowGSText

        objSSRange = objSS.Range(objSS.Cells(1, 1), objSS.Cells(1, 1))

        fStatNum = New StreamReader(BugWinDir & "\" & Project)

        ' The first data row is 4 when chkTypeID is checked and 3 otherwise, and ExRow then moves
        ' down one row per block.
        If chkTypeID.CheckState = CheckState.Checked Then
            ExRow = 4
        Else
            ExRow = 3
        End If


        Do While fStatNum.Peek <> -1
            ' Read the text file into the spreadsheet
            OutF = fStatNum.ReadLine()

            If Microsoft.VisualBasic.Left(OutF, 1) = "@" Then
                vlTotalNum = 0 : OutStat = 0
                objSSRange.columnWidth = 20
                Trim(Mid(OutF, 2))
                'Don't process this line if it is not a line with data
                Do While Microsoft.VisualBasic.Left(OutF, 1) <> "."
                    ' Reading stops at a line starting with "." or at end of file, where ReadLine
                    ' returns Nothing.
                    OutF = fStatNum.ReadLine
                    If OutF Is Nothing Then Exit Do
                    If Microsoft.VisualBasic.Left(OutF, 1) = "=" Or Microsoft.VisualBasic.Left(OutF, 1) = "-" Then
                        ' The name is taken from characters 2–33, the count from 45–49 and the
                        ' flag from 52–61, and a zero, negative or blank count becomes 1.
                        NumStr = Mid(OutF, 45, 5)
                        If Val(NumStr) <= 0 Then NumStr = "1"
                        NStrings(OutStat) = Mid(OutF, 2, 32)
                        SNums(OutStat) = Val(NumStr)
                        TmpStr(OutStat) = Mid(OutF, 52, 10)
                        If Val(TmpStr(OutStat)) > 0 Then
                            vlTotalNum += SNums(OutStat)
                        End If
                        OutStat += 1
                    End If
                Loop
                ' Process this block of data
                For InStat = 0 To OutStat - 1
                    For CurrSpec = 0 To NumSpec - 1
                        If Trim(SpecList(CurrSpec)) = Trim(NStrings(InStat)) Then
                            If Val(TmpStr(InStat)) > 0 Then
                                ' Every flagged entry added a positive count to vlTotalNum, so the
                                ' divisor is never zero here; for example, flagged counts 30 and
                                ' 10 give 30/40*100 = 75.0.
                                stPercent = SNums(InStat) / vlTotalNum * 100
                                stPercent = Math.Round(stPercent, 1)
                                X.Cells(ExRow, CurrSpec + FirstSpecCol).Value = stPercent
                            Else
                                X.Cells(ExRow, CurrSpec + FirstSpecCol).Value = SNums(InStat)
                            End If
                            ' Only the first SpecList entry with the same name receives the value.
                            Exit For
                        End If
                    Next CurrSpec
                Next InStat
                'Process zeros
                If chkUseZeroes.CheckState = CheckState.Checked Then
                    'Process zeros
                    For CurrSpec = 0 To NumSpec - 1
                        OutF = X.Cells(ExRow, CurrSpec + FirstSpecCol).value
                        If OutF = "?" Then
                            X.Cells(ExRow, CurrSpec + FirstSpecCol).Value = "?"
                        Else
                            ' An empty cell also compares equal to 0 here, so it is written out as
                            ' the text "0".
                            If X.Cells(ExRow, CurrSpec + FirstSpecCol).Value = 0 Then
                                X.Cells(ExRow, CurrSpec + FirstSpecCol).Value = "0"
                            End If
                        End If
                    Next CurrSpec
                End If 'end process zeros
                ExRow += 1
            End If
        Loop
        fStatNum.Close()


        'Reset the alignment
        objSSRange = objSS.Range(objSS.Cells(3, 1), objSS.Cells(ExRow, 1))
        objSSRange.HorizontalAlignment = 2 'Left

        objSSRange = objSS.Range(objSS.Cells(1, FirstSpecCol), objSS.Cells(500, FirstSpecCol + NumSpec))
        objSSRange.HorizontalAlignment = 3 'Right


        Exit Sub
Err_ShowGSText:
        ' After any error the reader is closed and the alignment steps are skipped.
        If fStatNum IsNot Nothing Then fStatNum.Close()
        MsgBox(Err.Number & "-" & ErrorToString(Err.Number))


    End Sub

End Class
