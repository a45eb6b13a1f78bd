Imports System.IO
Imports System.IO.Ports
Imports System.Net
Imports System.IO.Compression

Public Class frmLogin
    ''' <summary>
    ''' Digit buffer shared by the PIN and password steps; each keypad press appends to it, and the
    ''' step switches in btnOK_Click, btnDelete_Click and btnReset_Click reset or reload it.
    ''' </summary>
    Dim codUser As String = ""
    ''' <summary>
    ''' True while digits go to txtUserPin, False once OK has moved entry on to txtUserPass.
    ''' </summary>
    Dim isUserPinEntry As Boolean = True


    ''' <summary>
    ''' Any version text not containing "2.0.0" counts as an update; the download in the next line
    ''' is outside the Try, so a WebException reaches frmLogin_Load, while failures after the user
    ''' says Yes are swallowed by the empty Catch.
    ''' </summary>
    Public Sub CheckForUpdate()

        Using updateClient As WebClient = New WebClient, downloadClient As WebClient = New WebClient


        Dim versione As String = updateClient.DownloadString("http://updates.vendor.example/app/Public/Update.txt")
        If Not versione.Contains("2.0.0") Then
            If MessageBox.Show("New update available ! Do you want to install it ?", "VALDEVIO - CyriNia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try

                    ' A leftover installer is removed first so that the one unpacked from the new
                    ' archive is the one msiexec runs.
                    If File.Exists(".\ValdevioCyriNiaSetup.msi") Then
                        File.Delete(".\ValdevioCyriNiaSetup.msi")
                    End If


                    downloadClient.DownloadFile("http://updates.vendor.example/app/Public/ValdevioCyriNiaSetup.zip", "ValdevioCyriNiaSetup.zip")

                    Dim zipPath As String = ".\ValdevioCyriNiaSetup.zip"
                    Dim extractPath As String = ".\"
                    ZipFile.ExtractToDirectory(zipPath, extractPath)

                    Dim installerProcess As Process = New Process
                    installerProcess.StartInfo.FileName = "msiexec"
                    installerProcess.StartInfo.Arguments = "/i ValdevioCyriNiaSetup.msi"
                    ' The form closes before msiexec starts.
                    Me.Close()
                    installerProcess.Start()
                Catch ex As Exception

                End Try
            End If
        End If
        End Using

    End Sub

    ''' <summary>
    ''' Images are keyed by bare file name, so two paths ending in the same name give the same key.
    ''' </summary>
    Private Sub LoadImagesIntoCache(ByVal folderPath As String)
        Dim files As String() = Directory.GetFiles(folderPath)
        For Each imageFile As String In files
            Dim filePath As String = Path.GetFileName(imageFile)
            Dim img As Image = Image.FromFile(imageFile)
            ImageCache.AddToCache(filePath, img)
        Next
    End Sub

    Private Sub frmLogin_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Without an answer from the update server, the machine starts on the version it has.
        Try
            CheckForUpdate()
        Catch ex As WebException
        End Try
        txtUserPin.Focus()

        Dim idMaquinaStr As String = ConnectionHelper.GetRegistryValue("SOFTWARE\\CybeZo\\Valdevio", "IdMaquina")
        ' CInt needs the registry value to be numeric text.
        GlobalVariables._idMaquina = CInt(idMaquinaStr)

        Dim IpImagemStr As String = ConnectionHelper.GetRegistryValue("SOFTWARE\\CybeZo\\Valdevio", "IpImagem")
        GlobalVariables.IpImagem = IpImagemStr

        Dim portaComStr As String = ConnectionHelper.GetRegistryValue("SOFTWARE\\CybeZo\\Valdevio", "portaCOM")
        GlobalVariables.portaCOM = portaComStr




        'Abrir a porta serial
        If GlobalVariables.isStart Then
            ' Cleared before opening, so later loads of this form skip reopening the serial port
            ' (9600 baud, 8 data bits, no parity, one stop bit).
            GlobalVariables.isStart = False
            Dim portName As String = portaComStr
            Dim baudRate As Integer = 9600
            Dim dataBits As Integer = 8
            Dim serialParity As Parity = Parity.None
            Dim serialStopBits As StopBits = StopBits.One

            If MaqComunicacao.OpenSerialPort(portName, baudRate, dataBits, serialParity, serialStopBits) Then

            End If
        End If

    End Sub
    Public Sub Button_Click(sender As Object, e As EventArgs) Handles btn00.Click, btn09.Click, btn08.Click, btn07.Click, btn06.Click, btn05.Click, btn04.Click, btn03.Click, btn02.Click, btn01.Click

        Dim clickedButton As DevExpress.XtraEditors.SimpleButton = TryCast(sender, DevExpress.XtraEditors.SimpleButton)
        Dim buttonValue As String = clickedButton.[Text]
        ' Digits accumulate as text: pressing 1, 0, 4 gives "104", shown in whichever box
        ' isUserPinEntry selects.
        codUser += buttonValue
        StoreValueAndChangeLabelColors(codUser)
    End Sub
    Private Sub StoreValueAndChangeLabelColors(ByVal value As String)
        If isUserPinEntry Then
            txtUserPin.Text = value
        Else
            txtUserPass.Text = value
        End If

    End Sub
    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Try
            ' Deleting on an empty password steps back to the PIN: with PIN "12", the buffer is
            ' reloaded to "12" and trimmed to "1".
            If Not isUserPinEntry And txtUserPass.Text = "" Then
                isUserPinEntry = True
                codUser = txtUserPin.Text
            End If

            ' On an empty buffer Remove(-1) throws, and the empty Catch makes the press do
            ' nothing.
            codUser = codUser.Remove(codUser.Length - 1)
            StoreValueAndChangeLabelColors(codUser)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        txtUserPin.Text = ""
        txtUserPass.Text = ""
        codUser = ""
        isUserPinEntry = True
        StoreValueAndChangeLabelColors(codUser)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' The first OK only moves entry to the password box and clears the buffer, so txtUserPass
        ' is normally still empty at the check below.
        If isUserPinEntry Then
            txtUserPass.Focus()
            isUserPinEntry = False
            codUser = ""
        End If

        If txtUserPass.Text <> "" And txtUserPin.Text <> "" Then
            Dim logFunctions As LoginFunctions = New LoginFunctions
            ' Convert.ToInt32 drops leading zeros, so PIN "0042" is checked as 42.
            Dim logStatus As Boolean = logFunctions.checkLoginCredentials(Convert.ToInt32(txtUserPin.Text), Convert.ToInt32(txtUserPass.Text))
            If logStatus Then

                Dim form_main As FormMainMenu = New FormMainMenu
                form_main.Show()
                ' The login form is hidden rather than closed.
                Me.Hide()

            Else
                ' A rejected login clears both boxes and returns entry to the PIN step.
                txtUserPin.Text = ""
                txtUserPass.Text = ""
                isUserPinEntry = True
                codUser = ""
            End If

        End If


    End Sub
End Class
