Public Class AdminTests
    Inherits UiTest

    Private Function OpenAdminMenu() As FormMenuAdmin
        Dim menu = SignIn("100", "1234")
        OnKeypad("9999")
        Raise(menu.lblNome, "OnDoubleClick")
        Return Open(Of FormMenuAdmin)()
    End Function

    Private Function Stock(slot As Integer) As Integer
        Dim found = Rows("view_Gest_MovimentosMaquina_StockPorPosicao", "intIdMaquina = 1 AND intSelecao = @slot", New Dictionary(Of String, Object) From {{"slot", slot}})
        Return CInt(found.Rows(0)("stockAtual"))
    End Function

    <Fact>
    Public Sub AdminMenuOpensStockManagementAndGoesBack()
        Dim admin = OpenAdminMenu()
        admin.btnVoltar.PerformClick()
        Assert.Equal("Ana Sousa", Open(Of FormMainMenu)().lblNome.Text)
        Assert.True(admin.IsDisposed)

        OnKeypad("9999")
        Raise(Open(Of FormMainMenu)().lblNome, "OnDoubleClick")
        Open(Of FormMenuAdmin)().btnGestaoStock.PerformClick()
        Dim stockForm = Open(Of FormGestaoStock)()
        Assert.Equal(4, stockForm.listViewDados.Items.Count)
        stockForm.btnVoltar.PerformClick()
        Assert.NotNull(Open(Of FormMenuAdmin)())
    End Sub

    <Fact>
    Public Sub StockManagementTakesOnlyAQuantityThatFitsAndSavesTheRowsAboveZero()
        OpenAdminMenu().btnGestaoStock.PerformClick()
        Dim stockForm = Open(Of FormGestaoStock)()
        Dim before = Enumerable.Range(1, 4).Select(AddressOf Stock).ToList()
        Dim row3 = stockForm.listViewDados.Items.Cast(Of ListViewItem)().Single(Function(item) item.Text = "3")
        Assert.Equal(before(2).ToString(), row3.SubItems(1).Text)
        Dim free = CInt(row3.SubItems(2).Text) - before(2)

        OnKeypad("3")
        Raise(stockForm.txtPosicao, "OnClick")
        Assert.Equal("3", stockForm.txtPosicao.Text)
        OnKeypad((free + 1).ToString())
        Raise(stockForm.txtQtd, "OnClick")
        Assert.False(stockForm.btnOK.Enabled)
        OnKeypad(free.ToString())
        Raise(stockForm.txtQtd, "OnClick")
        Assert.True(stockForm.btnOK.Enabled)
        stockForm.btnOK.PerformClick()
        Assert.Equal(free.ToString(), row3.SubItems(3).Text)
        Assert.Equal("", stockForm.txtPosicao.Text)

        stockForm.btnGuardarStock.PerformClick()
        Assert.Equal({before(0), before(1), before(2) + free, before(3)}, Enumerable.Range(1, 4).Select(AddressOf Stock))
        Assert.Equal((before(2) + free).ToString(), stockForm.listViewDados.Items(2).SubItems(1).Text)
        Assert.True(stockForm.listViewDados.Items.Cast(Of ListViewItem)().All(Function(item) item.SubItems(3).Text = "0"))
        Assert.True(stockForm.lblMensagem.Visible)
        Assert.True(WaitFor(Function() Not stockForm.lblMensagem.Visible, 4000))
    End Sub

    <Fact>
    Public Sub RestockingTheWholeMachineFillsEachSlotsFreeSpace()
        OpenAdminMenu().btnGestaoStock.PerformClick()
        Dim stockForm = Open(Of FormGestaoStock)()
        stockForm.listViewDados.Items(0).Selected = True
        Assert.Equal(stockForm.listViewDados.Items(0).Text, stockForm.txtPosicao.Text)
        stockForm.btnReporMaquinaCompleta.PerformClick()
        For Each item As ListViewItem In stockForm.listViewDados.Items
            Assert.Equal(CInt(item.SubItems(2).Text) - CInt(item.SubItems(1).Text), CInt(item.SubItems(3).Text))
        Next
    End Sub
End Class
