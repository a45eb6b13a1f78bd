''' <summary>
''' Builds a two-character code from keypad buttons. Each press appends the button's text to a
''' shared code string, and the first and second characters are shown in their own text boxes. OK is
''' enabled only once both are present. Reset clears the code, the boxes and OK. OK opens an error
''' form for "00" and a success form otherwise, then closes this form. Sair reopens the main menu
''' and closes this form.
''' </summary>
Public Class FormLevantarMaterial
    Dim codMaterial As String = ""

    Private Sub FormLevantarMaterial_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Public Sub Button_Click(sender As Object, e As EventArgs) Handles btn01.Click, btn00.Click, btn02.Click, btn03.Click, btn04.Click, btn05.Click, btn06.Click, btn07.Click, btn08.Click, btn09.Click
        Dim btn As DevExpress.XtraEditors.SimpleButton = TryCast(sender, DevExpress.XtraEditors.SimpleButton)
        Dim value As String = btn.Text
        ' Once the code holds two characters, further presses are ignored until reset. For
        ' example, pressing 4 then 7 gives "47", and a third press changes nothing.
        If codMaterial.Length < 2 Then
            codMaterial += value
            StoreValueAndChangeLabelColors(codMaterial)
        End If
    End Sub

    Private Sub StoreValueAndChangeLabelColors(value As String)
        Dim codigo As String = value.Trim()
        If codigo.Length >= 1 Then
            txtNum01.Text = codigo(0)
        Else
        End If
        If codigo.Length >= 2 Then
            txtNum02.Text = codigo(1)
            btnOK.Enabled = True
        Else
            btnOK.Enabled = False
        End If
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        txtNum01.Text = ""
        txtNum02.Text = ""
        codMaterial = ""
        btnOK.Enabled = False
    End Sub

    Private Sub btnSair_Click(sender As Object, e As EventArgs) Handles btnSair.Click
        Dim objMenu As New FormMainMenu()
        objMenu.Show()
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        If codMaterial = "00" Then
            Dim objErro As New FormLevantarMaterialErro()
            objErro.Show()
            Me.Close()
        Else
            'Abre o formLevantarMaterialSucesso
            Dim formSucesso As New formLevantarMaterialSucesso()
            formSucesso.Show()
            Me.Close()
        End If
    End Sub
End Class
