' Drives voice data entry for taxon counts. A speech recognition engine listens for two grammars:
' one of taxon abbreviations, and one of digits, abundance labels and commands. Each recognized
' phrase updates the shared Fossil records, the main form or the sample dialogs. On load the
' engine starts once, guarded by the module flag SpeechRecogRunning, and it restarts itself after
' each completed recognition. A phrase first passes a command Select Case; phrases that don't exit
' there go to the abbreviation lookup or to digit entry, chosen by radUseAbbrevs, and GetBugName
' then speaks the result and refreshes the main form.
Imports System.Speech.Synthesis
Imports System.Speech.Recognition
Imports System.Speech.Recognition.SrgsGrammar

Public Class frmSpeakBug
    ''' <summary>
    ''' WithEvents lets the Handles clauses below attach to this engine; each form instance creates
    ''' its own engine, which cmdCloseSpeechRecog_Click disposes.
    ''' </summary>
    Dim WithEvents Recog As SpeechRecognitionEngine = New SpeechRecognitionEngine

    ''' <summary>
    ''' 1-based taxon number last picked by voice or by Go; Fossil, AbbrevArray and the master grid
    ''' are all read at BugNumber - 1. Zero means no taxon has been picked yet, which Clear Taxon
    ''' and Undo check.
    ''' </summary>
    Dim BugNumber As Integer

    Dim MicVol As Integer

    ''' <summary>
    ''' Set to the same value as BugNumber in every path that sets it; the abundance and Plus
    ''' commands check it for zero before writing Fossil(CurrentBugNumber - 1).
    ''' </summary>
    Dim CurrentBugNumber As Integer
    ''' <summary>
    ''' Spoken labels for the ten abundance classes, filled by LoadNumbersGrammar from TaxRelAbund;
    ''' slot n pairs with TaxAbundNum(n) in the recognition handler.
    ''' </summary>
    Dim Relabund0 As String
    Dim Relabund1 As String
    Dim Relabund2 As String
    Dim Relabund3 As String
    Dim Relabund4 As String
    Dim Relabund5 As String
    Dim Relabund6 As String
    Dim Relabund7 As String
    Dim Relabund8 As String
    Dim Relabund9 As String
    Private synth As New SpeechSynthesizer
    ''' <summary>
    ''' Single-level snapshot taken before a count changes and restored by Undo; a second Undo
    ''' restores the same values again.
    ''' </summary>
    Dim PreviousBugCount As Integer
    Dim PreviousRelAbund As String

    Private Sub frmSpeakBug_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'This turns on speech recognition if not alreday running:
        If SpeechRecogRunning = False Then
            Recog.SetInputToDefaultAudioDevice()
            SpeechRecogRunning = True ' module variable that makes sure only one instance of START is running

            ' Both grammars go into the same engine, so a phrase can match either set;
            ' RecognizeAsync comes last because the engine needs at least one loaded grammar to
            ' start.
            Call LoadAbbrevsGrammar()
            Call LoadNumbersGrammar()
            ' RecognizeAsync with no argument ends after one phrase; Reco_RecognizeCompleted
            ' starts it again, which keeps listening continuous.
            Call Recog.RecognizeAsync() 'actually activates the recognition

        End If
    End Sub

    Private Sub LoadNumbersGrammar()
        ' A blank label becomes the placeholder "Zero Count", so no empty entry reaches the
        ' grammar; the placeholder is left out of the combo box but stays speakable. The same
        ' steps repeat for each of the ten slots.
        Relabund0 = Trim(TaxRelAbund(0))
        If Relabund0 = "" Then
            Relabund0 = "Zero Count"
        End If
        If Relabund0 <> "Zero Count" Then
            cboWhatCanIsay.Items.Add(Relabund0)
        End If

        Relabund1 = Trim(TaxRelAbund(1))
        If Relabund1 = "" Then
            Relabund1 = "Zero Count"
        End If
        If Relabund1 <> "Zero Count" Then
            cboWhatCanIsay.Items.Add(Relabund1)
        End If

        Relabund2 = Trim(TaxRelAbund(2))
        If Relabund2 = "" Then
            Relabund2 = "Zero Count"
        End If
        If Relabund2 <> "Zero Count" Then
            cboWhatCanIsay.Items.Add(Relabund2)
        End If

        Relabund3 = Trim(TaxRelAbund(3))
        If Relabund3 = "" Then
            Relabund3 = "Zero Count"
        End If
        If Relabund3 <> "Zero Count" Then
            cboWhatCanIsay.Items.Add(Relabund3)
        End If

        Relabund4 = Trim(TaxRelAbund(4))
        If Relabund4 = "" Then
            Relabund4 = "Zero Count"
        End If
        If Relabund4 <> "Zero Count" Then
            cboWhatCanIsay.Items.Add(Relabund4)
        End If

        Relabund5 = Trim(TaxRelAbund(5))
        If Relabund5 = "" Then
            Relabund5 = "Zero Count"
        End If
        If Relabund5 <> "Zero Count" Then
            cboWhatCanIsay.Items.Add(Relabund5)
        End If

        Relabund6 = Trim(TaxRelAbund(6))
        If Relabund6 = "" Then
            Relabund6 = "Zero Count"
        End If
        If Relabund6 <> "Zero Count" Then
            cboWhatCanIsay.Items.Add(Relabund6)
        End If

        Relabund7 = Trim(TaxRelAbund(7))
        If Relabund7 = "" Then
            Relabund7 = "Zero Count"
        End If
        If Relabund7 <> "Zero Count" Then
            cboWhatCanIsay.Items.Add(Relabund7)
        End If

        Relabund8 = Trim(TaxRelAbund(8))
        If Relabund8 = "" Then
            Relabund8 = "Zero Count"
        End If
        If Relabund8 <> "Zero Count" Then
            cboWhatCanIsay.Items.Add(Relabund8)
        End If

        Relabund9 = Trim(TaxRelAbund(9))
        If Relabund9 = "" Then
            Relabund9 = "Zero Count"
        End If
        If Relabund9 <> "Zero Count" Then
            cboWhatCanIsay.Items.Add(Relabund9)
        End If

        'Load numbers for speech grammar:
        Dim NumDoc As SrgsDocument = New SrgsDocument()
        Dim NumRule As SrgsRule = New SrgsRule("Numbers")
        ' These are the exact strings compared by the Select Case in Recog_SpeechRecognized, so a
        ' new command needs both a phrase here and a Case there.
        Dim NumChoices As SrgsOneOf = New SrgsOneOf({Relabund0, Relabund1, Relabund2, Relabund3, Relabund4, Relabund5, Relabund6, Relabund7, Relabund8, Relabund9,
                                                     "1", "2", "3", "4", "5", "6", "7", "8", "9", "0", "Go",
                                                     "Clear Taxon", "Hide Speech", "Stop Speech", "Show Speech", "Undo",
                                                     "Close Sample", "New Sample", "New Sample OK", "OK", "Cancel", "Cancel New Sample",
                                                     "Continue Close Sample", "Cancel Close Sample",
                                                     "Sample Attributes", "Sample Counts", "Master Dictionary", "Mini Dic", "What can I say",
                                                     "Close What Can I say", "Exit BugWin",
                                                     "Scroll Up", "Scroll Down", "Go To Top", "Go To Bottom", "Go To Middle", "Scroll Up 100",
                                                     "Scroll Down 100", "Send To Mini Dic", "Plus 10", "Plus 100", "Bugcad"})

        NumRule.Add(NumChoices)
        NumDoc.Rules.Add(NumRule)
        ' Setting the root makes "Numbers" the rule the Grammar matches against.
        NumDoc.Root = NumRule
        Recog.LoadGrammar(New Grammar(NumDoc))
    End Sub

    ''' <summary>
    ''' Builds one grammar from every entry of AbbrevArray, so a spoken abbreviation comes back as
    ''' the exact array string that the lookup loop later compares.
    ''' </summary>
    Private Sub LoadAbbrevsGrammar()
        On Error GoTo ErrH

        'Load abbreviations into speech grammar:
        Dim AbbrevDoc As SrgsDocument = New SrgsDocument()
        Dim AbbrevRule As SrgsRule = New SrgsRule("Abbrevs")
        Dim AbbrevChoices As SrgsOneOf = New SrgsOneOf(AbbrevArray)

        AbbrevRule.Add(AbbrevChoices)
        AbbrevDoc.Rules.Add(AbbrevRule)
        AbbrevDoc.Root = AbbrevRule
        Recog.LoadGrammar(New Grammar(AbbrevDoc))

        Exit Sub
ErrH:
        ' On failure the message box reports the error and no abbreviation grammar is loaded; the
        ' load handler still loads the numbers grammar and starts recognition, so commands and
        ' digits keep working.
        MsgBox("Error in LoadAbbrevsGrammar." & Err.Number & " - " & Err.Description)
    End Sub


    ''' <summary>
    ''' Restarts a single-phrase recognition each time one finishes.
    ''' </summary>
    Private Sub Reco_RecognizeCompleted(sender As Object, e As RecognizeCompletedEventArgs) Handles Recog.RecognizeCompleted
        Call Recog.RecognizeAsync()
    End Sub

    ''' <summary>
    ''' SpeechDetected fires when the engine hears the start of speech, so the level shown is
    ''' sampled once per utterance rather than continuously.
    ''' </summary>
    Private Sub Recog_SpeechDetected(sender As Object, e As SpeechDetectedEventArgs) Handles Recog.SpeechDetected

        MicVol = Recog.AudioLevel
        txtMicVol.Text = Convert.ToString(MicVol)
        ' The text box shows the raw AudioLevel while the progress bar gets at most 25; a level of
        ' 40 shows "40" but fills the bar to 25.
        If MicVol > 25 Then
            MicVol = 25
        End If
        ProgressBar1.Value = MicVol
    End Sub


    ''' <summary>
    ''' Handles every recognized phrase in two stages: the command Select Case, where most cases end
    ''' with Exit Sub, then the abbreviation lookup or digit entry. Bugcad, Send To Mini Dic, Plus
    ''' 10, Plus 100, OK, Cancel, Clear Taxon, Undo and any unmatched phrase have no Exit Sub and go
    ''' on to the second stage.
    ''' </summary>
    Private Sub Recog_SpeechRecognized(ByVal sender As System.Object, ByVal e As System.Speech.Recognition.SpeechRecognizedEventArgs) Handles Recog.SpeechRecognized
        'If speech recog isn't running, exit Sub immediately.
        '  This allows transparent messages to be ignored if they occur when speech recog. is open
        '  but not active (i.e. sent to back and won't be unloaded for this version).

        If SpeechRecogRunning = False Then
            Exit Sub
        End If
        ' Every recognized phrase is echoed here first, including commands. With numbers as input
        ' the box keeps only the digits said so far, which "Go" submits.
        If radUseAbbrevs.Checked = True Then
            txtBugNumber.Text = e.Result.Text
        ElseIf Not IsNumeric(txtBugNumber.Text) Then
            txtBugNumber.Text = ""
        End If

        'These allow speech control even though speech recognition 
        '  'turned off' by sending to back.
        Select Case e.Result.Text

            Case "Bugcad"
                'nothing is done, command can be seen above in txtBugNumber

            Case "What can I say"
                If Visible = True Then
                    cboWhatCanIsay.DroppedDown = True

                End If
                Exit Sub

            Case "Close What Can I say"
                If Visible = True Then
                    cboWhatCanIsay.DroppedDown = False
                End If
                Exit Sub


            Case "Master Dictionary"
                ' Width * 0.5 is a Double; assigning it to the Integer SplitterDistance rounds it.
                Form1.SplitContainer1.SplitterDistance = Form1.Width * 0.5
                Form1.butShowMaster.PerformClick()
                Exit Sub

            Case "Scroll Up"

                ' Moves the view 20 rows back, clamped at the top: a first visible row of 35
                ' becomes 15, and a row of 12 becomes 0.
                If Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex > 20 Then
                    Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex = Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex - 20
                Else
                    Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex = 0
                End If
                Exit Sub

            Case "Scroll Up 100"

                If Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex > 100 Then
                    Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex = Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex - 100
                Else
                    Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex = 0
                End If
                Exit Sub

            Case "Scroll Down"
                ' Moves 20 rows down; near the end the view is pinned so the first visible row is
                ' 20 before the last, e.g. with 100 rows a first row of 85 becomes 80.
                If Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex < Form1.DataGridMastDict.RowCount - 20 Then
                    Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex += 20
                Else
                    Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex = Form1.DataGridMastDict.RowCount - 20
                End If
                Exit Sub

            Case "Scroll Down 100"
                ' Works like Scroll Down with a 100-row step, but the fallback position is still
                ' 20 rows before the end.
                If Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex < Form1.DataGridMastDict.RowCount - 100 Then
                    Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex += 100
                Else
                    Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex = Form1.DataGridMastDict.RowCount - 20
                End If
                Exit Sub


            Case "Go To Top"
                Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex = 0
                Exit Sub

            Case "Go To Bottom"
                ' Shows the last 20 rows by making RowCount - 20 the first visible one.
                Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex = Form1.DataGridMastDict.RowCount - 20
                Exit Sub

            Case "Go To Middle"
                ' RowCount / 2 is a Double rounded on assignment, half to even: 101 rows gives
                ' 50.5 and so row 50.
                Form1.DataGridMastDict.FirstDisplayedScrollingRowIndex = Form1.DataGridMastDict.RowCount / 2
                Exit Sub

            Case "Send To Mini Dic"
                ' Acts only while the master grid is shown; with no Exit Sub, the phrase then
                ' reaches the second stage.
                If Form1.DataGridMastDict.Visible = True Then
                    Form1.mnuSendToMini.PerformClick()
                End If

            Case "Sample Attributes"
                Form1.SplitContainer1.SplitterDistance = Form1.Width / 2
                Form1.toolbutSampleAttribs.PerformClick()
                Exit Sub

            Case "Sample Counts"
                Form1.SplitContainer1.SplitterDistance = Form1.Width / 2
                Form1.butShowSampleInfo.PerformClick()
                Exit Sub

            Case "Mini Dic"
                ' SplitterDistance is measured from the left edge, so this gives most of the width
                ' to the left panel and leaves about 125 pixels for the right one.
                Form1.SplitContainer1.SplitterDistance = Form1.Width - 125
                Exit Sub

            Case "Close Sample"
                Form1.ts1butCloseSaveCurrentSample.PerformClick()
                Exit Sub

            Case "Continue Close Sample"
                frmFinalSampleView.cmdContinueSaveClose.PerformClick()
                Exit Sub

            Case "Cancel Close Sample"
                frmFinalSampleView.cmdCancel.PerformClick()
                Exit Sub

            Case "New Sample"
                Form1.ts1butNewSample.PerformClick()
                Exit Sub

            Case "New Sample OK"
                frmNewSample.butOK.PerformClick()
                Exit Sub

            Case "Cancel New Sample"
                frmNewSample.cmdCancel.PerformClick()
                Exit Sub

            'Stop speech recognition:
            Case "Stop Speech"
                ' Going through the close button keeps disposing the engine and resetting the flag
                ' in one place.
                cmdCloseSpeechRecog.PerformClick()
                Exit Sub

            Case "Hide Speech"
                Me.SendToBack()
                Exit Sub

            Case "Show Speech"
                Me.BringToFront()
                Exit Sub

            Case "Plus 10"
                ' A taxon must have been picked, since the count is written to
                ' Fossil(CurrentBugNumber - 1).
                If CurrentBugNumber = 0 Then
                    Exit Sub
                End If
                Fossil(CurrentBugNumber - 1).BugCount = Fossil(CurrentBugNumber - 1).BugCount + 10
                ' A taxon just counted once by its abbreviation has a count of 1, and adding 10
                ' gives 11; that case is set to 10, so Plus 10 right after picking a taxon yields
                ' 10. Plus 100 does the same with 101 and 100.
                If Fossil(CurrentBugNumber - 1).BugCount = 11 Then
                    Fossil(CurrentBugNumber - 1).BugCount = 10
                End If
                ' The field BugNumber is passed, so the spoken feedback is for the taxon last
                ' picked; GetBugName also refreshes the main form and backs up the sample.
                Call GetBugName(BugNumber)

            Case "Plus 100"
                If CurrentBugNumber = 0 Then
                    Exit Sub
                End If
                Fossil(CurrentBugNumber - 1).BugCount = Fossil(CurrentBugNumber - 1).BugCount + 100
                If Fossil(CurrentBugNumber - 1).BugCount = 101 Then
                    Fossil(CurrentBugNumber - 1).BugCount = 100
                End If

                Call GetBugName(BugNumber)

            Case "OK"
                ' Both dialogs are checked, so if both are visible, each gets its button clicked.
                If frmNewSample.Visible = True Then
                    frmNewSample.butOK.PerformClick()

                End If
                If frmFinalSampleView.Visible = True Then
                    frmFinalSampleView.cmdContinueSaveClose.PerformClick()
                End If
            Case "Cancel"
                If frmNewSample.Visible = True Then
                    frmNewSample.cmdCancel.PerformClick()
                End If
                If frmFinalSampleView.Visible = True Then
                    frmFinalSampleView.cmdCancel.PerformClick()
                End If

            ' Each abundance label replaces the taxon's count with the matching TaxAbundNum entry
            ' rather than adding to it, and stores the label as BugRelAbund. The old count and
            ' label are saved first for Undo. The nine cases below follow the same pattern.
            Case Relabund0
                If CurrentBugNumber = 0 Then
                    Exit Sub
                End If
                ' The snapshot reads slot BugNumber - 1 while the writes use CurrentBugNumber - 1;
                ' every path here sets both numbers together.
                PreviousBugCount = Fossil(BugNumber - 1).BugCount
                PreviousRelAbund = Fossil(BugNumber - 1).BugRelAbund
                Fossil(CurrentBugNumber - 1).BugRelAbund = Relabund0
                txtAbundEstimate.Text = Relabund0
                Fossil(CurrentBugNumber - 1).BugCount = TaxAbundNum(0) ' first relative abund number
                Call GetBugName(BugNumber)
                Exit Sub

            Case Relabund1
                If CurrentBugNumber = 0 Then
                    Exit Sub
                End If
                PreviousBugCount = Fossil(BugNumber - 1).BugCount
                PreviousRelAbund = Fossil(BugNumber - 1).BugRelAbund
                Fossil(CurrentBugNumber - 1).BugRelAbund = Relabund1
                txtAbundEstimate.Text = Relabund1
                Fossil(CurrentBugNumber - 1).BugCount = TaxAbundNum(1) ' second relative abund number
                Call GetBugName(BugNumber)
                Exit Sub

            Case Relabund2
                If CurrentBugNumber = 0 Then
                    Exit Sub
                End If
                PreviousBugCount = Fossil(BugNumber - 1).BugCount
                PreviousRelAbund = Fossil(BugNumber - 1).BugRelAbund
                Fossil(CurrentBugNumber - 1).BugRelAbund = Relabund2
                txtAbundEstimate.Text = Relabund2
                Fossil(CurrentBugNumber - 1).BugCount = TaxAbundNum(2) ' 3rd relative abund number
                Call GetBugName(BugNumber)
                Exit Sub

            Case Relabund3
                If CurrentBugNumber = 0 Then
                    Exit Sub
                End If
                PreviousBugCount = Fossil(BugNumber - 1).BugCount
                PreviousRelAbund = Fossil(BugNumber - 1).BugRelAbund
                Fossil(CurrentBugNumber - 1).BugRelAbund = Relabund3
                txtAbundEstimate.Text = Relabund3
                Fossil(CurrentBugNumber - 1).BugCount = TaxAbundNum(3) ' 4th relative abund number
                Call GetBugName(BugNumber)
                Exit Sub

            Case Relabund4
                If CurrentBugNumber = 0 Then
                    Exit Sub
                End If
                PreviousBugCount = Fossil(BugNumber - 1).BugCount
                PreviousRelAbund = Fossil(BugNumber - 1).BugRelAbund
                Fossil(CurrentBugNumber - 1).BugRelAbund = Relabund4
                txtAbundEstimate.Text = Relabund4
                Fossil(CurrentBugNumber - 1).BugCount = TaxAbundNum(4) ' 5th relative abund number
                Call GetBugName(BugNumber)
                Exit Sub

            Case Relabund5
                If CurrentBugNumber = 0 Then
                    Exit Sub
                End If
                PreviousBugCount = Fossil(BugNumber - 1).BugCount
                PreviousRelAbund = Fossil(BugNumber - 1).BugRelAbund
                Fossil(CurrentBugNumber - 1).BugRelAbund = Relabund5
                txtAbundEstimate.Text = Relabund5
                Fossil(CurrentBugNumber - 1).BugCount = TaxAbundNum(5) ' 6th relative abund number
                Call GetBugName(BugNumber)
                Exit Sub

            Case Relabund6
                If CurrentBugNumber = 0 Then
                    Exit Sub
                End If
                PreviousBugCount = Fossil(BugNumber - 1).BugCount
                PreviousRelAbund = Fossil(BugNumber - 1).BugRelAbund
                Fossil(CurrentBugNumber - 1).BugRelAbund = Relabund6
                txtAbundEstimate.Text = Relabund6
                Fossil(CurrentBugNumber - 1).BugCount = TaxAbundNum(6) ' 7th relative abund number
                Call GetBugName(BugNumber)
                Exit Sub

            Case Relabund7
                If CurrentBugNumber = 0 Then
                    Exit Sub
                End If
                PreviousBugCount = Fossil(BugNumber - 1).BugCount
                PreviousRelAbund = Fossil(BugNumber - 1).BugRelAbund
                Fossil(CurrentBugNumber - 1).BugRelAbund = Relabund7
                txtAbundEstimate.Text = Relabund7
                Fossil(CurrentBugNumber - 1).BugCount = TaxAbundNum(7) ' 8th relative abund number
                Call GetBugName(BugNumber)
                Exit Sub

            Case Relabund8
                If CurrentBugNumber = 0 Then
                    Exit Sub
                End If
                PreviousBugCount = Fossil(BugNumber - 1).BugCount
                PreviousRelAbund = Fossil(BugNumber - 1).BugRelAbund
                Fossil(CurrentBugNumber - 1).BugRelAbund = Relabund8
                txtAbundEstimate.Text = Relabund8
                Fossil(CurrentBugNumber - 1).BugCount = TaxAbundNum(8) ' 9th relative abund number
                Call GetBugName(BugNumber)
                Exit Sub

            Case Relabund9
                If CurrentBugNumber = 0 Then
                    Exit Sub
                End If
                PreviousBugCount = Fossil(BugNumber - 1).BugCount
                PreviousRelAbund = Fossil(BugNumber - 1).BugRelAbund
                Fossil(CurrentBugNumber - 1).BugRelAbund = Relabund9
                txtAbundEstimate.Text = Relabund9
                Fossil(CurrentBugNumber - 1).BugCount = TaxAbundNum(9) ' 10th relative abund number
                Call GetBugName(BugNumber)
                Exit Sub


            Case "Clear Taxon"
                ' Zeroes the count and empties the label of the current taxon. It refreshes the
                ' main form directly rather than through GetBugName, so the only speech is the
                ' confirmation.
                If BugNumber <> 0 Then
                    lblMasterDictFullName.Text = ""
                    Fossil(CurrentBugNumber - 1).BugCount = 0
                    Fossil(CurrentBugNumber - 1).BugRelAbund = ""
                    txtFullBugName.Text = ""
                    txtAbundEstimate.Text = ""
                    txtNumCount.Text = ""
                    Form1.UpdateDataGridCurrentSamp()
                    Form1.LoadMiniDict()
                    Form1.BackUpSample()
                    synth.SpeakAsync("Taxon cleared")
                End If


            Case "Undo"
                If BugNumber <> 0 Then
                    ' Restores the snapshot from the last pick or abundance change. Plus 10, Plus
                    ' 100 and Clear Taxon take no snapshot, so Undo after them goes back to the
                    ' values from before that last pick or label.
                    Fossil(CurrentBugNumber - 1).BugCount = PreviousBugCount
                    Fossil(CurrentBugNumber - 1).BugRelAbund = PreviousRelAbund
                    Form1.UpdateDataGridCurrentSamp()
                    Form1.LoadMiniDict()
                    Form1.BackUpSample()
                    synth.SpeakAsync("Last count undone.")
                End If


            Case Else 'Can use this for graphic display of speech window, but not carring about speech strings for now.

        End Select

        If radUseAbbrevs.Checked = True Then
            For I = 0 To NumInMast - 1
                If e.Result.Text = AbbrevArray(I) Then
                    txtBugNumber.Text = AbbrevArray(I)
                    BugNumber = I + 1
                    CurrentBugNumber = BugNumber
                    ' The grid's current cell moves only while the grid is visible;
                    ' CurrentMasterDictRow is kept in step with it.
                    If Form1.DataGridMastDict.Visible = True Then
                        CurrentMasterDictRow = BugNumber - 1
                        Form1.DataGridMastDict.CurrentCell = Form1.DataGridMastDict.Rows(BugNumber - 1).Cells(0)
                    End If
                    ' The snapshot is taken before the +1 below, so Undo removes exactly this
                    ' count.
                    PreviousBugCount = Fossil(CurrentBugNumber - 1).BugCount 'Keeps track of for 'undo' last count
                    PreviousRelAbund = Fossil(CurrentBugNumber - 1).BugRelAbund
                    lblMasterDictFullName.Text = Convert.ToString(BugNumber)
                    ' Each spoken abbreviation adds one to the tally; saying it three times from
                    ' zero gives a count of 3.
                    Fossil(I).BugCount = Fossil(I).BugCount + 1
                    txtFullBugName.Text = Fossil(I).SpecName
                    CurrentlySelectedBug = Fossil(I).SpecName
                    txtAbundEstimate.Text = Fossil(I).BugRelAbund
                    txtNumCount.Text = Convert.ToString(Fossil(I).BugCount)

                    ' GetBugName rewrites txtNumCount from Fossil, speaks the new count and saves;
                    ' the Exit Sub below stops at the first matching abbreviation.
                    GetBugName(BugNumber)

                    Exit Sub
                End If
            Next I
        Else
            ' Digit phrases build the number one character at a time: "1", "2", "Go" makes "12"
            ' and selects taxon 12 through cmdGo.
            Select Case e.Result.Text

                Case "1"
                    txtBugNumber.Text = txtBugNumber.Text & "1"

                Case "2"
                    txtBugNumber.Text = txtBugNumber.Text & "2"

                Case "3"
                    txtBugNumber.Text = txtBugNumber.Text & "3"

                Case "4"
                    txtBugNumber.Text = txtBugNumber.Text & "4"

                Case "5"
                    txtBugNumber.Text = txtBugNumber.Text & "5"

                Case "6"
                    txtBugNumber.Text = txtBugNumber.Text & "6"

                Case "7"
                    txtBugNumber.Text = txtBugNumber.Text & "7"

                Case "8"
                    txtBugNumber.Text = txtBugNumber.Text & "8"

                Case "9"
                    txtBugNumber.Text = txtBugNumber.Text & "9"

                Case "0"
                    txtBugNumber.Text = txtBugNumber.Text & "0"

                Case "Go"
                    cmdGo.PerformClick()

                Case "clear"
                    txtBugNumber.Text = ""

            End Select
        End If
    End Sub

    ''' <summary>
    ''' The parameter shadows the BugNumber field. The method speaks the taxon with its label and
    ''' count, then refreshes the sample grid and the mini dictionary on the main form and backs up
    ''' the sample. Each count change in this form goes through here or repeats those three calls.
    ''' </summary>
    Private Sub GetBugName(ByVal BugNumber As Integer)
        'Added feature for voice/sound feedback.  
        'Can choose Full Name or Abbreviation playback or none. 
        On Error GoTo ErrH

        ' Without a sample ID nothing is spoken or saved, but the Fossil change the caller already
        ' made stays in memory.
        If Trim(SampleID) = "" Then
            MsgBox("You are not in a sample.  Please start a new sample before inputting data.")
            Exit Sub
        End If

        ' The displayed count comes from CurrentBugNumber while the speech uses the parameter;
        ' every caller passes BugNumber, which equals it.
        txtNumCount.Text = Convert.ToString(Fossil(CurrentBugNumber - 1).BugCount)
        If Trim(Fossil(BugNumber - 1).BugRelAbund) = "" Then
            ' If neither playback option is checked, nothing is spoken, but the refresh and backup
            ' below still run.
            If radPlaybackFullName.Checked = True Then
                ' The name and count are joined with no separator, so a count of 3 is spoken as
                ' the name followed directly by "3".
                synth.SpeakAsync(Fossil(BugNumber - 1).SpecName & Convert.ToString(Fossil(BugNumber - 1).BugCount))
            End If
            If radPlaybackAbbrev.Checked = True Then
                synth.SpeakAsync(Fossil(BugNumber - 1).Abbrev & Convert.ToString(Fossil(BugNumber - 1).BugCount))
            End If

        Else
            If radPlaybackFullName.Checked = True Then
                synth.SpeakAsync(Fossil(BugNumber - 1).SpecName & Fossil(BugNumber - 1).BugRelAbund & Convert.ToString(Fossil(BugNumber - 1).BugCount))
            End If
            If radPlaybackAbbrev.Checked = True Then
                synth.SpeakAsync(Fossil(BugNumber - 1).Abbrev & Fossil(BugNumber - 1).BugRelAbund & Convert.ToString(Fossil(BugNumber - 1).BugCount))
            End If
        End If
        Form1.UpdateDataGridCurrentSamp()
        Form1.LoadMiniDict()
        Form1.BackUpSample()

        Exit Sub
ErrH:
        MsgBox("Error in GetBugName module: " & Err.Number & " - " & Err.Description)
    End Sub

    ''' <summary>
    ''' Selects a taxon by a typed or spoken number and announces it.
    ''' </summary>
    Private Sub cmdGo_Click(sender As Object, e As EventArgs) Handles cmdGo.Click

        ' Val reads leading digits and skips spaces. For example, "1 2" gives 12 and "12x" gives
        ' 12. An empty box or text gives 0, which names no taxon.
        If Val(txtBugNumber.Text) < 1 Then Exit Sub
        ' Val returns a Double that is rounded on assignment, so "2.6" picks taxon 3.
        BugNumber = Val(txtBugNumber.Text)
        CurrentBugNumber = BugNumber
        ' If GetBugName stops because there is no sample, the label below is still set.
        Call GetBugName(BugNumber)
        lblMasterDictFullName.Text = BugNumber & ". " & Fossil(BugNumber - 1).SpecName
        ' Emptying the box lets the next digits start a new number.
        txtBugNumber.Text = ""

    End Sub

    Private Sub txtBugNumber_Keypress(sender As Object, e As KeyPressEventArgs) Handles txtBugNumber.KeyPress
        ' Pressing Enter in the box submits the number, like the Go command.
        If e.KeyChar = ChrW(Keys.Enter) Then
            Call cmdGo.PerformClick()
        End If
    End Sub

    Private Sub cmdCloseSpeechRecog_Click(sender As Object, e As EventArgs) Handles cmdCloseSpeechRecog.Click
        ' Disposing stops recognition and releases the microphone; resetting the flag lets the
        ' next load of this form start a new engine.
        Call Recog.Dispose()
        SpeechRecogRunning = False 'this is a module variable
        Call Form1.toolbutSpeechOn.PerformClick()
        Me.Close()

    End Sub

End Class
