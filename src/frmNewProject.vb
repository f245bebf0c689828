' Creates a new project from a three-page form (offshore, onshore or BELDEZO) by validating the
' active page and writing a labelled text header to a ".BWD" file under BugWinDir. The OK handler
' sets the shared Project name, appends the header and a start-of-sample-data marker, then calls
' Form1.SaveDefaults and puts the name into Form1's project list. The BELDEZO page also stores its
' four key fields in shared variables for later use. Small buttons append a typed country, area or
' operator as a new line to lookup files in the same folder. Change handlers on the BELDEZO fields
' keep the project name built from those fields.
Imports System.IO

Public Class frmNewProject
    ''' <summary>
    ''' Work happens in a fixed order: pick the project kind from the page that takes focus,
    ''' validate, set Project, write the header, close the file, then update Form1 and close this
    ''' form. Each validation failure returns before any file is opened, so nothing is written.
    ''' </summary>
    Private Sub butOK_Click(sender As Object, e As EventArgs) Handles butOK.Click

        Dim doOffShore, doOnShore, doBELDEZO As Boolean
        Dim newProjectFile As StreamWriter
        Dim appVersion As String

        ' Any runtime error after this point, such as an invalid path, a locked file or a failure
        ' in the Form1 calls, jumps to ProcError. That path shows a message and leaves this form
        ' open.
        On Error GoTo ProcError

        ' Focus() tries to move input focus to the page and returns True only if it succeeds. The
        ' pages are therefore tried in order, and the first one that takes focus decides whether
        ' this is an offshore, onshore or BELDEZO project.
        If TabPage1.Focus Then
            doOffShore = True
            doOnShore = False
            doBELDEZO = False
            If Trim(txtProjectName.Text) = "" Then
                MsgBox(" You must enter a project name.")
                Exit Sub
            Else
                ' The extension is added to the trimmed name, so "  Well 7 " becomes "Well 7.BWD".
                ' Unlike the BELDEZO page, the offshore and onshore pages do not check whether
                ' that file already exists.
                Project = Trim(txtProjectName.Text) & ".BWD"
            End If
        ElseIf TabPage2.Focus Then
            doOffShore = False
            doOnShore = True
            doBELDEZO = False
            If Trim(txtProjectName.Text) = "" Then
                MsgBox(" You must enter a project name.")
                Exit Sub
            Else
                Project = Trim(txtProjectName.Text) & ".BWD"
            End If
        ElseIf TabPage3.Focus Then
            doOffShore = False
            doOnShore = False
            doBELDEZO = True
            ' BELDEZO needs four fields (Expedition, Fossil Type, Site and Hole) before the project
            ' name is checked. The first empty one stops the save with its own message.
            If Trim(txtBELDEZO_Expedition.Text) = "" Then
                MsgBox("Expedition field is mandatory.  Please provide Expedition.")
                Exit Sub
            End If
            If Trim(cboBELDEZO_FossilType.Text) = "" Then
                MsgBox("Fossil Type field is mandatory.  Please provide Fossil Type from pop-down list.")
                Exit Sub
            End If
            If Trim(txt_BELDEZO_Site.Text) = "" Then
                MsgBox("Site field is mandatory.  Please provide Site designation.")
                Exit Sub
            End If
            If Trim(txt_BELDEZO_Hole.Text) = "" Then
                MsgBox("Hole field is mandatory.  Please provide Hole designation.")
                Exit Sub
            End If

            If Trim(txtProjectName.Text) = "" Then
                MsgBox(" You must enter a project name.")
                Exit Sub
            Else
                Project = Trim(txtProjectName.Text) & ".BWD"
            End If
            ' Only the BELDEZO branch refuses a name that already exists. The writer below opens in
            ' append mode, so an existing file of this name would get this header added after its
            ' current contents.
            If (File.Exists(BugWinDir & "\" + Project)) Then
                MsgBox("Project by this name already exists. Overwriting could result in loss of data. Choose a different Project name.")
                Exit Sub
            End If
        End If

        ' The second argument True opens in append mode, creating the file if it is missing. The
        ' path is BugWinDir, a backslash and Project, for example BugWinDir & "\Well 7.BWD".
        newProjectFile = New StreamWriter(BugWinDir & "\" & Project, True)

        ' The file version of the running executable is written as the first line of the header.
        appVersion = FileVersionInfo.GetVersionInfo(Application.ExecutablePath).FileVersion

        newProjectFile.WriteLine("BUGWARE VER:    " & appVersion)

        ' Prospect and Field are written for every project kind. Each optional line is written
        ' only if its trimmed text is non-empty, but the value itself is written untrimmed, as
        ' typed.
        If Trim(txtProspect.Text) <> "" Then
            newProjectFile.WriteLine("Prospect:         " & txtProspect.Text)
        End If
        If Trim(txtField.Text) <> "" Then
            newProjectFile.WriteLine("Field:            " & txtField.Text)
        End If

        ' Only the chosen kind's fields are written. The labels are padded with spaces so values
        ' start in the same column, for example "Rig:" followed by spaces to the width of
        ' "Paleontologist:   ".
        If doOffShore Then
            If Trim(cmbOffCountry.Text) <> "" Then
                newProjectFile.WriteLine("Country:          " & cmbOffCountry.Text)
            End If
            If Trim(txtAPI.Text) <> "" Then
                newProjectFile.WriteLine("API#:             " & txtAPI.Text)
            End If
            If Trim(cmbArea.Text) <> "" Then
                newProjectFile.WriteLine("Area:             " & cmbArea.Text)
            End If
            If Trim(txtBlock.Text) <> "" Then
                newProjectFile.WriteLine("Block:            " & txtBlock.Text)
            End If
            If Trim(txtWellNum.Text) <> "" Then
                newProjectFile.WriteLine("Well #:           " & txtWellNum.Text)
            End If
            If Trim(txtOCS.Text) <> "" Then
                newProjectFile.WriteLine("OCS (Lease):      " & txtOCS.Text)
            End If
            If Trim(txtSideTrack.Text) <> "" Then
                newProjectFile.WriteLine("Sidetrack #:      " & txtSideTrack.Text)
            End If
            If Trim(txtBypass.Text) <> "" Then
                newProjectFile.WriteLine("Bypass #:         " & txtBypass.Text)
            End If
            If Trim(txtRig.Text) <> "" Then
                newProjectFile.WriteLine("Rig:              " & txtRig.Text)
            End If
            If Trim(txtLat.Text) <> "" Then
                newProjectFile.WriteLine("Latitude:         " & txtLat.Text)
            End If
            If Trim(txtLong.Text) <> "" Then
                newProjectFile.WriteLine("Longitude:        " & txtLong.Text)
            End If
            If Trim(cmbOffOperator.Text) <> "" Then
                newProjectFile.WriteLine("Operator:         " & cmbOffOperator.Text)
            End If
            If Trim(txtOffClient.Text) <> "" Then
                newProjectFile.WriteLine("Client:           " & txtOffClient.Text)
            End If
            If Trim(txtPaleontologist.Text) <> "" Then
                newProjectFile.WriteLine("Paleontologist:   " & txtPaleontologist.Text)
            End If
            If Trim(txtPaleoCompany.Text) <> "" Then
                newProjectFile.WriteLine("Paleo Company:    " & txtPaleoCompany.Text)
            End If
            If Trim(txtOffIntervalShallow.Text) <> "" Then
                newProjectFile.WriteLine("Start Depth:      " & txtOffIntervalShallow.Text)
            End If
            If Trim(txtOffIntervalDeep.Text) <> "" Then
                newProjectFile.WriteLine("Total Depth:      " & txtOffIntervalDeep.Text)
            End If
            If Trim(txtOffDateStarted.Text) <> "" Then
                newProjectFile.WriteLine("Date Started:     " & txtOffDateStarted.Text)
            End If
            If Trim(txtOffDateCompleted.Text) <> "" Then
                newProjectFile.WriteLine("Date Completed:   " & txtOffDateCompleted.Text)
            End If
        ElseIf doOnShore Then
            If Trim(txtState.Text) <> "" Then
                newProjectFile.WriteLine("State:            " & txtState.Text)
            End If
            If Trim(txtCountyParish.Text) <> "" Then
                newProjectFile.WriteLine("County:           " & txtCountyParish.Text)
            End If
            If Trim(txtOnAPI.Text) <> "" Then
                newProjectFile.WriteLine("API#:             " & txtOnAPI.Text)
            End If
            If Trim(txtOnSidetrack.Text) <> "" Then
                newProjectFile.WriteLine("Sidetrack #:      " & txtOnSidetrack.Text)
            End If
            If Trim(txtOnBypass.Text) <> "" Then
                newProjectFile.WriteLine("Bypass #:         " & txtOnBypass.Text)
            End If
            If Trim(txtOnRig.Text) <> "" Then
                newProjectFile.WriteLine("Rig:              " & txtOnRig.Text)
            End If
            If Trim(txtOnLong.Text) <> "" Then
                newProjectFile.WriteLine("Longitude:        " & txtOnLong.Text)
            End If
            If Trim(txtOnLat.Text) <> "" Then
                newProjectFile.WriteLine("Latitude:         " & txtOnLat.Text)
            End If
            If Trim(txtOnClient.Text) <> "" Then
                newProjectFile.WriteLine("Client:           " & txtOnClient.Text)
            End If
            If Trim(cmbOnOperator.Text) <> "" Then
                newProjectFile.WriteLine("Operator:         " & cmbOnOperator.Text)
            End If
            If Trim(txtOnPaleontologist.Text) <> "" Then
                newProjectFile.WriteLine("Paleontologist:   " & txtOnPaleontologist.Text)
            End If
            If Trim(txtOnPaleoCompany.Text) <> "" Then
                newProjectFile.WriteLine("Paleo Company:    " & txtOnPaleoCompany.Text)
            End If
            If Trim(txtOnIntervalShallow.Text) <> "" Then
                newProjectFile.WriteLine("Start Depth:      " & txtOnIntervalShallow.Text)
            End If
            If Trim(txtOnIntervalDeep.Text) <> "" Then
                newProjectFile.WriteLine("Total Depth:      " & txtOnIntervalDeep.Text)
            End If
            If Trim(txtOnDateStarted.Text) <> "" Then
                newProjectFile.WriteLine("Date Started:     " & txtOnDateStarted.Text)
            End If
            If Trim(txtOnDateCompleted.Text) <> "" Then
                newProjectFile.WriteLine("Date Completed:   " & txtOnDateCompleted.Text)
            End If
            If Trim(txtOnWellNumber.Text) <> "" Then
                newProjectFile.WriteLine("Well #:           " & txtOnWellNumber.Text)
            End If
            If Trim(cmbOnCountry.Text) <> "" Then
                newProjectFile.WriteLine("Country:          " & cmbOnCountry.Text)
            End If
        ElseIf doBELDEZO Then
            ' Expedition, Site and Hole were already checked to be non-empty before doBELDEZO
            ' could be True, so these three lines are always written. Their labels use a wider
            ' "BELDEZO ..." prefix than the other header lines.
            If Trim(txtBELDEZO_Expedition.Text) <> "" Then
                newProjectFile.WriteLine("BELDEZO Expedition:  " & txtBELDEZO_Expedition.Text)
            End If
            If Trim(txt_BELDEZO_Site.Text) <> "" Then
                newProjectFile.WriteLine("BELDEZO Site:        " & txt_BELDEZO_Site.Text)
            End If
            If Trim(txt_BELDEZO_Hole.Text) <> "" Then
                newProjectFile.WriteLine("BELDEZO Hole:        " & txt_BELDEZO_Hole.Text)
            End If
            If Trim(txtBELDEZO_Latitude.Text) <> "" Then
                newProjectFile.WriteLine("Latitude:         " & txtBELDEZO_Latitude.Text)
            End If
            If Trim(txtBELDEZO_Longitude.Text) <> "" Then
                newProjectFile.WriteLine("Longitude:        " & txtBELDEZO_Longitude.Text)
            End If
            If Trim(txtBELDEZO_Paleontologist.Text) <> "" Then
                newProjectFile.WriteLine("Paleontologist:   " & txtBELDEZO_Paleontologist.Text)
            End If
            If Trim(txttxtBELDEZO_Date_Started.Text) <> "" Then
                newProjectFile.WriteLine("Date Started:     " & txttxtBELDEZO_Date_Started.Text)
            End If
            If Trim(txtBELDEZO_Date_Complete.Text) <> "" Then
                newProjectFile.WriteLine("Date Completed:   " & txtBELDEZO_Date_Complete.Text)
            End If
            If Trim(cboBELDEZO_FossilType.Text) <> "" Then
                newProjectFile.WriteLine("Fossil Type:      " & cboBELDEZO_FossilType.Text)
            End If
            ' These values are kept for the rest of the program, and only when an BELDEZO project is
            ' saved. They are trimmed here, while the header lines above keep the text exactly as
            ' typed.
            BELDEZO_Expedition = Trim(txtBELDEZO_Expedition.Text)
            BELDEZO_Site = Trim(txt_BELDEZO_Site.Text)
            BELDEZO_Hole = Trim(txt_BELDEZO_Hole.Text)
            BELDEZO_FossilType = Trim(cboBELDEZO_FossilType.Text)
        End If

        ' The note is written if either value is present. If only FOV is "10", the line reads
        ' "NOTE: Counts based upon 10 Fields of View at x magnification.", with the missing value
        ' left blank.
        If Trim(txtFOV.Text) <> "" Or Trim(txtMagnification.Text) <> "" Then
            newProjectFile.WriteLine("NOTE: Counts based upon " & txtFOV.Text & " Fields of View at " & txtMagnification.Text & "x magnification.")
        End If

        ' The header ends with a blank line, the marker line " @@@@@ Start Sample Data" and
        ' another blank line. The leading spaces are written as part of each line's text.
        newProjectFile.WriteLine(" ")
        newProjectFile.WriteLine(" @@@@@ Start Sample Data")
        newProjectFile.WriteLine(" ")

        ' Closing here flushes the header to disk before the defaults are saved and the project is
        ' shown in Form1.
        newProjectFile.Close()

        Form1.SaveDefaults()

        ' update recently opened projects combo box:

        Form1.cboProjects.Items.Add(Project)
        ' The new project becomes the current selection in Form1's list.
        Form1.cboProjects.Text = Project

        Close()
        ' Exit Sub stops control from running on into the error branch below.
        Exit Sub

' The message combines the numeric error code with the text that ErrorToString gives for that
' code.
ProcError:   'Procedure Error Branch    

        MsgBox("Error saving New Project. " & Err.Number & " - " &
                      ErrorToString(Err.Number))    'Display Error Message to User    

        Exit Sub

    End Sub

    ''' <summary>
    ''' Closes the form without writing a project file or changing Project.
    ''' </summary>
    Private Sub butCancel_Click(sender As Object, e As EventArgs) Handles butCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each click appends the offshore country text as one new line to Country.fil, creating the
    ''' file if needed. Repeat clicks add repeat lines, and an all-blank entry is ignored.
    ''' </summary>
    Private Sub cmdAddCountry_Click(sender As Object, e As EventArgs) Handles cmdAddCountry.Click
        Dim newFIle As StreamWriter
        If Trim(cmbOffCountry.Text) <> "" Then
            newFIle = New StreamWriter(BugWinDir & "\Country.fil", True)
            newFIle.WriteLine(cmbOffCountry.Text)
            newFIle.Close()
        End If
    End Sub

    ''' <summary>
    ''' Appends the area text as one line to Area.fil, under the same blank-entry rule as the
    ''' country button.
    ''' </summary>
    Private Sub cmdAddArea_Click(sender As Object, e As EventArgs) Handles cmdAddArea.Click
        Dim newFIle As StreamWriter
        If Trim(cmbArea.Text) <> "" Then
            newFIle = New StreamWriter(BugWinDir & "\Area.fil", True)
            newFIle.WriteLine(cmbArea.Text)
            newFIle.Close()
        End If
    End Sub

    ''' <summary>
    ''' The offshore operator is appended to Operators.fil, the same file the onshore operator
    ''' button uses.
    ''' </summary>
    Private Sub cmdAddOperator_Click(sender As Object, e As EventArgs) Handles cmdAddOperator.Click
        Dim newFIle As StreamWriter
        If Trim(cmbOffOperator.Text) <> "" Then
            newFIle = New StreamWriter(BugWinDir & "\Operators.fil", True)
            newFIle.WriteLine(cmbOffOperator.Text)
            newFIle.Close()
        End If
    End Sub

    ''' <summary>
    ''' The onshore country is appended to the same Country.fil as the offshore country, so both
    ''' pages add to one list.
    ''' </summary>
    Private Sub cmdAddOnCountry_Click(sender As Object, e As EventArgs) Handles cmdAddOnCountry.Click
        Dim newFIle As StreamWriter
        If Trim(cmbOnCountry.Text) <> "" Then
            newFIle = New StreamWriter(BugWinDir & "\Country.fil", True)
            newFIle.WriteLine(cmbOnCountry.Text)
            newFIle.Close()
        End If
    End Sub

    ''' <summary>
    ''' Appends the onshore operator to the shared Operators.fil, one line per click.
    ''' </summary>
    Private Sub cmdOnOperator_Click(sender As Object, e As EventArgs) Handles cmdOnOperator.Click
        Dim newFIle As StreamWriter
        If Trim(cmbOnOperator.Text) <> "" Then
            newFIle = New StreamWriter(BugWinDir & "\Operators.fil", True)
            newFIle.WriteLine(cmbOnOperator.Text)
            newFIle.Close()
        End If
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' The project name is rebuilt from the four BELDEZO fields, trimmed and joined by single spaces.
    ''' For example, "385", "U1545", "A" and "NANNO" give "385 U1545 A NANNO". An empty field leaves
    ''' two spaces together, and any name typed by hand is overwritten.
    ''' </summary>
    Private Sub txtBELDEZO_Leg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBELDEZO_Expedition.TextChanged
        txtProjectName.Text = Trim(txtBELDEZO_Expedition.Text) & " " & Trim(txt_BELDEZO_Site.Text) & " " & Trim(txt_BELDEZO_Hole.Text) & " " & Trim(cboBELDEZO_FossilType.Text)
    End Sub

    ''' <summary>
    ''' Uses the same formula as the Expedition handler, so editing any of these fields rebuilds the
    ''' whole name from all four current values.
    ''' </summary>
    Private Sub txt_BELDEZO_Site_TextChanged(sender As Object, e As EventArgs) Handles txt_BELDEZO_Site.TextChanged
        txtProjectName.Text = Trim(txtBELDEZO_Expedition.Text) & " " & Trim(txt_BELDEZO_Site.Text) & " " & Trim(txt_BELDEZO_Hole.Text) & " " & Trim(cboBELDEZO_FossilType.Text)
    End Sub

    Private Sub txt_BELDEZO_Hole_TextChanged(sender As Object, e As EventArgs) Handles txt_BELDEZO_Hole.TextChanged
        ' Rebuilds the name when the Hole changes. Since the name is overwritten, anything typed
        ' into the project name box is replaced the next time a BELDEZO field changes.
        txtProjectName.Text = Trim(txtBELDEZO_Expedition.Text) & " " & Trim(txt_BELDEZO_Site.Text) & " " & Trim(txt_BELDEZO_Hole.Text) & " " & Trim(cboBELDEZO_FossilType.Text)
    End Sub

    ''' <summary>
    ''' This runs only when an item is picked from the list. Text typed straight into the box does
    ''' not rebuild the name until another BELDEZO field changes.
    ''' </summary>
    Private Sub cboBELDEZO_FossilType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboBELDEZO_FossilType.SelectedIndexChanged
        txtProjectName.Text = Trim(txtBELDEZO_Expedition.Text) & " " & Trim(txt_BELDEZO_Site.Text) & " " & Trim(txt_BELDEZO_Hole.Text) & " " & Trim(cboBELDEZO_FossilType.Text)
    End Sub

    Private Sub txtProjectName_TextChanged(sender As Object, e As EventArgs) Handles txtProjectName.TextChanged

    End Sub
End Class
