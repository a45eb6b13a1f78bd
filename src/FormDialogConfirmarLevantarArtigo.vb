' Shows an article and a position set by the caller, then reports the user's choice through
' DialogResult: OK from the confirm button, Cancel from the cancel button.
Imports System.Windows.Forms

Public Class FormDialogConfirmarLevantarArtigo
    Public Sub New()
        InitializeComponent()
    End Sub


    Private Sub FormDialogConfirmarLevantarArtigo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Stored only in the label's Text, so it reads back whatever the label shows.
    ''' </summary>
    Public Property ArtigoValue As String
        Set(value As String)
            lblArtigo_Edit.Text = value
        End Set
        Get
            Return lblArtigo_Edit.Text
        End Get
    End Property


    Public Property PosicaoValue As String
        Set(value As String)
            lblPosicao_Edit.Text = value
        End Set
        Get
            Return lblPosicao_Edit.Text
        End Get
    End Property


    Private Sub btnConfirmar_Click(sender As Object, e As EventArgs) Handles btnConfirmar.Click
        ' A caller using ShowDialog reads this result back after Close.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
