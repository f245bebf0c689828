''' <summary>
''' Copies the choices made in this dialog back to the calling forms when Button1 is clicked. Three
''' radio-button groups cover type, size and preservation. Each group pushes the caption of its
''' checked button into combo boxes on Form1, and for type and size also on frmNewSample. The same
''' caption also goes into the shared SampType, SampSize and SampPres values. A nonblank scale
''' factor is stored as well, and then the dialog closes.
''' </summary>
Public Class frmSampAttribs
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The ElseIf chain takes only the first checked button, so if none in the group is
        ' checked, both combo boxes and SampType keep their earlier values; for example, with
        ' radSampType3 checked, its caption becomes the text of both combo boxes and of SampType.
        If radSampType0.Checked = True Then
            Form1.cboSampleType2.Text = radSampType0.Text
            frmNewSample.cboSampleTypes.Text = radSampType0.Text
            SampType = radSampType0.Text
        ElseIf radSampType1.Checked = True Then
            Form1.cboSampleType2.Text = radSampType1.Text
            frmNewSample.cboSampleTypes.Text = radSampType1.Text
            SampType = radSampType1.Text
        ElseIf radSampType2.Checked = True Then
            Form1.cboSampleType2.Text = radSampType2.Text
            frmNewSample.cboSampleTypes.Text = radSampType2.Text
            SampType = radSampType2.Text
        ElseIf radSampType3.Checked = True Then
            Form1.cboSampleType2.Text = radSampType3.Text
            frmNewSample.cboSampleTypes.Text = radSampType3.Text
            SampType = radSampType3.Text
        ElseIf radSampType4.Checked = True Then
            Form1.cboSampleType2.Text = radSampType4.Text
            frmNewSample.cboSampleTypes.Text = radSampType4.Text
            SampType = radSampType4.Text
        ElseIf radSampType5.Checked = True Then
            Form1.cboSampleType2.Text = radSampType5.Text
            frmNewSample.cboSampleTypes.Text = radSampType5.Text
            SampType = radSampType5.Text
        End If
        ' Size is handled like type: the same caption goes to Form1.cboSampleSize2,
        ' frmNewSample.cboSampleSize and SampSize, and an unchecked group again leaves all three
        ' as they were.
        If radSampSize0.Checked = True Then
            Form1.cboSampleSize2.Text = radSampSize0.Text
            frmNewSample.cboSampleSize.Text = radSampSize0.Text
            SampSize = radSampSize0.Text
        ElseIf radSampSize1.Checked = True Then
            Form1.cboSampleSize2.Text = radSampSize1.Text
            frmNewSample.cboSampleSize.Text = radSampSize1.Text
            SampSize = radSampSize1.Text
        ElseIf radSampSize2.Checked = True Then
            Form1.cboSampleSize2.Text = radSampSize2.Text
            SampSize = radSampSize2.Text
            frmNewSample.cboSampleSize.Text = radSampSize2.Text
        ElseIf radSampSize3.Checked = True Then
            Form1.cboSampleSize2.Text = radSampSize3.Text
            frmNewSample.cboSampleSize.Text = radSampSize3.Text
            SampSize = radSampSize3.Text
        ElseIf radSampSize4.Checked = True Then
            Form1.cboSampleSize2.Text = radSampSize4.Text
            frmNewSample.cboSampleSize.Text = radSampSize4.Text
            SampSize = radSampSize4.Text
        ElseIf radSampSize5.Checked = True Then
            Form1.cboSampleSize2.Text = radSampSize5.Text
            frmNewSample.cboSampleSize.Text = radSampSize5.Text
            SampSize = radSampSize5.Text
        End If
        ' Preservation is written only to Form1.cboSamplePres and SampPres, so frmNewSample is not
        ' updated for this group.
        If radSampPres0.Checked = True Then
            Form1.cboSamplePres.Text = radSampPres0.Text
            SampPres = radSampPres0.Text
        ElseIf radSampPres1.Checked = True Then
            Form1.cboSamplePres.Text = radSampPres1.Text
            SampPres = radSampPres1.Text
        ElseIf radSampPres2.Checked = True Then
            Form1.cboSamplePres.Text = radSampPres2.Text
            SampPres = radSampPres2.Text
        ElseIf radSampPres3.Checked = True Then
            SampPres = radSampPres3.Text
            Form1.cboSamplePres.Text = radSampPres3.Text
        ElseIf radSampPres4.Checked = True Then
            Form1.cboSamplePres.Text = radSampPres4.Text
            SampPres = radSampPres4.Text
        ElseIf radSampPres5.Checked = True Then
            Form1.cboSamplePres.Text = radSampPres5.Text
            SampPres = radSampPres5.Text
        End If

        ' Trimming before the test means an empty or all-space box leaves the previous ScaleFactor
        ' in place, while " 2.5 " is stored as "2.5" without its surrounding spaces.
        If Trim(txtScaleFactor.Text) <> "" Then
            ScaleFactor = Trim(txtScaleFactor.Text)
        End If

        ' A dialog shown with ShowDialog is only hidden by Close, which keeps this instance and its
        ' checked buttons for the next showing (Hide does not end ShowDialog under Mono).
        Me.Close()
    End Sub

End Class
