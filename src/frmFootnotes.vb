''' <summary>
''' Collects footnotes: typed text, optionally with CurrentlySelectedBug appended, is added as a
''' bulleted line to the existing-footnotes box when Return is pressed; OK and Cancel both just
''' close the form.
''' </summary>
Public Class frmFootnotes
    Private Sub cmdAddCurrentTaxon_Click(sender As Object, e As EventArgs) Handles cmdAddCurrentTaxon.Click
        ' Appends with no separator, so any spacing must already be typed.
        txtNewFootnote.Text = txtNewFootnote.Text & CurrentlySelectedBug
    End Sub

    Private Sub txtNewFootnote_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewFootnote.KeyPress
        If e.KeyChar = ChrW(Keys.Return) Then

            ' Whitespace-only entries are skipped, but the untrimmed text is added.
            If Trim(txtNewFootnote.Text) <> "" Then
                ' For example, "abc" adds "* abc" followed by CR LF.
                txtExistingFootnotes.Text = txtExistingFootnotes.Text & "* " & txtNewFootnote.Text & Chr(13) & Chr(10)
            End If
        End If
    End Sub

    Private Sub cmdAddFootnote_Click(sender As Object, e As EventArgs) Handles cmdAddFootnote.Click

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Behaves exactly like OK.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
End Class
