''' <summary>
''' Admin menu, opened from FormMainMenu with the admin code and from FormGestaoStock's Voltar.
''' </summary>
Public Class FormMenuAdmin
    Private Sub btnGestaoStock_Click(sender As Object, e As EventArgs) Handles btnGestaoStock.Click
        Dim formStock As New FormGestaoStock()
        formStock.Show()
        Me.Close()
    End Sub

    Private Sub btnVoltar_Click(sender As Object, e As EventArgs) Handles btnVoltar.Click
        Dim objMenu As New FormMainMenu()
        objMenu.Show()
        Me.Close()
    End Sub
End Class
