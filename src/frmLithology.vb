''' <summary>
''' Builds a summary of percentage–lithology pairs from up to ten text boxes, each paired with a
''' label, when OK is pressed. It writes that summary and the accessory notes into Form1's sample
''' fields, then closes the dialog.
''' </summary>
Public Class frmLithology

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Resetting first means only the boxes filled in this time reach Form1; if every box is
        ' blank, Form1 gets an empty string.
        LithString = ""
        ' For example, "40" beside a label "Sand" adds "40% Sand,". Only whitespace is trimmed for
        ' the check, and the text is appended exactly as typed. Every entry, including the last,
        ' ends with a comma.
        If Trim(txtLith1.Text) <> "" Then LithString = LithString & txtLith1.Text & "% " & lblLith1.Text & ","
        If Trim(txtLith2.Text) <> "" Then LithString = LithString & txtLith2.Text & "% " & lblLith2.Text & ","
        If Trim(txtLith3.Text) <> "" Then LithString = LithString & txtLith3.Text & "% " & lblLith3.Text & ","
        If Trim(txtLith4.Text) <> "" Then LithString = LithString & txtLith4.Text & "% " & lblLith4.Text & ","
        If Trim(txtLith5.Text) <> "" Then LithString = LithString & txtLith5.Text & "% " & lblLith5.Text & ","
        If Trim(txtLith6.Text) <> "" Then LithString = LithString & txtLith6.Text & "% " & lblLith6.Text & ","
        If Trim(txtLith7.Text) <> "" Then LithString = LithString & txtLith7.Text & "% " & lblLith7.Text & ","
        If Trim(txtLith8.Text) <> "" Then LithString = LithString & txtLith8.Text & "% " & lblLith8.Text & ","
        If Trim(txtLith9.Text) <> "" Then LithString = LithString & txtLith9.Text & "% " & lblLith9.Text & ","
        If Trim(txtLith10.Text) <> "" Then LithString = LithString & txtLith10.Text & "% " & lblLith10.Text & ","
        Form1.txtSampleLith.Text = LithString
        ' Accessory text is copied as is, even when empty.
        Form1.txtAccessLith.Text = txtLithAccessories.Text
        Me.Close()
    End Sub

End Class
