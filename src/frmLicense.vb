' License dialog that declares Win32 lookups for the user and computer names. It lets the user
' mail their customer code through the default mail handler, and its Cancel button ends the
' application.
Imports System.Windows.Forms
Imports Microsoft.Win32

Public Class frmLicense

    Dim UserAndComputer As String
    Dim CustomerCode As String
    Dim RunsLeft As Integer

    Private Declare Function GetUserName Lib "advapi32.dll" Alias _
            "GetUserNameA" (ByVal lpBuffer As String, ByVal nSize As Long) As Long

    Private Declare Function GetComputerName Lib "kernel32.dll" Alias _
            "GetComputerNameA" (ByVal lpBuffer As String, ByVal nSize As Long) As Long

    Private Sub linklblElnoNia_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linklblElnoNia.LinkClicked

        Dim user As String
        Dim MailTXT As String
        user = txtCustCode.Text
        ' The typed customer code gets a fixed suffix appended directly, with no separator.
        MailTXT = "Customer code: " & user & "BW15"
        ' Opening the mailto URI only hands a draft to the mail client, and the user must still
        ' send it.
        System.Diagnostics.Process.Start("mailto:unlock@vendor.example?subject=BugWin 2016 Unlock Code & Body= " & MailTXT)

    End Sub


    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        End
    End Sub
End Class
