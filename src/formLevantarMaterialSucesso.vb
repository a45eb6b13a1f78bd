''' <summary>
''' Shown by FormLevantarMaterial after OK; Voltar returns to FormMainMenu.
''' </summary>
Public Class formLevantarMaterialSucesso
    Private Sub btnVoltar_Click(sender As Object, e As EventArgs) Handles btnVoltar.Click
        Dim objMenu As New FormMainMenu()
        objMenu.Show()
        Me.Close()
    End Sub
End Class
