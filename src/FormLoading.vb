''' <summary>
''' Progress window that FormMainMenu shows while it builds the item cards.
''' </summary>
Public Class FormLoading
    ''' <summary>
    ''' Shows percent (0 to 100) on the bar and repaints at once.
    ''' </summary>
    Public Sub UpdateProgressBar(percent As Integer)
        pbLoading.Value = percent
        pbLoading.Refresh()
    End Sub
End Class
