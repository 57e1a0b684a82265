''' <summary>
''' Shows the application's title and version, both read from the assembly info when the form loads,
''' and closes on its button.
''' </summary>
Public Class frmInformacja

    Private Sub frmInformacja_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Nazwa i wersja programu
        Me.lblNazwa.Text = My.Application.Info.Title
        Me.lblWersja.Text = "Wersja " & My.Application.Info.Version.ToString

    End Sub

    Private Sub btnZamknij_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZamknij.Click

        Me.Close()

    End Sub

End Class
