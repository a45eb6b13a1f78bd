''' <summary>
''' Shows one card per row returned by getArtigosUtilizador, acts on clicks on available cards, and
''' logs the user out after inactivity. On load, criarNovoPainel copies the template Panel1 for each
''' row, fills it in and stacks it in tlpStockUser. Every card and each of its children send clicks
''' to CommonClickLogic. After a confirmed dialog, CommonClickLogic calls retirarArtigoMaquina, then
''' clears the whole list and rebuilds it from fresh data. lastActivityTime is the shared clock:
''' clicks and dialog closes reset it, TimerAFK_Tick reads it, and the timer is stopped while a
''' modal dialog is open.
''' </summary>
Public Class FormMainMenu

    Dim progressValue As Integer = 0
    Private WithEvents gifTimer As New Timer()
    Private Sub ShowGifAndHide()

    End Sub
    ''' <summary>
    ''' Reset by card clicks and after each dialog closes; TimerAFK_Tick logs out once more than
    ''' 5000 ms have passed since this value.
    ''' </summary>
    Private lastActivityTime As DateTime = DateTime.Now

    Private Sub gifTimer_Tick(sender As Object, e As EventArgs) Handles gifTimer.Tick

    End Sub

    ''' <summary>
    ''' Copies only what a card needs: text, font and colour for labels, and size and location for
    ''' every control. A PictureBox comes back empty, and any other type becomes a bare Control, so
    ''' casts to its original type fail on the copy.
    ''' </summary>
    Private Function CloneControl(control As Control) As Control
        Dim clone As Control

        If TypeOf control Is Label Then
            Dim labelControl = DirectCast(control, Label)
            Dim cloneLabel As New Label()

            ' Clone relevant Label properties
            cloneLabel.Text = labelControl.Text
            cloneLabel.Font = labelControl.Font
            cloneLabel.ForeColor = labelControl.ForeColor

            clone = cloneLabel
        ElseIf TypeOf control Is PictureBox Then
            Dim clonePicBox As New PictureBox()

            clone = clonePicBox
        Else
            ' For other control types, just create a new instance
            clone = New Control()
        End If

        ' Clone common properties
        clone.Size = control.Size
        clone.Location = control.Location

        Return clone
    End Function

    Private Function CreatePanelClone(panel As Panel) As Panel
        Dim clone As New Panel()
        clone.BackColor = panel.BackColor
        clone.Size = panel.Size

        ' Children are added in the template's order, so the index positions that criarNovoPainel
        ' and CommonClickLogic rely on stay the same as in Panel1.
        For Each control As Control In panel.Controls
            Dim clonedControl = CloneControl(control)
            clone.Controls.Add(clonedControl)
        Next

        Return clone
    End Function

    Private Sub btnLevantarMaterial_Click(sender As Object, e As EventArgs)
        Dim formLevantar As New FormLevantarMaterial
        formLevantar.Show()
        Me.Close()
    End Sub
    ''' <summary>
    ''' Stops the idle timer before closing so a pending tick cannot start a second login form.
    ''' </summary>
    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        lastActivityTime = DateTime.Now
        TimerAFK.Stop()
        GlobalVariables.ClearAllVariables()
        Dim formLogin As New frmLogin
        formLogin.Show()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Maps the remaining quantity to a colour: 2 or 3 gives orange, 1 gives red, and every other
    ''' value, including 0 and anything above 3, gives green (10,175,0).
    ''' </summary>
    Public Function GetColorBasedOnValue(value As Integer) As Color
        If value = 3 OrElse value = 2 Then
            Return Color.DarkOrange
        ElseIf value = 1 Then
            Return Color.Red
        Else
            Return Color.FromArgb(10, 175, 0)
        End If
    End Function
    Private Sub criarNovoPainel(nome As String, qtdDisponivel As Integer, qtdTotal As Integer, saldoMes As Integer, imagem As String, idArtigo As Integer, isIndisponivel As Boolean)
        Dim clonedPanel As Panel = CreatePanelClone(Panel1)


        ' These casts fix the layout Panel1 must keep: labels at indices 0–4 and 6–8 and a
        ' PictureBox at index 5. Reordering the template's controls makes these casts throw.
        Dim nomeLabel As Label = DirectCast(clonedPanel.Controls(7), Label)
        Dim qtdDisponivelLabel As Label = DirectCast(clonedPanel.Controls(8), Label)
        Dim qtdTotalLabel As Label = DirectCast(clonedPanel.Controls(6), Label)
        Dim saldoMesLabel As Label = DirectCast(clonedPanel.Controls(3), Label)
        Dim labelIndisponivel As Label = DirectCast(clonedPanel.Controls(0), Label)
        Dim imagemBox As PictureBox = DirectCast(clonedPanel.Controls(5), PictureBox)
        Dim tituloSaldoMesLabel As Label = DirectCast(clonedPanel.Controls(2), Label)
        Dim tituloQtdDiaLabel As Label = DirectCast(clonedPanel.Controls(4), Label)
        Dim hiddenLabel As Label = DirectCast(clonedPanel.Controls(1), Label)
        ' The id is stored as label text and converted back to Integer in CommonClickLogic, which
        ' is how a click finds its article.
        hiddenLabel.Text = idArtigo
        hiddenLabel.Visible = False

        Try
            Dim urlImagem As String = "http://" & GlobalVariables.IpImagem & ":3000/api/images/" & imagem

            ' If the image request throws, the fallback file is loaded instead. If that also
            ' throws, the outer catch leaves the box without an image and the card is still built.
            Try
                ' Sends a request to the server for the image
                Dim sysImagem As Image = ImageCache.GetImageFromUrl(urlImagem)
                imagemBox.Image = sysImagem

            Catch ex As Exception

                Dim defaultImagePath As String = "D:\Imagens\artigos\no-image.png"

                imagemBox.Image = System.Drawing.Image.FromFile(defaultImagePath)


            End Try
        Catch ex As Exception

        End Try

        imagemBox.SizeMode = PictureBoxSizeMode.Zoom

        labelIndisponivel.Visible = False

        nomeLabel.Text = nome
        qtdDisponivelLabel.Text = qtdDisponivel
        qtdDisponivelLabel.ForeColor = GetColorBasedOnValue(qtdDisponivel)
        qtdTotalLabel.Text = "/" & qtdTotal
        saldoMesLabel.Text = saldoMes

        qtdDisponivelLabel.TextAlign = ContentAlignment.MiddleRight


        ' Unavailable cards show only the unavailable label. CommonClickLogic tests that label's
        ' visibility to ignore clicks on them.
        If isIndisponivel Then
            labelIndisponivel.Visible = True
            qtdDisponivelLabel.Visible = False
            qtdTotalLabel.Visible = False
            saldoMesLabel.Visible = False
            tituloSaldoMesLabel.Visible = False
            tituloQtdDiaLabel.Visible = False
        End If


        ' Each card adds one AutoSize row style and one to RowCount. The clearing loop in
        ' CommonClickLogic undoes both for each control it removes.
        tlpStockUser.RowStyles.Insert(0, New RowStyle(SizeType.AutoSize))
        tlpStockUser.Controls.Add(clonedPanel, 0, 0)
        tlpStockUser.RowCount += 1


        tlpStockUser.AutoScroll = True
        tlpStockUser.HorizontalScroll.Visible = False
        tlpStockUser.HorizontalScroll.Maximum = 0


        ' Children get ChildClickEventHandler and the panel itself gets PanelClickEventHandler, so
        ' a click anywhere on the card reaches CommonClickLogic.
        AddClickEventToControls(clonedPanel)
        AddHandler clonedPanel.Click, AddressOf PanelClickEventHandler
    End Sub
    Private Sub PanelClickEventHandler(sender As Object, e As EventArgs)
        lastActivityTime = DateTime.Now ' Updates the timer with the click time
        CommonClickLogic(sender)
    End Sub
    ''' <summary>
    ''' Recurses so that controls nested at any depth also receive the click handler.
    ''' </summary>
    Private Sub AddClickEventToControls(parentControl As Control)

        For Each childControl As Control In parentControl.Controls
            AddHandler childControl.Click, AddressOf ChildClickEventHandler
            If childControl.HasChildren Then

                AddClickEventToControls(childControl)
            End If
        Next
    End Sub
    Private Sub ChildClickEventHandler(sender As Object, e As EventArgs)
        lastActivityTime = DateTime.Now
        CommonClickLogic(sender)

    End Sub
    Private Sub CommonClickLogic(control As Object)
        lastActivityTime = DateTime.Now
        Dim panel As Panel
        Dim nomeLabel As Label
        Dim idLabel As Label
        Dim indisponivelLabel As Label
        Dim nomeString As String
        Dim idInt As Integer


        ' Resolves the card from whichever control was clicked: a label or picture goes through
        ' Parent, and anything else is assumed to be the panel itself.
        If TypeOf control Is Label Then
            Dim label As Label = DirectCast(control, Label)
            panel = DirectCast(label.Parent, Panel)
        ElseIf TypeOf control Is PictureBox Then
            Dim imagem As PictureBox = DirectCast(control, PictureBox)
            panel = DirectCast(imagem.Parent, Panel)
        Else
            panel = DirectCast(control, Panel)
        End If

        nomeLabel = DirectCast(panel.Controls(7), Label)
        idLabel = DirectCast(panel.Controls(1), Label)
        indisponivelLabel = DirectCast(panel.Controls(0), Label)

        nomeString = nomeLabel.Text
        idInt = idLabel.Text

        If indisponivelLabel.Visible = True Then

        Else
            Dim MainMenuFunctionsClass As New MainMenuFunctions

            Dim posicaoArtigo As DataTable = MainMenuFunctionsClass.checkPosicaoArtigoDisponivel(idInt)
            Dim intPosicao As Integer = 0
            ' With no matching row, the position stays 0 and is still passed to the dialog.
            If posicaoArtigo.Rows.Count > 0 Then
                intPosicao = posicaoArtigo(0)("intSelecao")
            End If
            Using formDialogconfirmar As New FormDialogConfirmarLevantarArtigo
                formDialogconfirmar.ArtigoValue = nomeString
                formDialogconfirmar.PosicaoValue = intPosicao

                Dim resultconfirmar As DialogResult

                ' As with the admin keypad, no idle logout while the dialog asks.
                TimerAFK.Stop()
                resultconfirmar = formDialogconfirmar.ShowDialog
                lastActivityTime = DateTime.Now
                TimerAFK.Start()
                If resultconfirmar = DialogResult.OK Then


                    MainMenuFunctionsClass.retirarArtigoMaquina(intPosicao, idInt)
                    ' Walks backwards so each removal does not shift the indices still to visit.
                    ' The clicked card is disposed here as well, so nothing after this loop may
                    ' touch panel or its labels.
                    For i As Integer = tlpStockUser.Controls.Count - 1 To 0 Step -1
                        Dim ctrl As Control = tlpStockUser.Controls(i)
                        tlpStockUser.Controls.Remove(ctrl)
                        ctrl.Dispose()
                        ' Takes back the row that criarNovoPainel added for this panel.
                        tlpStockUser.RowStyles.RemoveAt(0)
                        tlpStockUser.RowCount -= 1
                    Next

                    Dim artigosUtilizador As DataTable = MainMenuFunctionsClass.getArtigosUtilizador

                    Dim indisponivel = False

                    For Each row As DataRow In artigosUtilizador.Rows
                        indisponivel = False
                        ' A card is unavailable when any of the three values is 0. For example,
                        ' SaldoDia 2, SaldoMes 0 and StockMaquina 5 gives indisponivel True.
                        If CInt(row("SaldoDia")) = 0 Or
                       CInt(row("SaldoMes")) = 0 Or
                        CInt(row("StockMaquina")) = 0 Then
                            indisponivel = True

                        End If
                        criarNovoPainel(row("stringNome"), row("SaldoDia"), row("QtdMaxDia"), row("SaldoMes"), row("stringCaminhoImagem"), row("intIdArtigo"), indisponivel)

                    Next
                Else

                End If
            End Using
        End If

    End Sub

    Private Sub FormMainMenu_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim formLoading As New FormLoading
        ' Passing Me as owner keeps the loading form tied to this form while the cards are built.
        formLoading.Show(Me)
        Dim MainMenuFunctionsClass As New MainMenuFunctions

        Dim isAllowed = MainMenuFunctionsClass.isAllowedWeekDay()

        Me.Invoke(Sub()


                      lblNome.Text = GlobalVariables.userName

                      If isAllowed = False Then
                          lblAvisoLevantamento.Visible = True
                      Else

                          Dim artigosUtilizador As DataTable = MainMenuFunctionsClass.getArtigosUtilizador
                          Dim rowsRetrieved As Integer = artigosUtilizador.Rows.Count

                          ' With zero rows the loop body never runs, so the division below never
                          ' sees a zero divisor.
                          For i As Integer = 0 To rowsRetrieved - 1
                              Dim row As DataRow = artigosUtilizador.Rows(i)

                              Dim indisponivel = False

                              If row("SaldoDia") = 0 Or
                     row("SaldoMes") = 0 Or
                      row("StockMaquina") = 0 Then
                                  indisponivel = True

                              End If

                              criarNovoPainel(row("stringNome"), row("SaldoDia"), row("QtdMaxDia"), row("SaldoMes"), row("stringCaminhoImagem"), row("intIdArtigo"), indisponivel)


                              ' Integer percentage of rows done. With 3 rows this gives 33, 66,
                              ' then 100.
                              progressValue = ((i + 1) * 100) \ rowsRetrieved
                              formLoading.UpdateProgressBar(progressValue)

                              ' Lets the loading form repaint its progress bar between cards while
                              ' this loop holds the UI thread.
                              Application.DoEvents()

                          Next

                      End If


                      formLoading.Close()
                  End Sub)



        ' Start the inactivity timer with an interval of 5 seconds
        TimerAFK.Interval = 5000 ' 5 seconds in milliseconds
        ' Checks every 5 s. A last activity at 1 s survives the tick at 5 s (4 s elapsed) and logs
        ' out at the tick at 10 s (9 s elapsed), so logout comes 5 to 10 s after the last
        ' activity.
        TimerAFK.Start()
    End Sub
    Private Sub lblNome_DoubleClick(sender As Object, e As EventArgs) Handles lblNome.DoubleClick
        ' Stops the inactivity timer while the keypad is open
        lastActivityTime = DateTime.Now
        TimerAFK.Stop()


        Using formTeclado As New FormTecladoNumerico
            Dim resultTeclado As DialogResult

            resultTeclado = formTeclado.ShowDialog

            If resultTeclado = DialogResult.OK Then
                Dim valorInserido As String = formTeclado.txtInput.Text
                ' An empty entry ends the handler with the timer restarted, before any comparison
                ' is made.
                If valorInserido = "" Then
                    lastActivityTime = DateTime.Now
                    TimerAFK.Start()
                    Exit Sub
                End If


                Dim condition2 As String = "intIdMaquina = @idMaquina"
                Dim params2 As New Dictionary(Of String, Object) From {
                {"idMaquina", GlobalVariables._idMaquina}
            }
                Dim sqlRepository2 As New SQLBaseRepository()
                ' Reads the configuration row for this machine. Row 0's admin code is compared
                ' with the typed value converted by CInt.
                Dim resultsConfigs As DataTable = sqlRepository2.SelectRecords("tbl_ConfiguracoesFrontEndMaquina", condition2, params2)

                ' A match opens the admin menu and closes this form without restarting the timer.
                ' Every other outcome restarts the timer with a fresh activity time.
                If resultsConfigs(0)("intCodigoAdminFrontOffice") = CInt(valorInserido) Then


                    Dim formMenuAdmin As New FormMenuAdmin
                    formMenuAdmin.Show()
                    Me.Close()
                Else

                    ' Update lastActivityTime when the dialog closes
                    lastActivityTime = DateTime.Now
                    TimerAFK.Start()
                End If
            Else

                ' Update lastActivityTime when the dialog closes
                lastActivityTime = DateTime.Now
                TimerAFK.Start()
            End If
        End Using
    End Sub

    Private Sub lblNome_Click(sender As Object, e As EventArgs) Handles lblNome.Click


    End Sub

    Private Sub TimerAFK_Tick(sender As Object, e As EventArgs) Handles TimerAFK.Tick

        ' Elapsed time since the last recorded activity. Only card clicks and dialog closes move
        ' lastActivityTime, so other input does not delay logout.
        If (DateTime.Now - lastActivityTime).TotalMilliseconds > 5000 Then

            GlobalVariables.ClearAllVariables()
            Dim formLogin As New frmLogin
            formLogin.Show()
            Me.Close()
        Else

        End If
    End Sub


End Class
