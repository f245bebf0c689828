' Collects a new sample's ID and settings and hands them to Form1 through shared variables, in one
' of two layouts chosen by ClientType on load. The industry path checks the typed ID against
' Form1's sample list, can append empty coarse and fine split entries to the project file, writes
' the ID to LastSample.txt and reloads Form1's sample list. The BELDEZO path fetches records for
' the current expedition and sample type from a web service into parallel arrays and lists the
' matching IDs. Picking an ID fills the depth fields from those arrays. Both OK handlers reject an
' ID already in Form1.cboSamples.
Imports System.IO
Imports System.Net

Public Class frmNewSample

    Dim SampIDarray(8000) As String
    ''' <summary>
    ''' TopDepthArray, BaseDepthArray and BELDEZO_SampIDs are filled in step by LoadSamplesCombo, so
    ''' one index gives one record's top depth, base depth and ID; each has slots 0 to 8000.
    ''' </summary>
    Dim TopDepthArray(8000) As String
    Dim BaseDepthArray(8000) As String
    Dim BELDEZO_SampIDs(8000) As String

    Private Sub butOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butOK.Click

        On Error GoTo ErrDesc

        Dim SampleCount As Integer
        Dim LastSamplefile As StreamWriter

        SampleID = txtNewSample.Text
        ' The trimmed ID is compared with every entry in Form1's sample list; on a match the input
        ' is cleared and nothing is written.
        For SampleCount = 0 To (Form1.cboSamples.Items.Count - 1)
            If Trim(SampleID) = Form1.cboSamples.Items(SampleCount) Then
                MsgBox("This sample already exists.  You must create a new sample.")
                txtNewSample.Text = ""
                SampleID = ""
                Exit Sub
            End If
        Next

        ' StreamWriter with True appends, so earlier samples in the project file are kept.
        If chkSplit.Checked = True Then
            ' write to Bugwin.txt file, to be easy to strip out later
            Dim outfile As New StreamWriter(BugWinDir & "\" & Project, True)
            ' Each half gets a header of @, the ID and a suffix, a zero abundance line and a ...
            ' line; ID 12 gives @12_coarse and @12_fine.
            outfile.WriteLine("@" & txtNewSample.Text & "_coarse")
            outfile.WriteLine("Total Abundance:                            [    0]")
            outfile.WriteLine("...")
            outfile.WriteLine("@" & txtNewSample.Text & "_fine")
            outfile.WriteLine("Total Abundance:                            [    0]")
            outfile.WriteLine("...")
            outfile.Close()
        End If


        ' Without the append flag LastSample.txt is recreated, so it holds only this sample's ID.
        LastSamplefile = New StreamWriter(BugWinDir & "\LastSample.txt")

        ' stop timer from saving to Bugwin.txt file until sample data is input
        Form1.Timer1.Enabled = True

        LastSamplefile.WriteLine(SampleID)
        ' In split mode the sample ID is not shown as current, since the data goes to the _coarse
        ' and _fine entries.
        If chkSplit.Checked = False Then
            Form1.lblCurrentSample.Text = SampleID
            Form1.cboSamples.Text = SampleID
        End If
        SampType = cboSampleTypes.Text
        Form1.cboSampleType2.Text = SampType
        SampSize = cboSampleSize.Text
        Form1.cboSampleSize2.Text = SampSize
        txtNewSample.Text = ""
        SampInterval = txtSampleInterval.Text
        ExamInterval = txtExamInterval.Text
        CoreID = txtCoreID.Text
        SectionID = txtSectionID.Text
        Interval1 = txtSampInterv1.Text
        Interval2 = txtSampInterv2.Text
        ' set the total sample label
        If chkSplit.Checked = False Then
            Form1.statlblSample.Text = "Sample ID: " & SampleID
        End If
        ' A non-blank core ID replaces the status text set just above, in split mode too.
        If Trim(CoreID) <> "" Then
            Form1.statlblSample.Text = "Depth: " & SampleID & ", Core: " & CoreID & ", Section: " & SectionID & ", Interval: " & Interval1 & " - " & Interval2
        End If
        LastSamplefile.Close()
        Form1.LoadSampleCombo()
        Me.Close()
        ' SplitSampleChecked is read by NewSample_Load to restore the checkbox next time; the ID
        ' is cleared so no single sample is current.
        If chkSplit.Checked = True Then
            SplitSampleChecked = True
            SampleID = ""
        Else
            SplitSampleChecked = False
        End If

        Exit Sub

' Any runtime error in the handler jumps here, closing LastSample.txt if it was opened.
ErrDesc:
        If LastSamplefile IsNot Nothing Then LastSamplefile.Close()

        MsgBox("Error saving . " & Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

    Private Sub NewSample_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim SampCount As Integer

        cboBELDEZO_SampleID.Text = ""
        txtBELDEZO_Top_cm.Text = ""
        txtBELDEZO_Bottom_cm.Text = ""
        txtIOPD_TopDepth_m.Text = ""
        txtIOPD_BottomDepth_m.Text = ""
        ' Only one group box is shown; it is moved to the top left and the form is sized to it
        ' plus a margin.
        If ClientType = "BELDEZO" Then
            grpBELDEZO_Sample.Left = 15
            grpBELDEZO_Sample.Top = 15
            grpBELDEZO_Sample.Visible = True
            grpIndustryNewSample.Visible = False
            cboBELDEZO_SampleID.Focus()
            Me.Width = grpBELDEZO_Sample.Width + 50
            Me.Height = grpBELDEZO_Sample.Height + 75
            lblExpedSiteHole.Text = BELDEZO_Expedition & "-" & BELDEZO_Site & "-" & BELDEZO_Hole
            cboBELDEZO_SampleType.Text = BELDEZO_Samptype
            ' Querying the service needs a non-blank sample type, so the type is filled in first;
            ' with none saved yet the list loads once the user picks one.
            If Trim(BELDEZO_Samptype) <> "" Then LoadSamplesCombo()
        Else
            grpIndustryNewSample.Left = 15
            grpIndustryNewSample.Top = 15
            grpBELDEZO_Sample.Visible = False
            grpIndustryNewSample.Visible = True
            txtNewSample.Focus()
            Me.Width = grpIndustryNewSample.Width + 50
            Me.Height = grpIndustryNewSample.Height + 75
        End If


        ' Fields are refilled from the shared values, so the form reopens with the last intervals,
        ' type and size.
        txtExamInterval.Text = ExamInterval
        txtSampleInterval.Text = SampInterval
        cboSampleTypes.Items.Clear()
        cboSampleTypes.Text = SampType
        ' Both lists take exactly six entries, indices 0 to 5, from SampleTypeArray and
        ' SampleSizeArray.
        For SampCount = 0 To 5
            cboSampleTypes.Items.Add(SampleTypeArray(SampCount))
        Next SampCount
        cboSampleSize.Items.Clear()
        cboSampleSize.Text = SampSize
        For SampCount = 0 To 5
            cboSampleSize.Items.Add(SampleSizeArray(SampCount))
        Next SampCount

        If SplitSampleChecked = True Then
            chkSplit.Checked = True
            lblSplit.Visible = True
        Else
            chkSplit.Checked = False
            lblSplit.Visible = False
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' BELDEZO OK handler: the sample ID is the depth text, usually filled by picking an ID in
    ''' cboBELDEZO_SampleID.
    ''' </summary>
    Private Sub cmd_BELDEZO_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd_BELDEZO_OK.Click

        On Error GoTo ErrDesc

        Dim SampleCount As Integer
        Dim LastSamplefile As StreamWriter

        ' Opening the writer creates or empties LastSample.txt; this handler closes it on every
        ' exit without writing a line.
        LastSamplefile = New StreamWriter(BugWinDir & "\LastSample.txt")

        ' stop timer from saving to Bugwin.txt file until sample data is input
        Form1.Timer1.Enabled = True

        SampleID = txtBELDEZO_SampleDepth.Text
        ' A blank depth is rejected before the duplicate check.
        If Trim(SampleID) = "" Then
            LastSamplefile.Close()
            MsgBox("No sample depth entered.")
            Exit Sub
        End If
        For SampleCount = 0 To Form1.cboSamples.Items.Count - 1
            If Trim(SampleID) = Form1.cboSamples.Items(SampleCount) Then
                MsgBox("This sample already exists.  You must create a new sample.")
                txtBELDEZO_SampleDepth.Text = ""
                SampleID = ""
                LastSamplefile.Close()
                Exit Sub
            End If
        Next

        Form1.lblCurrentSample.Text = SampleID
        Form1.cboSamples.Text = SampleID
        txtNewSample.Text = ""
        ' The picked ID and the four depth values go to shared variables for the rest of the
        ' program.
        BELDEZO_Sample_ID = cboBELDEZO_SampleID.Text
        BELDEZO_Top_cm = txtBELDEZO_Top_cm.Text
        BELDEZO_Bottom_cm = txtBELDEZO_Bottom_cm.Text
        BELDEZO_Top_Depth_m = txtIOPD_TopDepth_m.Text
        BELDEZO_Bottom_Depth_m = txtIOPD_BottomDepth_m.Text
        LastSamplefile.Close()
        Me.Close()

        Exit Sub

ErrDesc:
        If LastSamplefile IsNot Nothing Then LastSamplefile.Close()

        MsgBox("Error saving . " & Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

    ''' <summary>
    ''' These handlers copy each edit to the shared variable at once, so values persist even if the
    ''' form is cancelled.
    ''' </summary>
    Private Sub txtBELDEZO_Top_cm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBELDEZO_Top_cm.TextChanged
        BELDEZO_Top_cm = txtBELDEZO_Top_cm.Text
    End Sub

    Private Sub txtBELDEZO_Bottom_cm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBELDEZO_Bottom_cm.TextChanged
        BELDEZO_Bottom_cm = txtBELDEZO_Bottom_cm.Text
    End Sub

    Private Sub txtIOPD_TopDepth_m_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIOPD_TopDepth_m.TextChanged
        BELDEZO_Top_Depth_m = txtIOPD_TopDepth_m.Text
    End Sub

    Private Sub txtIOPD_BottomDepth_m_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIOPD_BottomDepth_m.TextChanged
        BELDEZO_Bottom_Depth_m = txtIOPD_BottomDepth_m.Text
    End Sub


    Private Sub cmdCancel_BELDEZO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel_BELDEZO.Click
        Me.Close()
    End Sub

    Private Sub cmdSync_BELDEZO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSync_BELDEZO.Click
        LoadSamplesCombo()
    End Sub

    ''' <summary>
    ''' The list holds only filtered IDs while the arrays hold every record, so the record is found
    ''' by matching the name rather than by list index.
    ''' </summary>
    Private Sub cboBELDEZO_SampleID_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBELDEZO_SampleID.SelectedIndexChanged

        Dim SampNum As Integer
        Dim Sampname As String

        Sampname = cboBELDEZO_SampleID.Text
        ' get sample indexes from samples array
        For SampNum = 0 To BELDEZO_SampIDs.Count - 1
            If Trim(Sampname) = Trim(BELDEZO_SampIDs(SampNum)) Then
                txtIOPD_TopDepth_m.Text = TopDepthArray(SampNum)
                txtIOPD_BottomDepth_m.Text = BaseDepthArray(SampNum)
                ' The depth shown is top and base joined by a dash, e.g. 12.5-13.0.
                txtBELDEZO_SampleDepth.Text = TopDepthArray(SampNum) & "-" & BaseDepthArray(SampNum)
                Exit For
            End If
        Next

    End Sub

    Private Sub txtExamInterval_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExamInterval.TextChanged
        ExamInterval = txtExamInterval.Text
    End Sub

    Private Sub txtSampleInterval_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSampleInterval.TextChanged
        SampInterval = txtSampleInterval.Text
    End Sub

    ''' <summary>
    ''' The trimmed type is stored so LoadSamplesCombo and the next load of this form use it.
    ''' </summary>
    Private Sub cboBELDEZO_SampleType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBELDEZO_SampleType.SelectedIndexChanged
        BELDEZO_Samptype = Trim(cboBELDEZO_SampleType.Text)
    End Sub

    ''' <summary>
    ''' Queries the service for the expedition and sample type, fills the parallel arrays from the
    ''' reply and lists the IDs for this site and hole.
    ''' </summary>
    Private Sub LoadSamplesCombo()

        On Error GoTo ErrDesc

        Dim s2 As System.IO.Stream

        Dim SampNum As Integer
        Dim TopDepth As String
        Dim BaseDepth As String
        Dim SampID As String

        Dim outfile As System.IO.StreamReader
        Dim LineRead As String
        Dim BeginNum As Integer
        Dim CommaNum As Integer
        Dim bIDString As String
        Dim FossilNum As Integer
        Dim HoleNum As Integer

        Me.Cursor = Cursors.WaitCursor
        cboBELDEZO_SampleID.Items.Clear()
        cboBELDEZO_SampleID.Text = ""
        txtBELDEZO_SampleDepth.Text = ""

        BELDEZO_Samptype = Trim(cboBELDEZO_SampleType.Text)
        If Trim(BELDEZO_Samptype) = "" Then
            MsgBox("Sample Type field must have value.")
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The radInternet option on frmSetup picks which of two service addresses is queried.
        If frmSetup.radInternet.Checked = True Then


            ' Single quotes in the expedition and sample type are doubled so each value stays
            ' inside its quoted filter.
            bIDString = "http://web.beldezo.tamu.edu/limsM/SamplesGet-Bugwin?samplefilters=[""x_expedition='" & Replace(BELDEZO_Expedition, "'", "''") & "'"",""sample_type='" & Replace(BELDEZO_Samptype, "'", "''") & _
                        "'""]&depthfilters=[""scale_id=11311""]"

        Else


            bIDString = "http://web.ship.beldezo.tamu.edu/limsM/SamplesGet-Bugwin?samplefilters=[""x_expedition='" & Replace(BELDEZO_Expedition, "'", "''") & "'"",""sample_type='" & Replace(BELDEZO_Samptype, "'", "''") & _
                        "'""]&depthfilters=[""scale_id=11311""]"

        End If

        Dim myRequest As WebRequest = WebRequest.Create(bIDString)
        Dim response As WebResponse = myRequest.GetResponse
        s2 = response.GetResponseStream
        outfile = New StreamReader(s2)

        ' read stream
        LineRead = outfile.ReadLine

        ' Each pass cuts LineRead past one record, so the loop ends when no later depths text
        ' remains.
        Do Until InStr(LineRead, "depths") = 0
            ' get depth info first
            LineRead = Mid(LineRead, InStr(LineRead, "depths"))
            BeginNum = InStr(LineRead, "top")
            ' Mid skips the three letters of top and the next three characters before the value.
            LineRead = Mid(LineRead, BeginNum + 6)
            CommaNum = InStr(LineRead, ",")
            ' Substring drops the character before the comma as well; a remainder of 12.5", gives
            ' comma position 6 and takes 4 characters, 12.5.
            TopDepth = LineRead.Substring(0, CommaNum - 2)
            TopDepthArray(SampNum) = TopDepth

            BeginNum = InStr(LineRead, "bot")
            LineRead = Mid(LineRead, BeginNum + 6)
            CommaNum = InStr(LineRead, ",")
            BaseDepth = LineRead.Substring(0, CommaNum - 2)
            BaseDepthArray(SampNum) = BaseDepth

            ' A record without label_id ends parsing, leaving its depths stored but no ID.
            BeginNum = InStr(LineRead, "label_id")
            If BeginNum = 0 Then
                Exit Do
            End If
            ' Skips the eight letters of label_id plus three characters, as the depth fields skip
            ' three.
            LineRead = Mid(LineRead, BeginNum + 11)
            CommaNum = InStr(LineRead, ",")
            SampID = LineRead.Substring(0, CommaNum - 2)
            BELDEZO_SampIDs(SampNum) = SampID
            ' Every record is kept in the arrays, but only IDs containing both the fossil type and
            ' the site and hole text are listed.
            FossilNum = InStr(SampID, BELDEZO_FossilType)
            HoleNum = InStr(SampID, BELDEZO_Site & BELDEZO_Hole)
            If FossilNum > 0 And HoleNum > 0 Then
                cboBELDEZO_SampleID.Items.Add(SampID)
            End If
            ' SampNum starts at 0 on each call, so a new query overwrites the arrays from the
            ' start.
            SampNum = SampNum + 1
        Loop

        ' The list text shows Samples as a prompt until an ID is picked.
        cboBELDEZO_SampleID.Text = "Samples"

        outfile.Close()
        s2.Close()
        Me.Cursor = Cursors.Default
        Exit Sub

' Errors from the request or the parsing land here; the cursor is reset and the query address is
' shown.
ErrDesc:
        Me.Cursor = Cursors.Default
        MsgBox("Error loading samples from BELDEZO database at  " & bIDString & ".  " & Err.Number & " - " & ErrorToString(Err.Number))

    End Sub

    ''' <summary>
    ''' Double-clicking the last sample copies it into the new sample box for editing.
    ''' </summary>
    Private Sub txtLastSample_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtLastSample.MouseDoubleClick
        txtNewSample.Text = txtLastSample.Text
    End Sub

    ''' <summary>
    ''' lblSplit tracks the checkbox so the split mode stays visible.
    ''' </summary>
    Private Sub chkSplit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSplit.CheckedChanged
        If chkSplit.Checked = True Then
            lblSplit.Visible = True
        Else
            lblSplit.Visible = False
        End If
    End Sub

End Class
