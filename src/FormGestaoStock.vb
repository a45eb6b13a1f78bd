''' <summary>
''' Lets an operator review stock per position, stage quantities to add, and save them. The list
''' view is filled from the DataTable held in dados with five columns: position, current stock, max
''' quantity, staged added stock starting at 0, and a zero-width article id. Selecting a row or
''' editing the text boxes runs ValidateInputsAndUpdateBtnOK, which enables OK only when the
''' quantity fits in that row's free room. OK writes the quantity into the staged column, and the
''' refill button stages the free room for every row. Saving sends each positive staged value
''' through dados, reloads the table and redraws the list, showing a message that Timer1 hides on
''' its next tick.
''' </summary>
Public Class FormGestaoStock
    Private Sub listViewDados_DrawColumnHeader(sender As Object, e As DrawListViewColumnHeaderEventArgs) Handles listViewDados.DrawColumnHeader
        e.Graphics.FillRectangle(Brushes.Transparent, e.Bounds)
        ' Draws each header as plain text anchored top-left in the list's font; the transparent
        ' fill leaves the existing background as it is.
        e.Graphics.DrawString(e.Header.Text, listViewDados.Font, Brushes.Black, e.Bounds, New StringFormat() With {
            .Alignment = StringAlignment.Near,
            .LineAlignment = StringAlignment.Near
        })

        ' Keeps the system from painting its own header over the custom text.
        e.DrawDefault = False
    End Sub

    ''' <summary>
    ''' Holds the table shown in the list; it is created with the form, so its data is ready when
    ''' Load reads it.
    ''' </summary>
    Private dados As New GestaoStockFunctions()

    ''' <summary>
    ''' Rebuilds the columns in the fixed order that every other handler reads by SubItems index: 0
    ''' position, 1 current stock, 2 max quantity, 3 added stock, 4 article id.
    ''' </summary>
    Private Sub SetupListView()
        ' Limpar colunas existentes
        listViewDados.Columns.Clear()

        ' Adicionar colunas
        Dim columnPosicao As New ColumnHeader()
        columnPosicao.Text = "Posição"
        columnPosicao.Name = "posicao"

        Dim columnStockAtual As New ColumnHeader()
        columnStockAtual.Text = "Stock Atual"
        columnStockAtual.Name = "stock"

        Dim columnQtdMax As New ColumnHeader()
        columnQtdMax.Text = "Qtd Máx"
        columnQtdMax.Name = "qtdTotal"

        Dim columnStockAdicionado As New ColumnHeader()
        columnStockAdicionado.Text = "StockAdicionado"
        columnStockAdicionado.Name = "stockAdicionado"

        Dim columnArtigoId As New ColumnHeader()
        columnArtigoId.Text = "idArtigo"
        columnArtigoId.Name = "artigoId"
        ' A zero width keeps the article id in each item, where saving reads it, without showing
        ' it.
        columnArtigoId.Width = 0 ' Hide idArtigo column from view

        listViewDados.Columns.AddRange(New ColumnHeader() {columnPosicao, columnStockAtual, columnQtdMax, columnStockAdicionado, columnArtigoId})
    End Sub

    Private Sub FormGestaoStock_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AddHandler listViewDados.DrawItem, AddressOf listViewDados_DrawItem
        SetupListView()
        lblMaquina.Text = "Gestão de Stock"
        ' Splits the client width into four equal quarters, so 400 px gives 100 px per visible
        ' column; the article id column keeps its zero width.
        Dim totalWidth As Integer = listViewDados.ClientSize.Width
        Dim percentPosicao As Double = 0.25
        Dim percentStockAtual As Double = 0.25
        Dim percentQtdMax As Double = 0.25
        Dim percentStockAdicionado As Double = 0.25


        ' Set column widths
        listViewDados.Columns(0).Width = CInt(totalWidth * percentPosicao) ' Posição
        listViewDados.Columns(1).Width = CInt(totalWidth * percentStockAtual) ' Stock Atual
        listViewDados.Columns(2).Width = CInt(totalWidth * percentQtdMax) ' Qtd Máx
        listViewDados.Columns(3).Width = CInt(totalWidth * percentStockAdicionado) ' Stock Adicionado

        ' Must run after SetupListView, since each item's subitems line up with the columns just
        ' built.
        ShowSelectedColumnsInListView(dados.data)
    End Sub

    ''' <summary>
    ''' Adds one item per table row. CInt on each field means a DBNull or non-numeric value in any
    ''' of the four named columns throws. The staged column always starts at 0, so each refill
    ''' discards earlier staged amounts.
    ''' </summary>
    Private Sub ShowSelectedColumnsInListView(dataTable As DataTable)
        ' Limpar items existentes
        listViewDados.Items.Clear()

        For Each row As DataRow In dataTable.Rows

            Dim intSelecao As Integer = CInt(row("intSelecao"))
            Dim stockAtual As Integer = CInt(row("stockAtual"))
            Dim intQtdMaxPosicao As Integer = CInt(row("intQtdMaxPosicao"))
            Dim intIdArtigo As Integer = CInt(row("intIdArtigo"))

            Dim lvItem As New ListViewItem(intSelecao.ToString())
            lvItem.SubItems.Add(stockAtual.ToString())
            lvItem.SubItems.Add(intQtdMaxPosicao.ToString())
            ' This 0 is what btnGuardarStock_Click reads as nothing to save for the row.
            lvItem.SubItems.Add(0)
            lvItem.SubItems.Add(intIdArtigo) ' Add idArtigo column to the listview item but hide it
            listViewDados.Items.Add(lvItem)

        Next
    End Sub

    ''' <summary>
    ''' Chooses the row colour from the current stock text. Selected rows use the highlight colour,
    ''' 0 gets PeachPuff, 1 to 3 gets LemonChiffon, and anything else keeps the default background.
    ''' For example, stock 2 is drawn on LemonChiffon. The text of every subitem is then drawn in
    ''' black inside that subitem's own bounds.
    ''' </summary>
    Private Sub listViewDados_DrawItem(sender As Object, e As DrawListViewItemEventArgs) Handles listViewDados.DrawItem
        e.DrawBackground()

        If (e.State And ListViewItemStates.Selected) = ListViewItemStates.Selected Then
            e.Graphics.FillRectangle(SystemBrushes.Highlight, e.Bounds)
        Else
            ' CInt throws on non-numeric text; the list only holds stock values written from
            ' integers.
            If CInt(e.Item.SubItems(1).Text) = 0 Then
                e.Graphics.FillRectangle(Brushes.PeachPuff, e.Bounds)
            ElseIf CInt(e.Item.SubItems(1).Text) > 0 And CInt(e.Item.SubItems(1).Text) <= 3 Then
                ' Highlight the row if the value in index 1 (Stock Atual) is between 1 and 3
                e.Graphics.FillRectangle(Brushes.LemonChiffon, e.Bounds)
            End If
        End If

        ' Iterate through each subitem in the list view item
        For index As Integer = 0 To e.Item.SubItems.Count - 1
            ' Get the bounds of the subitem
            Dim subItemBounds As Rectangle = e.Item.SubItems(index).Bounds

            ' Custom drawing for each subitem (if needed)
            e.Graphics.DrawString(e.Item.SubItems(index).Text, listViewDados.Font, Brushes.Black, subItemBounds)
        Next
    End Sub

    Private Sub listViewDados_DrawSubItem(sender As Object, e As DrawListViewSubItemEventArgs) Handles listViewDados.DrawSubItem
    End Sub

    ''' <summary>
    ''' Copies the selected row's position into txtPosicao, which also raises
    ''' txtPosicao_TextChanged. Losing the selection empties the box.
    ''' </summary>
    Private Sub listViewDados_SelectedIndexChanged(sender As Object, e As EventArgs) Handles listViewDados.SelectedIndexChanged
        If listViewDados.SelectedItems.Count > 0 Then
            Dim selectedItem As ListViewItem = listViewDados.SelectedItems(0)
            Dim selectedColumnValueForSelection As Integer = CInt(selectedItem.SubItems(0).Text)
            txtPosicao.Text = selectedColumnValueForSelection.ToString()
            ValidateInputsAndUpdateBtnOK()
        Else
            txtPosicao.Clear()
        End If

    End Sub

    ''' <summary>
    ''' Non-numeric text disables OK at once. For numeric text, OK is first set from a match against
    ''' subitem 1. ValidateInputsAndUpdateBtnOK then replaces that value, because it assigns
    ''' btnOK.Enabled on every path.
    ''' </summary>
    Private Sub txtPosicao_TextChanged(sender As Object, e As EventArgs) Handles txtPosicao.TextChanged
        Dim enteredValue As Integer
        If Integer.TryParse(txtPosicao.Text, enteredValue) Then
            Dim foundRow As Boolean = False

            For Each lvItem As ListViewItem In listViewDados.Items
                Dim columnValue As Integer
                If Integer.TryParse(lvItem.SubItems(1).Text, columnValue) AndAlso columnValue = enteredValue Then
                    foundRow = True
                    Exit For ' Exit loop if row with the entered value is found
                End If
            Next

            btnOK.Enabled = foundRow
            ValidateInputsAndUpdateBtnOK()
        Else
            ' Handle invalid input (non-numeric)
            btnOK.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Re-checks OK whenever the quantity text changes.
    ''' </summary>
    Private Sub txtQtd_TextChanged(sender As Object, e As EventArgs) Handles txtQtd.TextChanged
        ValidateInputsAndUpdateBtnOK()
    End Sub

    Private Sub lblMaquina_Click(sender As Object, e As EventArgs) Handles lblMaquina.Click

    End Sub

    ''' <summary>
    ''' Enables OK only when the quantity is a positive integer, the position is an integer equal to
    ''' subitem 0 of some row, and the quantity is at most max minus current stock. For example,
    ''' with max 10 and stock 7, a quantity of 3 enables OK and 4 disables it. Every path sets
    ''' btnOK.Enabled, so the result overrides any earlier setting.
    ''' </summary>
    Private Sub ValidateInputsAndUpdateBtnOK()
        Dim qtdValue As Integer
        Dim posicaoValue As Integer

        ' Validate txtQtd value
        If Not Integer.TryParse(txtQtd.Text, qtdValue) OrElse qtdValue <= 0 Then
            btnOK.Enabled = False
            Return
        End If

        ' Validate txtPosicao value
        If Not Integer.TryParse(txtPosicao.Text, posicaoValue) Then
            btnOK.Enabled = False
            Return
        End If

        ' Check if txtQtd <= Qtd Máx - Stock Atual
        Dim selectedItem As ListViewItem = Nothing

        ' If positions repeat, the first matching row is the one checked.
        For Each lvItem As ListViewItem In listViewDados.Items
            Dim columnValue As Integer
            If Integer.TryParse(lvItem.SubItems(0).Text, columnValue) AndAlso columnValue = posicaoValue Then
                selectedItem = lvItem
                Exit For
            End If
        Next

        If selectedItem IsNot Nothing Then
            Dim qtdMax As Integer = CInt(selectedItem.SubItems(2).Text)
            Dim stockAtual As Integer = CInt(selectedItem.SubItems(1).Text)

            If qtdValue <= qtdMax - stockAtual Then
                btnOK.Enabled = True
            Else
                btnOK.Enabled = False
            End If
        Else
            btnOK.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Repeats the parsing and position lookup, then writes the quantity text into the staged
    ''' column, replacing any earlier value for that row. The free-room limit is enforced only
    ''' through OK being enabled by ValidateInputsAndUpdateBtnOK.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click


        Dim qtdValue As Integer
        Dim posicaoValue As Integer

        ' Validate txtQtd value
        If Not Integer.TryParse(txtQtd.Text, qtdValue) OrElse qtdValue <= 0 Then
            Return
        End If

        ' Validate txtPosicao value
        If Not Integer.TryParse(txtPosicao.Text, posicaoValue) Then
            Return
        End If

        ' Find the item with the entered position
        Dim selectedItem As ListViewItem = Nothing

        For Each lvItem As ListViewItem In listViewDados.Items
            Dim columnValue As Integer
            If Integer.TryParse(lvItem.SubItems(0).Text, columnValue) AndAlso columnValue = posicaoValue Then
                selectedItem = lvItem
                Exit For
            End If
        Next

        If selectedItem IsNot Nothing Then
            selectedItem.SubItems(3).Text = txtQtd.Text

            ' Clear the txtPosicao and txtQtd textboxes
            txtPosicao.Clear()
            txtQtd.Clear()

            ' Disable the btnOK button
            btnOK.Enabled = False

            ' Clearing the selection raises SelectedIndexChanged, which clears txtPosicao again.
            listViewDados.SelectedItems.Clear()

        End If
    End Sub

    ''' <summary>
    ''' Stages max minus current stock for each row with room; max 12 and stock 5 stage 7. This
    ''' replaces manual entries. Rows with no room keep whatever was staged.
    ''' </summary>
    Private Sub btnReporMaquinaCompleta_Click(sender As Object, e As EventArgs) Handles btnReporMaquinaCompleta.Click
        ' Loop through each item in the listViewDados
        For Each lvItem As ListViewItem In listViewDados.Items
            ' Get Qtd Máx and Stock Atual values
            Dim qtdMax As Integer = CInt(lvItem.SubItems(2).Text)
            Dim stockAtual As Integer = CInt(lvItem.SubItems(1).Text)

            ' Calculate Qtd Máx - stock Atual
            Dim result As Integer = qtdMax - stockAtual

            ' If result is bigger than 0, put the result in the Stock Adicionado position
            If result > 0 Then
                lvItem.SubItems(3).Text = result.ToString()
            End If
        Next
    End Sub


    ''' <summary>
    ''' Sends each row with a positive staged amount to inserirStockLinha as position text, article
    ''' id text and the amount. It then reloads from getDados and rebuilds the list, which resets
    ''' every staged value to 0. CInt on subitem 3 relies on that column holding integer text.
    ''' </summary>
    Private Sub btnGuardarStock_Click(sender As Object, e As EventArgs) Handles btnGuardarStock.Click

        For Each lvItem As ListViewItem In listViewDados.Items

            Dim stockAdicionado As Integer = CInt(lvItem.SubItems(3).Text)
            If stockAdicionado > 0 Then

                Dim posicao As String = lvItem.SubItems(0).Text
                Dim artigoId As String = lvItem.SubItems(4).Text

                dados.inserirStockLinha(posicao, artigoId, stockAdicionado)

            End If
        Next
        dados.data = dados.getDados()
        ShowSelectedColumnsInListView(dados.data)


        ' The message stays visible until the next Timer1 tick.
        lblMensagem.Visible = True
        Timer1.Start()
    End Sub

    Private Sub btnVoltar_Click(sender As Object, e As EventArgs) Handles btnVoltar.Click
        ' Opens the admin menu before closing this form.
        Dim formMenu = New FormMenuAdmin
        formMenu.Show()
        Me.Close()
    End Sub

    Private Sub txtPosicao_Click(sender As Object, e As EventArgs) Handles txtPosicao.Click
        ' Opens the numeric keypad dialog and copies its text only when it returns OK; Using
        ' disposes the dialog either way.
        Using tecladoForm As New FormTecladoNumerico()
        If tecladoForm.ShowDialog() = DialogResult.OK Then
            txtPosicao.Text = tecladoForm.txtInput.Text
        End If
        End Using
    End Sub

    Private Sub txtQtd_Click(sender As Object, e As EventArgs) Handles txtQtd.Click
        Using tecladoForm As New FormTecladoNumerico()
        If tecladoForm.ShowDialog() = DialogResult.OK Then
            txtQtd.Text = tecladoForm.txtInput.Text
        End If
        End Using
    End Sub


    ''' <summary>
    ''' Acts as a one-shot: it hides the message and stops itself.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        lblMensagem.Visible = False
        Timer1.Stop()
    End Sub
End Class
