''' <summary>
''' Numeric keypad dialog: the digits go into txtInput, OK returns DialogResult.OK and Cancelar
''' DialogResult.Cancel. Callers read txtInput.Text after OK.
''' </summary>
Public Class FormTecladoNumerico
    Public Sub Button_Click(sender As Object, e As EventArgs) Handles btn00.Click, btn09.Click, btn08.Click, btn07.Click, btn06.Click, btn05.Click, btn04.Click, btn03.Click, btn02.Click, btn01.Click
        Dim clickedButton As DevExpress.XtraEditors.SimpleButton = TryCast(sender, DevExpress.XtraEditors.SimpleButton)
        txtInput.Text += clickedButton.Text
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If txtInput.Text <> "" Then
            txtInput.Text = txtInput.Text.Remove(txtInput.Text.Length - 1)
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
