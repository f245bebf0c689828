''' <summary>
''' Lets the user choose a bathymetry setting, either from twelve preset radio buttons or by typing
''' a custom number and description, and hands the choice back to the main form. On OK, the chosen
''' value is split into a number and a description and stored in the shared variables CurrentBathNum
''' and CurrentBathDescription. The same pair, joined as "number - description", is written into
''' Form1.txtBathymetry. Typing in either custom text box unchecks every preset, so a custom entry
''' and a preset are not left selected together. Cancel closes the form without changing the shared
''' values.
''' </summary>
Public Class frmBathymetry

    ''' <summary>
    ''' The custom text box is checked first, then RadioButton1 through RadioButton12 in order. Each
    ''' branch that applies overwrites the shared values, so the last one that applies decides the
    ''' result.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If Trim(txtCustBathNum.Text) <> "" Then
            CurrentBathNum = Trim(txtCustBathNum.Text)
            CurrentBathDescription = Trim(txtCustBathDescription.Text)
            ' The main form shows the choice as "number - description". For example, a number of 5
            ' and a description of Deep give "5 - Deep".
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            ' Close does not leave this handler. Any checked radio button below is still
            ' processed, and its values replace the custom ones.
            Me.Close()
        End If
        ' str1 and intLoc are reused by every preset block. Each block reads only its own button's
        ' caption.
        Dim intLoc As Integer
        Dim str1 As String
        If RadioButton1.Checked = True Then
            str1 = RadioButton1.Text
            ' InStr is 1-based and returns the position of the first dash. For "5 - Deep" it
            ' returns 3, so Substring(0, 2) gives "5 " and Mid(str1, 4) gives " Deep", which trim
            ' to "5" and "Deep".
            intLoc = InStr(str1, "-")
            ' The caption must contain a dash. With none, InStr returns 0 and Substring(0, -1)
            ' throws ArgumentOutOfRangeException.
            CurrentBathNum = Trim(str1.Substring(0, intLoc - 1))
            CurrentBathDescription = Trim(Mid(str1, intLoc + 1))
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            Me.Close()
        End If
        If RadioButton2.Checked = True Then
            str1 = RadioButton2.Text
            intLoc = InStr(str1, "-")
            CurrentBathNum = Trim(str1.Substring(0, intLoc - 1))
            CurrentBathDescription = Trim(Mid(str1, intLoc + 1))
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            Me.Close()
        End If
        If RadioButton3.Checked = True Then
            str1 = RadioButton3.Text
            intLoc = InStr(str1, "-")
            CurrentBathNum = Trim(str1.Substring(0, intLoc - 1))
            CurrentBathDescription = Trim(Mid(str1, intLoc + 1))
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            Me.Close()
        End If
        If RadioButton4.Checked = True Then
            str1 = RadioButton4.Text
            intLoc = InStr(str1, "-")
            CurrentBathNum = Trim(str1.Substring(0, intLoc - 1))
            CurrentBathDescription = Trim(Mid(str1, intLoc + 1))
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            Me.Close()
        End If
        If RadioButton5.Checked = True Then
            str1 = RadioButton5.Text
            intLoc = InStr(str1, "-")
            CurrentBathNum = Trim(str1.Substring(0, intLoc - 1))
            CurrentBathDescription = Trim(Mid(str1, intLoc + 1))
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            Me.Close()
        End If
        If RadioButton6.Checked = True Then
            str1 = RadioButton6.Text
            intLoc = InStr(str1, "-")
            CurrentBathNum = Trim(str1.Substring(0, intLoc - 1))
            CurrentBathDescription = Trim(Mid(str1, intLoc + 1))
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            Me.Close()
        End If
        If RadioButton7.Checked = True Then
            str1 = RadioButton7.Text
            intLoc = InStr(str1, "-")
            CurrentBathNum = Trim(str1.Substring(0, intLoc - 1))
            CurrentBathDescription = Trim(Mid(str1, intLoc + 1))
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            Me.Close()
        End If
        If RadioButton8.Checked = True Then
            str1 = RadioButton8.Text
            intLoc = InStr(str1, "-")
            CurrentBathNum = Trim(str1.Substring(0, intLoc - 1))
            CurrentBathDescription = Trim(Mid(str1, intLoc + 1))
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            Me.Close()
        End If
        If RadioButton9.Checked = True Then
            str1 = RadioButton9.Text
            intLoc = InStr(str1, "-")
            CurrentBathNum = Trim(str1.Substring(0, intLoc - 1))
            CurrentBathDescription = Trim(Mid(str1, intLoc + 1))
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            Me.Close()
        End If
        If RadioButton10.Checked = True Then
            str1 = RadioButton10.Text
            intLoc = InStr(str1, "-")
            CurrentBathNum = Trim(str1.Substring(0, intLoc - 1))
            CurrentBathDescription = Trim(Mid(str1, intLoc + 1))
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            Me.Close()
        End If
        If RadioButton11.Checked = True Then
            str1 = RadioButton11.Text
            intLoc = InStr(str1, "-")
            CurrentBathNum = Trim(str1.Substring(0, intLoc - 1))
            CurrentBathDescription = Trim(Mid(str1, intLoc + 1))
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            Me.Close()
        End If
        If RadioButton12.Checked = True Then
            str1 = RadioButton12.Text
            intLoc = InStr(str1, "-")
            CurrentBathNum = Trim(str1.Substring(0, intLoc - 1))
            CurrentBathDescription = Trim(Mid(str1, intLoc + 1))
            Form1.txtBathymetry.Text = CurrentBathNum & " - " & CurrentBathDescription
            Me.Close()
        End If
        ' Reached whether or not anything was chosen. With a blank custom number and no preset
        ' checked, the form closes and the shared values and Form1 text stay as they were.
        Me.Close()

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' The tooltip texts for the two custom boxes are assigned from inside the tooltip's own Popup
    ''' event, so they are set only once some tooltip on this form is about to show.
    ''' </summary>
    Private Sub ToolTip1_Popup(sender As Object, e As PopupEventArgs) Handles ToolTip1.Popup
        ToolTip1.SetToolTip(txtCustBathNum, "Enter a custom Bathymetry numeric value.")
        ToolTip1.SetToolTip(txtCustBathDescription, "Enter a custom Bathymetry Description.")
    End Sub

    ''' <summary>
    ''' Editing the custom number deselects all presets, so the custom entry is the visible choice.
    ''' </summary>
    Private Sub txtCustBathNum_TextChanged(sender As Object, e As EventArgs) Handles txtCustBathNum.TextChanged
        ClearBathButtons()
    End Sub

    Private Sub txtCustBathDescription_TextChanged(sender As Object, e As EventArgs) Handles txtCustBathDescription.TextChanged
        ClearBathButtons()
    End Sub

    ''' <summary>
    ''' Sets each of the twelve preset buttons to unchecked. The custom text boxes call this on
    ''' every text change, and because it is Public, code outside the form can reset the presets
    ''' too.
    ''' </summary>
    Public Sub ClearBathButtons()
        RadioButton1.Checked = False
        RadioButton2.Checked = False
        RadioButton3.Checked = False
        RadioButton4.Checked = False
        RadioButton5.Checked = False
        RadioButton6.Checked = False
        RadioButton7.Checked = False
        RadioButton8.Checked = False
        RadioButton9.Checked = False
        RadioButton10.Checked = False
        RadioButton11.Checked = False
        RadioButton12.Checked = False

    End Sub

End Class
