''' <summary>
''' Message window whose Komunikat property is the label's text itself, with no backing field; the
''' button just closes it.
''' </summary>
Public Class frmKomunikat

    Public Property Komunikat() As String
        Get
            Return Me.lblKomunikat.Text
        End Get
        Set(ByVal value As String)
            Me.lblKomunikat.Text = value
        End Set
    End Property

    Public Property Uruchom() As String

    Private Sub btnZamknij_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZamknij.Click

        Me.Close()

    End Sub

End Class
