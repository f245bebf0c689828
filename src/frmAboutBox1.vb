''' <summary>
''' The program's name and version, from the assembly information.
''' </summary>
Public Class frmAboutBox1

    Private Sub frmAboutBox1_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "About " & My.Application.Info.Title
        lblProductName.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
    End Sub
End Class
