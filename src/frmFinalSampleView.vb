''' <summary>
''' The sample as it will be saved, shown by Form1.FinalSampleView. Continue saves it once and, for
''' the New Sample button (SaveAndQuitSampleMode False), goes on to a new sample; Cancel returns to
''' the open sample unsaved.
''' </summary>
Public Class frmFinalSampleView

    Private Sub cmdContinueSaveClose_Click(sender As Object, e As EventArgs) Handles cmdContinueSaveClose.Click
        FinalSampleView_Cancel = False
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Form1.CloseSaveCurrentSample()
        If SaveAndQuitSampleMode = False Then Form1.NewSample()
    End Sub

    ''' <summary>
    ''' Closing the window any other way counts as Cancel too.
    ''' </summary>
    Private Sub frmFinalSampleView_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult <> Windows.Forms.DialogResult.OK Then FinalSampleView_Cancel = True
    End Sub
End Class
