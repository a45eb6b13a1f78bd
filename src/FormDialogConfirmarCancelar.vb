Imports System.Windows.Forms

''' <summary>
''' Borderless and without controls, so nothing here closes it or sets DialogResult.
''' </summary>
Public Class FormDialogConfirmarCancelar
    Public Sub New()
        ' Esta chamada é exigida pelo designer.
        InitializeComponent()
    End Sub

End Class
