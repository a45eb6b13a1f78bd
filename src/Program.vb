''' <summary>
''' Starts the application on frmLogin, the first screen every logout and failed PIN returns to.
''' </summary>
Public Class Program
    <STAThread>
    Public Shared Sub Main()
        Application.EnableVisualStyles()
        Dim login As New frmLogin()
        Try
            Application.Run(login)
        Catch ex As ObjectDisposedException When login.IsDisposed
            ' frmLogin closed itself while loading, to hand over to the update's installer.
        End Try
    End Sub
End Class
