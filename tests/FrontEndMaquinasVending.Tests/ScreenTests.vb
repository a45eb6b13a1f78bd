Imports System.IO

Public Class ScreenTests
    Inherits UiTest

    <Fact>
    Public Sub MaterialCodeNeedsTwoDigitsAndZeroZeroIsTheError()
        Dim levantar As New FormLevantarMaterial()
        levantar.Show()
        ' One digit fills only the first box, so OK stays disabled until both boxes hold a digit.
        Press(levantar, "4")
        Assert.False(levantar.btnOK.Enabled)
        ' After 4 and 2 fill the two boxes the 7 is dropped, so txtNum02 keeps 2.
        Press(levantar, "27")
        Assert.True(levantar.btnOK.Enabled)
        Assert.Equal("2", levantar.txtNum02.Text)
        levantar.btnReset.PerformClick()
        Assert.False(levantar.btnOK.Enabled)
        Assert.Equal("", levantar.txtNum01.Text)
        ' The code 00 leads to the error screen. Any other two-digit code, such as 42 below, shows
        ' the success screen and disposes the entry form.
        Press(levantar, "00")
        levantar.btnOK.PerformClick()
        Assert.NotNull(Open(Of FormLevantarMaterialErro)())

        Dim outro As New FormLevantarMaterial()
        outro.Show()
        Press(outro, "42")
        outro.btnOK.PerformClick()
        Assert.NotNull(Open(Of formLevantarMaterialSucesso)())
        Assert.True(outro.IsDisposed)
    End Sub

    <Fact>
    Public Sub MaterialScreensGoBackToTheMainMenu()
        ' Checking the credentials directly fills the session, so the main menu that Sair opens
        ' shows the signed-in user's name.
        Assert.True(New LoginFunctions().checkLoginCredentials(100, 1234))
        Dim levantar As New FormLevantarMaterial()
        levantar.Show()
        levantar.btnSair.PerformClick()
        Assert.Equal("Ana Sousa", Open(Of FormMainMenu)().lblNome.Text)

        Dim sucesso As New formLevantarMaterialSucesso()
        sucesso.Show()
        sucesso.btnVoltar.PerformClick()
        Assert.True(sucesso.IsDisposed)
        ' Voltar on the success screen opens another main menu instead of reusing the one from
        ' Sair, which is why there are two.
        Assert.Equal(2, Application.OpenForms.OfType(Of FormMainMenu)().Count())
    End Sub

    <Fact>
    Public Sub SizePickerReturnsTheClickedSizeOrMinusOne()
        Dim sizes As New DataTable()
        sizes.Columns.Add("strTamanho")
        sizes.Columns.Add("intIdTamanho", GetType(Integer))
        sizes.Rows.Add("M", 7)
        sizes.Rows.Add("L", 8)
        Dim picker As New frmTamanhos(sizes)
        picker.Show()
        Assert.Equal({"M", "L"}, picker.flpTamanhos.Controls.Cast(Of Control)().Select(Function(b) b.Text))
        ' Buttons follow the table's row order. Clicking the second returns its intIdTamanho, 8,
        ' and closes the picker.
        DirectCast(picker.flpTamanhos.Controls(1), Button).PerformClick()
        Assert.Equal(8, picker.GetSelectedID())
        Assert.True(picker.IsDisposed)

        Dim cancelled As New frmTamanhos(sizes)
        cancelled.Show()
        ' Cancel closes without a choice, so the result stays -1.
        cancelled.btnCancelar.PerformClick()
        Assert.Equal(-1, cancelled.GetSelectedID())
    End Sub

    <Fact>
    Public Sub EmptyDialogOpensBorderless()
        Dim dialog As New FormDialogConfirmarCancelar()
        dialog.Show()
        Assert.True(dialog.Visible)
        Assert.Equal(FormBorderStyle.None, dialog.FormBorderStyle)
        Assert.Empty(dialog.Controls)
    End Sub

    <Fact>
    Public Sub ImagesComeFromTheImageServerAndGetImageKeepsWhatItDownloaded()
        Dim url = "http://127.0.0.1:3000/api/images/"
        ' A file the server does not have yields Nothing rather than an exception.
        Assert.Equal(New Size(128, 128), ImageCache.GetImageFromUrl(url & "luvas.png").Size)
        Assert.Null(ImageCache.GetImageFromUrl(url & "nenhuma.png"))

        Dim served = Path.Combine(Run, "www", "api", "images", "cache.png")
        File.Copy(Path.Combine(Run, "www", "api", "images", "oculos.png"), served)
        ' GetImage keeps what it first downloaded: after the served file is deleted, the same
        ' Image instance still comes back.
        Dim first = ImageCache.GetImage(url & "cache.png")
        File.Delete(served)
        Assert.Same(first, ImageCache.GetImage(url & "cache.png"))

        Dim added As New Bitmap(2, 2)
        ' An entry placed with AddToCache is returned by GetImage under its key as the same
        ' object.
        ImageCache.AddToCache("added.png", added)
        Assert.Same(added, ImageCache.GetImage("added.png"))
    End Sub
End Class
