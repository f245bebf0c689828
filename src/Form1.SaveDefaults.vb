' Writes the program's current settings to default.fil in BugWinDir as plain text, where each
' bracketed header line is followed by a fixed number of value lines. The values come from
' module-level variables, from controls on this form, and from controls on frmSetup,
' frmGridSettings, frmLithology and frmBELDEZO_DESC_export. No value line carries a key, so the
' format depends entirely on the order of headers and the exact count of lines under each one.
' Saving also has side effects: it refreshes PaleoCompany, Paleontologist, IncludeTimeStampinData
' and BeepTotAbund, hides the two font buttons, and can blank cboSamplePres.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports System.IO
Imports VB = Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The path is built from BugWinDir, not a fixed drive. OpenMode.Output truncates any existing
    ''' file, so the previous contents are gone as soon as the file is opened.
    ''' </summary>
    Sub SaveDefaults()

        ' ***********************************************************************************
        ' Saves current bugwin default file to "C:\Bugwin\Default.Fil"
        ' ***********************************************************************************

        Dim Filnum As Short
        Dim OutLine As String, i As Object
        Dim LoopInc As Integer

        ' In VB.NET a single trailing As applies to every name in the list, so all five variables
        ' are String.
        Dim TaxRelAbundOut, TaxAbundNumOut, TaxLoOut, TaxHiOut, TaxAbundSymbOut As String

        ' FileOpen runs before On Error is set, so a failure to open the file (for example, a
        ' missing BugWinDir folder) raises a normal exception to the caller and does not reach
        ' OutputError.
        Filnum = FreeFile()
        FileOpen(Filnum, BugWinDir & "\default.fil", OpenMode.Output)

        ' From here on, any runtime error jumps to OutputError, which closes the file and reports
        ' the error. Whatever was already written stays in the file.
        On Error GoTo OutputError

        ' The version tag is always the first line of the file.
        OutLine = "[BugWin 2019]"
        PrintLine(Filnum, OutLine)

        OutLine = "[Paleo Company]"
        PrintLine(Filnum, OutLine)
        ' The module-level copy is refreshed from the setup text box before it is written, so the
        ' variable and the file agree after saving.
        PaleoCompany = frmSetup.txtPaleoCompany.Text
        OutLine = PaleoCompany
        PrintLine(Filnum, OutLine)

        OutLine = "[Paleontologist]"
        PrintLine(Filnum, OutLine)
        Paleontologist = frmSetup.txtPaleontologist.Text
        OutLine = Paleontologist
        PrintLine(Filnum, OutLine)

        OutLine = "[Paleont Data Field]"
        PrintLine(Filnum, OutLine)
        ' With Option Strict Off, assigning a Boolean to the String gives "True" or "False", and
        ' that text is what gets written.
        OutLine = frmSetup.chkIncludePaleontInData.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[Client Type]"
        PrintLine(Filnum, OutLine)
        ' Only the industry option's state is stored. False means some other client-type option
        ' was selected.
        OutLine = frmSetup.optClientTypeIndustry.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[Include Time Stamp in Data]"
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.chkIncludeTimeStamp.Checked
        PrintLine(Filnum, OutLine)

        ' Mirrors the checkbox into the global flag, which always matches the value just written.
        If frmSetup.chkIncludeTimeStamp.Checked = True Then
            IncludeTimeStampinData = True
        Else
            IncludeTimeStampinData = False
        End If

        OutLine = "[Current Project]"
        PrintLine(Filnum, OutLine)
        OutLine = Project
        PrintLine(Filnum, OutLine)

        OutLine = "[Current MiniDic]"
        PrintLine(Filnum, OutLine)
        OutLine = CurrentMini
        PrintLine(Filnum, OutLine)

        OutLine = "[Current Master Dictionary]"
        PrintLine(Filnum, OutLine)
        OutLine = MasterDict
        PrintLine(Filnum, OutLine)

        OutLine = "[Sample Type]"
        PrintLine(Filnum, OutLine)
        OutLine = SampType
        PrintLine(Filnum, OutLine)

        OutLine = "[Sample Interval]"
        PrintLine(Filnum, OutLine)
        OutLine = SampInterval
        PrintLine(Filnum, OutLine)

        OutLine = "[Exam Interval]"
        PrintLine(Filnum, OutLine)
        OutLine = ExamInterval
        PrintLine(Filnum, OutLine)

        ' This header is followed directly by the next header, so the section holds no value
        ' lines.
        OutLine = "[Group Definitions]"
        PrintLine(Filnum, OutLine)

        OutLine = "[Species Abundance Definitions]"
        PrintLine(Filnum, OutLine)
        ' Writes exactly ten fixed-width rows. Each of the five fields is trimmed, padded with 15
        ' spaces and cut to its leftmost 14 characters, giving 70-character lines. For example, "
        ' Rare " becomes "Rare" plus 10 spaces, and a 20-character value keeps only its first 14
        ' characters.
        For i = 0 To 9
            TaxRelAbundOut = VB.Trim(TaxRelAbund(i))
            TaxRelAbundOut = TaxRelAbundOut & "               "
            TaxRelAbundOut = Microsoft.VisualBasic.Left(TaxRelAbundOut, 14)

            TaxAbundNumOut = VB.Trim(TaxAbundNum(i))
            TaxAbundNumOut = TaxAbundNumOut & "               "
            TaxAbundNumOut = Microsoft.VisualBasic.Left(TaxAbundNumOut, 14)

            TaxLoOut = VB.Trim(TaxLo(i))
            TaxLoOut = TaxLoOut & "               "
            TaxLoOut = Microsoft.VisualBasic.Left(TaxLoOut, 14)

            TaxHiOut = VB.Trim(TaxHi(i))
            TaxHiOut = TaxHiOut & "               "
            TaxHiOut = Microsoft.VisualBasic.Left(TaxHiOut, 14)

            TaxAbundSymbOut = VB.Trim(TaxAbundSymb(i))
            TaxAbundSymbOut = TaxAbundSymbOut & "               "
            TaxAbundSymbOut = Microsoft.VisualBasic.Left(TaxAbundSymbOut, 14)

            OutLine = TaxRelAbundOut & TaxAbundNumOut & TaxLoOut & TaxHiOut & TaxAbundSymbOut
            PrintLine(Filnum, OutLine)
        Next i
        OutLine = "[End Species Abundance Definitions]"
        PrintLine(Filnum, OutLine)

        OutLine = "[Bathymetry Definitions]"
        PrintLine(Filnum, OutLine)
        ' Writes all twelve numbers first, then all twelve descriptions. An entry's number and
        ' description therefore sit twelve lines apart rather than on adjacent lines.
        For LoopInc = 0 To 11
            OutLine = BathNum(LoopInc)
            PrintLine(Filnum, OutLine)
        Next
        For LoopInc = 0 To 11
            OutLine = BathDescription(LoopInc)
            PrintLine(Filnum, OutLine)
        Next
        OutLine = "[End Bathymetry Definitions]"
        PrintLine(Filnum, OutLine)

        OutLine = "[Remember Bathymetry Checked]"
        PrintLine(Filnum, OutLine)
        ' The Remember Bathymetry checkbox state is stored separately from the current bathymetry
        ' text on the next header.
        OutLine = chkRememberBath.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[Current Bathymetry]"
        PrintLine(Filnum, OutLine)
        OutLine = txtBathymetry.Text
        PrintLine(Filnum, OutLine)

        OutLine = "[Current Number of Columns]"
        PrintLine(Filnum, OutLine)
        ' Numeric values are converted implicitly to their default string form before printing.
        OutLine = NumGridCols
        PrintLine(Filnum, OutLine)

        OutLine = "[Current Number of Rows]"
        PrintLine(Filnum, OutLine)
        OutLine = NumGridRows
        PrintLine(Filnum, OutLine)

        OutLine = "[Grid Cell Sizes]"
        PrintLine(Filnum, OutLine)
        ' Three lines in a fixed order: taxon column width, count column width, then row height.
        OutLine = CurrentTaxonColWidth
        PrintLine(Filnum, OutLine)
        OutLine = CurrentCountColWidth
        PrintLine(Filnum, OutLine)
        OutLine = CurrentRowHeight
        PrintLine(Filnum, OutLine)

        OutLine = "[Master Dict Column Sizes]"
        PrintLine(Filnum, OutLine)
        ' Indexes 0 to 4 require the master dictionary grid to have at least five columns. With
        ' fewer, the out-of-range access jumps to OutputError after the earlier sections are
        ' already written.
        OutLine = DataGridMastDict.Columns(0).Width
        PrintLine(Filnum, OutLine)
        OutLine = DataGridMastDict.Columns(1).Width
        PrintLine(Filnum, OutLine)
        OutLine = DataGridMastDict.Columns(2).Width
        PrintLine(Filnum, OutLine)
        OutLine = DataGridMastDict.Columns(3).Width
        PrintLine(Filnum, OutLine)
        OutLine = DataGridMastDict.Columns(4).Width
        PrintLine(Filnum, OutLine)

        OutLine = "[Master Dict RowHeader Sizes]"
        PrintLine(Filnum, OutLine)
        OutLine = DataGridMastDict.RowHeadersWidth
        PrintLine(Filnum, OutLine)

        OutLine = "[MiniDictFontSize]"
        PrintLine(Filnum, OutLine)
        OutLine = MiniDictFontSize
        PrintLine(Filnum, OutLine)

        OutLine = "[MasterDictFontSize]"
        PrintLine(Filnum, OutLine)
        OutLine = MasterDictFontSize
        PrintLine(Filnum, OutLine)

        ' Saving hides both font-size buttons on the main form.
        butDecreaseFont.Visible = False
        butIncreaseFont.Visible = False

        OutLine = "[MiniDictBoldChecked]"
        PrintLine(Filnum, OutLine)
        ' The bold setting is read from the grid settings form's checkbox, not from a stored
        ' variable.
        OutLine = frmGridSettings.chkBold.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[Full_Abbrev_Mode]"
        PrintLine(Filnum, OutLine)
        OutLine = Full_Abbrev_Mode
        PrintLine(Filnum, OutLine)

        OutLine = "[mnuAutoExpand]"
        PrintLine(Filnum, OutLine)
        OutLine = mnuAutoExpand.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[mnuCheckMasterIntegrity]"
        PrintLine(Filnum, OutLine)
        OutLine = mnuCheckMasterIntegrity.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[Remember Lithology]"
        PrintLine(Filnum, OutLine)
        ' Two separate flags are written: the lithology form's own Remember checkbox, and this
        ' form's Remember Lithology checkbox under the next header.
        OutLine = frmLithology.chkRemember.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[Remember Lithology Checked]"
        PrintLine(Filnum, OutLine)
        OutLine = chkRememberLith.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[Current Lithology]"
        PrintLine(Filnum, OutLine)
        OutLine = txtSampleLith.Text
        PrintLine(Filnum, OutLine)

        OutLine = "[Lithology]"
        PrintLine(Filnum, OutLine)
        ' Exactly ten lithology lines always appear between the start and end headers, even when
        ' some boxes are empty.
        OutLine = frmSetup.txtLith1.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtLith2.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtLith3.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtLith4.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtLith5.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtLith6.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtLith7.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtLith8.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtLith9.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtLith10.Text
        PrintLine(Filnum, OutLine)
        OutLine = "[End Lithology]"
        PrintLine(Filnum, OutLine)

        OutLine = "[Remember Access. Lithology Checked]"
        PrintLine(Filnum, OutLine)
        OutLine = chkRememberAccessLith.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[Current Accessory Lithology]"
        PrintLine(Filnum, OutLine)
        OutLine = txtAccessLith.Text
        PrintLine(Filnum, OutLine)

        OutLine = "[Sample Types]"
        PrintLine(Filnum, OutLine)
        ' Six sample-type lines, in box order 0 to 5, sit between the start and end headers.
        OutLine = frmSetup.txtSampleType0.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSampleType1.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSampleType2.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSampleType3.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSampleType4.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSampleType5.Text
        PrintLine(Filnum, OutLine)
        OutLine = "[End Sample Types]"
        PrintLine(Filnum, OutLine)

        OutLine = "[Current Sample Type]"
        PrintLine(Filnum, OutLine)
        ' The combo's current text is written even if it is not one of the six listed types.
        OutLine = cboSampleType2.Text
        PrintLine(Filnum, OutLine)
        OutLine = "[End Current Sample Type]"
        PrintLine(Filnum, OutLine)

        OutLine = "[Remember Sample Type Checked]"
        PrintLine(Filnum, OutLine)
        OutLine = chkRemembSampType.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[Sample Sizes]"
        PrintLine(Filnum, OutLine)
        ' Six sample-size lines, in box order 0 to 5, mirror the sample-type block.
        OutLine = frmSetup.txtSampSize0.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSampSize1.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSampSize2.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSampSize3.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSampSize4.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSampSize5.Text
        PrintLine(Filnum, OutLine)
        OutLine = "[End Sample Sizes]"
        PrintLine(Filnum, OutLine)

        OutLine = "[Current Sample Size]"
        PrintLine(Filnum, OutLine)
        OutLine = cboSampleSize2.Text
        PrintLine(Filnum, OutLine)
        OutLine = "[End Current Sample Size]"
        PrintLine(Filnum, OutLine)

        OutLine = "[Split Sample Checked]"
        PrintLine(Filnum, OutLine)
        ' The SplitSampleChecked variable is written rather than a control, so it must already
        ' reflect the UI when this runs.
        OutLine = SplitSampleChecked
        PrintLine(Filnum, OutLine)

        OutLine = "[Remember Sample Size Checked]"
        PrintLine(Filnum, OutLine)
        OutLine = chkRemembSampSize.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[Remember Preservation Checked]"
        PrintLine(Filnum, OutLine)
        OutLine = chkRemembPreservation.Checked
        PrintLine(Filnum, OutLine)
        ' When preservation is not remembered, the combo is cleared here, before it is written at
        ' the Current Sample Preservation header. The saved current preservation is then an empty
        ' line.
        If chkRemembPreservation.Checked = False Then
            cboSamplePres.Text = ""
        End If

        OutLine = "[Sample Preservation]"
        PrintLine(Filnum, OutLine)
        ' Six preservation lines, in box order 0 to 5, follow the same pattern as sample types and
        ' sizes.
        OutLine = frmSetup.txtSamplePres0.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSamplePres1.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSamplePres2.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSamplePres3.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSamplePres4.Text
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtSamplePres5.Text
        PrintLine(Filnum, OutLine)
        OutLine = "[End Sample Preservation]"
        PrintLine(Filnum, OutLine)

        OutLine = "[Current Sample Preservation]"
        PrintLine(Filnum, OutLine)
        OutLine = cboSamplePres.Text
        PrintLine(Filnum, OutLine)

        OutLine = "[Beep Value]"
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtBeepTime.Text
        PrintLine(Filnum, OutLine)

        OutLine = "[BeepTotAbund]"
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.txtBeepTotAbund.Text
        PrintLine(Filnum, OutLine)
        ' Val reads the leading numeric part of the text and gives 0 for empty or non-numeric
        ' input. CInt then rounds half to even, so "12.5" gives 12 and "13.5" gives 14. A value
        ' too large for Integer overflows and jumps to OutputError.
        BeepTotAbund = CInt(Val(frmSetup.txtBeepTotAbund.Text))

        OutLine = "[BELDEZO Preservation Code]"
        PrintLine(Filnum, OutLine)
        ' The three export codes are copied directly from the export form's text boxes.
        OutLine = frmBELDEZO_DESC_export.txtPresCode.Text
        PrintLine(Filnum, OutLine)

        OutLine = "[BELDEZO Total Abund Code]"
        PrintLine(Filnum, OutLine)
        OutLine = frmBELDEZO_DESC_export.txtGrpAbundCode.Text
        PrintLine(Filnum, OutLine)

        OutLine = "[BELDEZO Taxon Abund Code]"
        PrintLine(Filnum, OutLine)
        OutLine = frmBELDEZO_DESC_export.txtBodyCode.Text
        PrintLine(Filnum, OutLine)

        OutLine = "[BELDEZO Sample Type]"
        PrintLine(Filnum, OutLine)
        OutLine = BELDEZO_Samptype
        PrintLine(Filnum, OutLine)

        OutLine = "[BELDEZO Shipboard Database]"
        PrintLine(Filnum, OutLine)
        ' Only the Shipboard radio state is stored; False means another database option was
        ' chosen.
        OutLine = frmSetup.radShipboard.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[CountDisplayMode]"
        PrintLine(Filnum, OutLine)
        ' True means counts are shown as numbers; any other display choice is stored as False.
        OutLine = frmSetup.radCountDisplayNums.Checked
        PrintLine(Filnum, OutLine)

        OutLine = "[FinalSampleView]"
        PrintLine(Filnum, OutLine)
        OutLine = frmSetup.chkFinalSampleView.Checked
        PrintLine(Filnum, OutLine)

        ' Exit Sub keeps the normal path from falling through into the error handler, which would
        ' close the file a second time and show a message.
        FileClose(Filnum)
        Exit Sub

OutputError:

        ' The partial file is closed and left on disk. The error is only shown in a message box
        ' and is not raised again, so the caller sees an ordinary return either way.
        FileClose(Filnum)
        MsgBox("Error saving defaults to default.fil . " & Err.Number & " - " & Err.Description)

    End Sub
End Class
