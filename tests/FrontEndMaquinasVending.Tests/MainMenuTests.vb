Imports System.IO

Public Class MainMenuTests
    Inherits UiTest

    <Fact>
    Public Sub CardsShowTodaysBalancesAndMarkAnItemWithoutStock()
        ' The code and the PIN each go through the login keypad and are confirmed with their own
        ' OK press. The checks below read card panels by child index.
        Dim menu = SignIn("100", "1234")
        Assert.Equal("Ana Sousa", menu.lblNome.Text)
        Assert.False(menu.lblAvisoLevantamento.Visible)
        Assert.Equal(4, menu.tlpStockUser.Controls.Count)
        ' Within a card, index 3 holds the stock count, which drops by one after a confirmed
        ' withdrawal. Index 8 holds the coloured figure shown beside the "/5" at index 6, and
        ' index 5 holds the item picture.
        Dim mascara = Card(menu, "Máscara FFP2")
        Assert.Equal("5", mascara.Controls(8).Text)
        Assert.Equal(Color.FromArgb(10, 175, 0), mascara.Controls(8).ForeColor)
        Assert.Equal("/5", mascara.Controls(6).Text)
        Assert.Equal("30", mascara.Controls(3).Text)
        Assert.Equal(Color.DarkOrange, Card(menu, "Óculos de Proteção").Controls(8).ForeColor)
        Assert.NotNull(DirectCast(mascara.Controls(5), PictureBox).Image)
        Dim semStock = Card(menu, "Protetores Auriculares")
        ' A card without stock shows the child at index 0 and hides the figure at index 8. A card
        ' with stock keeps index 0 hidden.
        Assert.True(semStock.Controls(0).Visible)
        Assert.False(semStock.Controls(8).Visible)
        Assert.False(mascara.Controls(0).Visible)
    End Sub

    <Fact>
    Public Sub AnEmployeeBarredTodaySeesTheWarningAndNoCards()
        Dim menu = SignIn("200", "4321")
        Assert.Equal("Rui Costa", menu.lblNome.Text)
        Assert.True(menu.lblAvisoLevantamento.Visible)
        Assert.Equal(0, menu.tlpStockUser.Controls.Count)
    End Sub

    <Fact>
    Public Sub ConfirmedWithdrawalRecordsTheMovementSendsTheSlotAndReloadsTheCards()
        Dim menu = SignIn("100", "1234")
        Dim before = CInt(Card(menu, "Luvas de Proteção").Controls(3).Text)
        Dim slot As String = Nothing
        Dim loggedOut = True
        ' The click below shows this dialog modally, so the answer has to be queued first. Its
        ' polling timer then ticks inside the dialog's own message loop.
        OnDialog(Of FormDialogConfirmarLevantarArtigo)(Sub(dialog)
                                                          slot = dialog.PosicaoValue
                                                          Assert.Equal("Luvas de Proteção", dialog.ArtigoValue)
                                                          ' The employee takes longer than the idle limit to confirm.
                                                          loggedOut = WaitFor(Function() menu.IsDisposed, 10500)
                                                          ' Confirming only after the long wait checks that an
                                                          ' open dialog holds off the idle logout, which
                                                          ' otherwise fires within about ten seconds.
                                                          dialog.btnConfirmar.PerformClick()
                                                      End Sub)
        ' Clicking the name label at index 7 also opens the confirmation, just as clicking the
        ' card panel does in the next test.
        Raise(Card(menu, "Luvas de Proteção").Controls(7), "OnClick")
        Assert.False(loggedOut)
        ' Once the dialog closes, the idle timer runs again and the cards are rebuilt, so a fresh
        ' lookup sees one fewer in stock.
        Assert.True(menu.TimerAFK.Enabled)
        Assert.Equal("1", slot)
        Assert.Equal(before - 1, CInt(Card(menu, "Luvas de Proteção").Controls(3).Text))
        Dim serialLog = Path.Combine(Run, "serial.log")
        ' The slot reaches the serial log asynchronously, so the test polls for up to three
        ' seconds for a line that is exactly "1".
        Assert.True(WaitFor(Function() File.ReadAllLines(serialLog).Contains("1"), 3000))
    End Sub

    <Fact>
    Public Sub CancelledWithdrawalAndATapOnAnUnavailableItemChangeNothing()
        Dim menu = SignIn("100", "1234")
        Dim before = Card(menu, "Máscara FFP2").Controls(3).Text
        ' Cancelling must leave the stock figure unchanged. Here the card panel itself is clicked
        ' rather than one of its children.
        OnDialog(Of FormDialogConfirmarLevantarArtigo)(Sub(dialog) dialog.btnCancelar.PerformClick())
        Raise(Card(menu, "Máscara FFP2"), "OnClick")
        Assert.Equal(before, Card(menu, "Máscara FFP2").Controls(3).Text)

        Dim opened = False
        OnDialog(Of FormDialogConfirmarLevantarArtigo)(Sub(dialog)
                                                          opened = True
                                                          dialog.btnCancelar.PerformClick()
                                                      End Sub)
        ' A tap on the picture of an out-of-stock card must not open the dialog. The half second
        ' of polling is the window in which the queued answer would have run.
        Raise(Card(menu, "Protetores Auriculares").Controls(5), "OnClick")
        Assert.False(WaitFor(Function() opened, 500))
    End Sub

    <Fact>
    Public Sub LogoutClearsTheSessionAndOpensANewSignIn()
        Dim menu = SignIn("100", "1234")
        ' Logging out resets the session id to zero and the name to empty, disposes the menu and
        ' leaves a visible login form.
        menu.SimpleButton1.PerformClick()
        Assert.Equal(0, GlobalVariables.userId)
        Assert.Equal("", GlobalVariables.userName)
        Assert.True(menu.IsDisposed)
        Assert.NotNull(Open(Of frmLogin)())
    End Sub

    <Fact>
    Public Sub IdleForFiveToTenSecondsLogsOut()
        Dim menu = SignIn("100", "1234")
        ' The two waits bound the idle logout: it has not happened by 4.5 seconds after sign-in,
        ' but it has by 10.5 seconds.
        Assert.False(WaitFor(Function() menu.IsDisposed, 4500))
        Assert.True(WaitFor(Function() menu.IsDisposed, 6000))
        Assert.Equal(0, GlobalVariables.userId)
        Assert.NotNull(Open(Of frmLogin)())
    End Sub

    <Fact>
    Public Sub AdminCodeOpensTheAdminMenuAndAWrongOneOrCancelStays()
        Dim menu = SignIn("100", "1234")
        ' A wrong code confirmed with OK keeps the main menu open and its idle timer running.
        OnKeypad("123")
        Raise(menu.lblNome, "OnDoubleClick")
        Assert.Null(Open(Of FormMenuAdmin)())
        Assert.True(menu.TimerAFK.Enabled)

        ' Even the accepted code is ignored when the keypad is cancelled instead of confirmed.
        OnDialog(Of FormTecladoNumerico)(Sub(keypad)
                                             Press(keypad, "9999")
                                             keypad.btnCancelar.PerformClick()
                                         End Sub)
        Raise(menu.lblNome, "OnDoubleClick")
        Assert.Null(Open(Of FormMenuAdmin)())
        Assert.True(menu.TimerAFK.Enabled)

        ' An empty entry confirmed with OK is refused as well.
        OnKeypad("")
        Raise(menu.lblNome, "OnDoubleClick")
        Assert.Null(Open(Of FormMenuAdmin)())
        Assert.True(menu.TimerAFK.Enabled)

        ' Only 9999 confirmed with OK opens the admin menu, and the main menu is disposed on the
        ' way.
        OnKeypad("9999")
        Raise(menu.lblNome, "OnDoubleClick")
        Assert.NotNull(Open(Of FormMenuAdmin)())
        Assert.True(menu.IsDisposed)
    End Sub
End Class
