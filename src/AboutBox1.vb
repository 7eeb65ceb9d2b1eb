''' <summary>
''' Fills the about dialog's caption, title and version from the running application's assembly
''' information when it loads, and closes the dialog when OK is clicked.
''' </summary>
Public Class AboutBox1

    Private Sub AboutBox1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Informazioni su " & My.Application.Info.Title
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "Versione " & My.Application.Info.Version.ToString
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub
End Class
