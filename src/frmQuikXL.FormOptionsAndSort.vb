' Handles the options form's control logic and rewrites the project file with its sample blocks in
' reverse order. Load fills five group pickers from the shared HistoGroupName slots, and picking a
' name copies that slot's HistoGroupTypeID into the matching text box. Several check boxes and
' radio buttons set or clear one another in code so that conflicting choices cannot stay selected
' together. CreateReverseSortBWD reads the project file in BugWinDir twice, first to collect the
' "@" sample headers and then to copy the preamble and buffer the rest, and finally writes each
' header's block, last header first, to ReverseSort.tmp.
#Region "Imports"

Imports System.IO
Imports System.Object


#End Region

Partial Class frmQuikXL

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Both buttons share one left edge, with only Check All visible at first; ReadCheckValues is
    ''' called only after the five lists are rebuilt.
    ''' </summary>
    Private Sub frmQuikXL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cmdCheckAll.Left = chkTaxAbunds.Left
        cmdClearAll.Left = chkTaxAbunds.Left
        cmdCheckAll.Visible = True
        cmdClearAll.Visible = False

        ' The lists stop at the first blank name, so groups after a gap in the 20 slots are never
        ' offered. They are filled afresh at each opening.
        cboCustomGroup1.Items.Clear()
        cboCustomGroup2.Items.Clear()
        cboCustomGroup3.Items.Clear()
        cboCustomGroup4.Items.Clear()
        cboCustomGroup5.Items.Clear()
        For Z = 0 To 19
            If Trim(HistoGroupName(Z)) = "" Then Exit For
            cboCustomGroup1.Items.Add(HistoGroupName(Z))
            cboCustomGroup2.Items.Add(HistoGroupName(Z))
            cboCustomGroup3.Items.Add(HistoGroupName(Z))
            cboCustomGroup4.Items.Add(HistoGroupName(Z))
            cboCustomGroup5.Items.Add(HistoGroupName(Z))

        Next
        ReadCheckValues()

    End Sub
    ''' <summary>
    ''' Percentages and abundances exclude each other: checking either one clears the other, while
    ''' unchecking leaves both free to be off.
    ''' </summary>
    Private Sub chkTaxonPercentages_CheckedChanged(sender As Object, e As EventArgs) Handles chkTaxonPercentages.CheckedChanged
        If chkTaxonPercentages.Checked = True Then
            chkTaxAbunds.Checked = False
        End If
    End Sub

    Private Sub chkTaxAbunds_CheckedChanged(sender As Object, e As EventArgs) Handles chkTaxAbunds.CheckedChanged
        If chkTaxAbunds.Checked = True Then
            chkTaxonPercentages.Checked = False
        End If

    End Sub
    ''' <summary>
    ''' Looks the chosen name up across all 20 slots, trimmed on both sides, and shows its type ID.
    ''' Unlike Load, it does not stop at a blank slot, and if two slots share a name the later one
    ''' wins because the loop never exits early. Lists 2 to 5 repeat this pattern.
    ''' </summary>
    Private Sub cboCustomGroup1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCustomGroup1.SelectedIndexChanged
        For Z = 0 To 19
            If Trim(Module1.HistoGroupName(Z)) = Trim(cboCustomGroup1.Text) Then
                txtCustomGroup1.Text = Module1.HistoGroupTypeID(Z)
            End If
        Next
    End Sub


    Private Sub cboCustomGroup2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCustomGroup2.SelectedIndexChanged
        For Z = 0 To 19
            If Trim(Module1.HistoGroupName(Z)) = Trim(cboCustomGroup2.Text) Then
                txtCustomGroup2.Text = Module1.HistoGroupTypeID(Z)
            End If
        Next
    End Sub


    Private Sub cboCustomGroup3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCustomGroup3.SelectedIndexChanged
        For Z = 0 To 19
            If Trim(HistoGroupName(Z)) = Trim(cboCustomGroup3.Text) Then
                txtCustomGroup3.Text = HistoGroupTypeID(Z)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Colouring groups needs type IDs, so checking this turns chkTypeID on;
    ''' chkTypeID_CheckedChanged clears it again when type IDs are turned off.
    ''' </summary>
    Private Sub chkColorGroups_CheckedChanged(sender As Object, e As EventArgs) Handles chkColorGroups.CheckedChanged
        If chkColorGroups.Checked = True Then
            chkTypeID.Checked = True
        End If
    End Sub

    Private Sub chkGroupByTypeID_CheckedChanged(sender As Object, e As EventArgs)
        If radGroupByTypeID.Checked = True Then
            rad1stDownHole.Checked = False
            radABC.Checked = False
            rad1stUphole.Checked = False

        End If
    End Sub
    ''' <summary>
    ''' The four sort choices are kept exclusive in code: selecting any one of them clears the other
    ''' three.
    ''' </summary>
    Private Sub rad1stUphole_CheckedChanged(sender As Object, e As EventArgs) Handles rad1stUphole.CheckedChanged

        If rad1stUphole.Checked Then
            rad1stDownHole.Checked = False
            radABC.Checked = False
            radGroupByTypeID.Checked = False
        End If

    End Sub

    Private Sub rad1stDownHole_CheckedChanged(sender As Object, e As EventArgs) Handles rad1stDownHole.CheckedChanged

        If rad1stDownHole.Checked Then
            rad1stUphole.Checked = False
            radABC.Checked = False
            radGroupByTypeID.Checked = False
        End If
    End Sub

    Private Sub radABC_CheckedChanged(sender As Object, e As EventArgs) Handles radABC.CheckedChanged

        If radABC.Checked Then
            rad1stUphole.Checked = False
            rad1stDownHole.Checked = False
            radGroupByTypeID.Checked = False
        End If
    End Sub
    Private Sub cmdTypeColors_Click(sender As Object, e As EventArgs) Handles cmdTypeColors.Click
        frmTypeColors.ShowDialog()

    End Sub


    Private Sub chkTypeID_CheckedChanged(sender As Object, e As EventArgs) Handles chkTypeID.CheckedChanged

        If chkTypeID.Checked = False Then
            chkColorGroups.Checked = False

        End If

    End Sub

    Private Sub chkTotalBenth_CheckedChanged(sender As Object, e As EventArgs) Handles chkTotalBenth.CheckedChanged


    End Sub

    Private Sub cboCustomGroup4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCustomGroup4.SelectedIndexChanged
        For Z = 0 To 19
            If Trim(HistoGroupName(Z)) = Trim(cboCustomGroup4.Text) Then
                txtCustomGroup4.Text = HistoGroupTypeID(Z)
            End If
        Next
    End Sub

    Private Sub cboCustomGroup5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCustomGroup5.SelectedIndexChanged
        For Z = 0 To 19
            If Trim(HistoGroupName(Z)) = Trim(cboCustomGroup5.Text) Then
                txtCustomGroup5.Text = HistoGroupTypeID(Z)
            End If
        Next
    End Sub
    Public Sub CreateReverseSortBWD()

        Dim A As String
        Dim Z As Integer
        Dim Y As Integer
        Dim X As Integer
        Dim W As Integer

        Dim Tabs() As String
        ' Holds every line after the "@@@" marker. A file with more than 50,001 such lines raises
        ' an index error, which jumps to L0.
        ReDim Tabs(50000)
        Dim Headers As New List(Of String)

        On Error GoTo L0

        A = ""


        Dim OutFile2 As New System.IO.StreamWriter(BugWinDir & "\ReverseSort.tmp")
        Dim FileReader2 = New System.IO.StreamReader(BugWinDir & "\" & Project)


        W = 0
        Do While FileReader2.Peek <> -1
            A = FileReader2.ReadLine

            If Trim(A) <> "" Then
                ' The sample name is the text between "@" and the first "-", so "@102-A" gives
                ' "102"; without a dash the whole rest of the line is used. SampleList must
                ' already hold room for W entries.
                If A.Substring(0, 1) = "@" Then
                    Y = InStr(A, "-")
                    If Y <> 0 Then
                        SampleList(W) = Mid(A, 2, Y - 2)
                    Else
                        SampleList(W) = Mid(A, 2)

                    End If
                    Headers.Add(A)
                    W = W + 1
                End If
            End If

        Loop
        ' Cuts SampleList down to the headers found, then flips both lists so that index 0 is the
        ' last header in the file. With no headers, the loop over Z below does nothing.
        ReDim Preserve SampleList(W - 1)
        Array.Reverse(SampleList)
        Headers.Reverse()

        FileReader2.Close()

        Dim FileReader = New System.IO.StreamReader(BugWinDir & "\" & Project)

        ' Copies non-blank lines up to and including the first line whose characters 2 to 4 are
        ' "@@@", keeping the preamble in its original order; blank lines are dropped.
        Do While FileReader.Peek <> -1
            A = FileReader.ReadLine
            If Trim(A) <> "" Then
                OutFile2.WriteLine(A)
                If Mid(A, 2, 3) = "@@@" Then
                    Exit Do

                End If
            End If
        Loop

        ' Everything after the marker is buffered, blank lines included, so that blocks can be
        ' searched in any order.
        X = 0
        Do While FileReader.Peek <> -1

            A = FileReader.ReadLine
            Tabs(X) = A
            X += 1

        Loop


        FileReader.Close()

        For Z = 0 To W - 1
            For Y = 0 To X - 1
                A = Tabs(Y)
                If Trim(A) <> "" Then


                    ' The whole header line is compared, so "@105-A" and "@105-B" stay apart. Only
                    ' the first matching header is copied.
                    If A.Substring(0, 1) = "@" And A = Headers(Z) Then
                        OutFile2.WriteLine(A)

                        ' A block runs from its "@" header through the first line starting with
                        ' ".", and that line is written too, or to the end of the file.
                        Do
                            Y += 1

                            ' Three spaces are appended so that Substring(0, 1) cannot fail on an
                            ' empty line; the written lines keep those trailing spaces.
                            A = Tabs(Y) & "   "

                            If Trim(A) <> "" Then
                                OutFile2.WriteLine(A)
                            End If
                        Loop While A.Substring(0, 1) <> "." AndAlso Y < X - 1

                        Exit For
                    End If
                End If

            Next Y

        Next Z
        OutFile2.Close()
        ' A beep signals that the file was written.
        Beep()

        Exit Sub

' Any runtime error lands here. The message shows the last line read, and each stream is closed if
' it was opened.
L0:
        MsgBox("Error Sorting Samples for 1st Uphole  " + A & "  " & Err.Number & " - " & ErrorToString(Err.Number) & " Sorting procedure terminated.")
        If OutFile2 IsNot Nothing Then OutFile2.Close()
        If FileReader2 IsNot Nothing Then FileReader2.Close()
        If FileReader IsNot Nothing Then FileReader.Close()

    End Sub
End Class
