Imports System.IO

Public Class LoginTests
    Inherits UiTest

    <Fact>
    Public Sub StartReadsTheSettingsAndTheKeypadFillsCodeThenPin()
        Dim login As New frmLogin()
        login.Show()
        Assert.Equal(1, GlobalVariables._idMaquina)
        Assert.Equal("127.0.0.1", GlobalVariables.IpImagem)
        Assert.Equal(Path.Combine(Run, "ttyMaquina"), GlobalVariables.portaCOM)
        Press(login, "100")
        Assert.Equal("100", login.txtUserPin.Text)
        login.btnOK.PerformClick()
        Press(login, "2")
        Assert.Equal("2", login.txtUserPass.Text)
        Assert.Equal("100", login.txtUserPin.Text)

        ' With no answer from the update server, the start still reads the settings.
        Dim served = Path.Combine(Run, "www", "app", "Public", "Update.txt")
        File.Move(served, served & ".off")
        GlobalVariables.IpImagem = Nothing
        Try
            Dim offline As New frmLogin()
            offline.Show()
            Assert.True(offline.Visible)
            Assert.Equal("127.0.0.1", GlobalVariables.IpImagem)
        Finally
            File.Move(served & ".off", served)
        End Try
    End Sub

    <Fact>
    Public Sub UpdateCheckPromptsOnlyForANewerVersionAndYesStartsTheInstaller()
        Dim served = Path.Combine(Run, "www", "app", "Public", "Update.txt")
        Dim answers As New List(Of DialogResult)
        Dim answer = Sub(box As Form)
                         box.DialogResult = answers(0)
                         answers.RemoveAt(0)
                     End Sub
        OnDialog(answer, "MessageBoxForm")
        Dim current As New frmLogin()
        current.Show()
        Assert.True(current.Visible)

        File.WriteAllText(served, "2.1.0")
        Try
            answers.Add(DialogResult.No)
            Dim declined As New frmLogin()
            declined.Show()
            Assert.Empty(answers)
            Assert.True(declined.Visible)

            File.Delete("ValdevioCyriNiaSetup.msi")
            answers.Add(DialogResult.Yes)
            OnDialog(answer, "MessageBoxForm")
            Dim accepted As New frmLogin()
            ' The form closes while it loads, so showing it can't finish.
            Record.Exception(Sub() accepted.Show())
            Assert.Empty(answers)
            Assert.True(File.Exists("ValdevioCyriNiaSetup.msi"))
            Dim installerLog = Path.Combine(Run, "msiexec.log")
            Assert.True(WaitFor(Function() File.Exists(installerLog), 5000))
            Assert.Contains("/i ValdevioCyriNiaSetup.msi", File.ReadAllText(installerLog))
            Assert.True(accepted.IsDisposed)
        Finally
            File.WriteAllText(served, "2.0.0")
        End Try
    End Sub

    <Fact>
    Public Sub SignInOpensTheMainMenuAndAWrongPairClearsBothFields()
        Dim login As New frmLogin()
        login.Show()
        Press(login, "100")
        login.btnOK.PerformClick()
        Press(login, "9999")
        login.btnOK.PerformClick()
        Assert.Equal("", login.txtUserPin.Text)
        Assert.Equal("", login.txtUserPass.Text)
        Assert.Equal(0, GlobalVariables.userId)
        Press(login, "1")
        Assert.Equal("1", login.txtUserPin.Text)

        Press(login, "00")
        login.btnOK.PerformClick()
        Press(login, "1234")
        login.btnOK.PerformClick()
        Assert.NotNull(Open(Of FormMainMenu)())
        Assert.False(login.Visible)
        Assert.Equal("Ana Sousa", GlobalVariables.userName)
    End Sub

    <Fact>
    Public Sub DeleteStepsBackFromThePinIntoTheCodeAndResetClearsAll()
        Dim login As New frmLogin()
        login.Show()
        Press(login, "12")
        login.btnOK.PerformClick()
        Press(login, "7")
        login.btnDelete.PerformClick()
        Assert.Equal("", login.txtUserPass.Text)
        login.btnDelete.PerformClick()
        Assert.Equal("1", login.txtUserPin.Text)
        Press(login, "5")
        Assert.Equal("15", login.txtUserPin.Text)
        login.btnReset.PerformClick()
        Assert.Equal("", login.txtUserPin.Text)
        login.btnDelete.PerformClick()
        Assert.Equal("", login.txtUserPin.Text)
    End Sub

    <Fact>
    Public Sub SecondStepPinChecksOnTheFourthDigit()
        Dim lit = ColorTranslator.FromHtml("#0088D0")
        Dim stepTwo As New FormUserLoginStep2("100")
        stepTwo.Show()
        stepTwo.btnDelete.PerformClick()
        Assert.NotEqual(lit, stepTwo.lblPinOne.ForeColor)
        Press(stepTwo, "123")
        Assert.Equal(lit, stepTwo.lblPinThree.ForeColor)
        Assert.NotEqual(lit, stepTwo.lblPinFour.ForeColor)
        Assert.Null(Open(Of FormMainMenu)())
        Press(stepTwo, "4")
        Assert.NotNull(Open(Of FormMainMenu)())
        Assert.False(stepTwo.Visible)

        Dim wrong As New FormUserLoginStep2("100")
        wrong.Show()
        Press(wrong, "99")
        wrong.btnReset.PerformClick()
        Assert.NotEqual(lit, wrong.lblPinOne.ForeColor)
        Press(wrong, "9999")
        Assert.False(wrong.Visible)
        Assert.NotNull(Open(Of frmLogin)())
    End Sub
End Class
