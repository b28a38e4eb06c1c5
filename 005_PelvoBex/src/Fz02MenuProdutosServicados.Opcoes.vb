' Wires the product grid's menus, buttons and filter boxes to their actions: resizing columns,
' opening modal report and edit forms for the chosen product, and filtering by name or price.
' Handlers that act on one product read its code from cell 1 of the selected row and put it in a
' footer text box of the target form before ShowDialog. Where a dialog may change the data (stock
' write-off, import), CARREGAR_TABELA_GERAL12 is called with two empty arguments only after the
' dialog closes. Price boxes turn red while their text isn't numeric, and they filter only on
' Enter with numeric text.
Partial Public Class Fz02MenuProdutosServicados
    Inherits System.Windows.Forms.UserControl

    Private Sub selectorAjustarTela_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAjustarTela.CheckedChanged
        'Se o checknotifer estiver activo
        If (selectorAjustarTela.Checked = True) Then
            ' DisplayedCells sizes each column to fit only the rows now on screen, while None
            ' keeps the widths as they are, including any the user dragged.
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else : tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub

    Private Sub subItemHistoricoDeBaixa_Click(sender As Object, e As EventArgs) Handles subItemHistoricoDeBaixa.Click
        ' This needs exactly one selected row, so two selected rows show the same error as none,
        ' whereas the expiry and lot handlers just take the first selected row.
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim codigoProduto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value

            Dim f As New F02RelatBaixaDeEstoque
            f.rodapeCodigoProduto.Text = codigoProduto
            f.ShowDialog()
        Else
            Dim msg As String = "Por favor, seleccione um produto!"
            MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub DAR_BAIXA_DE_ESTOQUE()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim codigoProduto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            ' The quantity is fetched at the moment of the click rather than taken from the grid,
            ' and it decides whether the write-off form may open.
            Dim quantidadeEstoque As Integer = lt.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(codigoProduto)

            ' A quantity of 0 or a negative value both block the write-off and show the message
            ' below.
            If quantidadeEstoque > 0 Then
                Dim f As New FrmDarBaixa
                f.rodapeIdProduto.Text = codigoProduto
                f.rodapeExistencia.Text = quantidadeEstoque

                f.ShowDialog()
                ' This runs only after the modal form closes, so it sees any write-off made in it.
                CARREGAR_TABELA_GERAL12("", "")
            Else
                Dim msg As String = "Não pode fazer baixa, porque não há produto no stock!"
                MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim msg As String = "Por favor, seleccione um produto!"
            MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub subItemBaixa_Click(sender As Object, e As EventArgs) Handles subItemBaixa.Click
        DAR_BAIXA_DE_ESTOQUE()
    End Sub

    Private Sub selectorEstadoVencimento_CheckedChanged(sender As Object, e As EventArgs) Handles selectorEstadoVencimento.CheckedChanged
        ' Toggling this selector reloads the grid in either direction, checked or unchecked.
        CARREGAR_TABELA_GERAL12("", "")
    End Sub

    Private Sub tabelaProdutos_MouseClick(sender As Object, e As MouseEventArgs) Handles tabelaProdutos.MouseClick
        ' A mouse click on the grid raises both MouseClick and Click, so
        ' QUANDO_SELECCIONAR_UM_PRODUTO runs twice for it and once for a keyboard-driven Click.
        QUANDO_SELECCIONAR_UM_PRODUTO()
    End Sub

    Private Sub tabelaProdutos_Click(sender As Object, e As EventArgs) Handles tabelaProdutos.Click
        QUANDO_SELECCIONAR_UM_PRODUTO()
    End Sub

    Private Sub ExcluirDefinitivamenteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirDefinitivamenteToolStripMenuItem.Click
        EXCLUIR_DEFINITIVAMENTE_ESTE_PRODUTO()
    End Sub

    Private Sub botaoCategorias_Click(sender As Object, e As EventArgs) Handles botaoCategorias.Click
        ABRIR_CATEGORIA_DE_PRODUTOS()
    End Sub

    Private Sub botaoPromocao_Click(sender As Object, e As EventArgs) Handles botaoPromocao.Click
        COLOCAR_EM_PROMOCAO()
    End Sub

    Private Sub botaoEstadoDeVencimento_Click(sender As Object, e As EventArgs) Handles botaoEstadoDeVencimento.Click
        If tabelaProdutos.SelectedRows.Count = 0 Then
            MessageBox.Show("Por favor, seleccione um produto!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim idProduto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString
        ' Cell 12 is converted to Boolean implicitly, so that column must hold a value convertible
        ' to True or False.
        Dim expirar As Boolean = tabelaProdutos.SelectedRows(0).Cells(12).Value

        Dim f As New F03ProdutosExpirados
        f.rodapeCodigoProduto.Text = idProduto
        f.rodapeExpira.Text = expirar.ToString
        f.ShowDialog()
    End Sub

    Private Sub textoPrecoMinimo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoPrecoMinimo.KeyPress
        'Se pressionado a tecla enter
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) And IsNumeric(textoPrecoMinimo.Text) Then
            LISTAR_POR_PRECO()
        End If
    End Sub

    Private Sub textoPrecoMaximo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoPrecoMaximo.KeyPress
        'Se pressionado a tecla enter
        If e.KeyChar = Microsoft.VisualBasic.ChrW(13) And IsNumeric(textoPrecoMaximo.Text) Then
            LISTAR_POR_PRECO()
        End If
    End Sub

    Private Sub textoPrecoMaximo_TextChanged(sender As Object, e As EventArgs) Handles textoPrecoMaximo.TextChanged
        ' IsNumeric returns False for empty text, so clearing the box also turns it red.
        If Not IsNumeric(textoPrecoMaximo.Text) Then
            textoPrecoMaximo.ForeColor = Color.Red
        Else : textoPrecoMaximo.ForeColor = Color.Black
        End If
    End Sub

    Private Sub textoPrecoMinimo_TextChanged(sender As Object, e As EventArgs) Handles textoPrecoMinimo.TextChanged
        If Not IsNumeric(textoPrecoMinimo.Text) Then
            textoPrecoMinimo.ForeColor = Color.Red
        Else : textoPrecoMinimo.ForeColor = Color.Black
        End If
    End Sub

    Private Sub botaoDesactivar1_Click(sender As Object, e As EventArgs) Handles botaoDesactivar1.Click
        DESACTIVAR_ESTE_PRODUTO_P_RECICLAGEM()
    End Sub

    Private Sub ImportarProdutosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportarProdutosToolStripMenuItem.Click
        Dim u As New FrmProdutosImportacao
        u.rodapeEntidade.Text = "Produto"
        u.ShowDialog()
        ' The import form is modal, so the grid is reloaded only after it closes, whether or not
        ' anything was imported.
        CARREGAR_TABELA_GERAL12("", "")
    End Sub

    Private Sub ExportarProdutosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportarProdutosToolStripMenuItem.Click
        Dim u As New FrmProdutosExportacao
        u.rodapeEntidade.Text = "Produto"
        u.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ABRIR_CATEGORIA_DE_PRODUTOS()
    End Sub

    Private Sub botaoDetalhesDeLucro_Click(sender As Object, e As EventArgs) Handles botaoDetalhesDeLucro.Click
        If tabelaProdutos.SelectedRows.Count = 1 Then
            ' Unlike the expiry and lot handlers, this one assigns the cell value straight to a
            ' String without calling ToString.
            Dim codigoProduto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value

            Dim f As New Frm02DetalhePrdutoVendido
            f.rodapeModelo.Text = "01"
            f.rodapeCodigoProduto.Text = codigoProduto
            f.ShowDialog()
        Else
            Dim msg As String = "Por favor, seleccione um produto!"
            MessageBox.Show(msg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub VerResumoDeEntradaEmStockToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerResumoDeEntradaEmStockToolStripMenuItem.Click
        Dim f As New Frm02ProdutosEntradosNoStockDia
        f.rodapeModelo.Text = "01"
        ' The current user name is copied into the report's footer before the form is shown.
        f.rodapeusername.Text = EU2.USER_NAME
        f.selectorModelo1.Checked = True
        f.ShowDialog()
    End Sub

    Private Sub textoPrsquisaPorNome_TextChanged(sender As Object, e As EventArgs) Handles textoPrsquisaPorNome.TextChanged
        ' This runs on every keystroke, including when the box is emptied.
        listar_POR_NOME()
    End Sub

    Private Sub VerHistóricoDeTodosProdutosToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles VerHistóricoDeTodosProdutosToolStripMenuItem1.Click
        Dim f As New F02RelatBaixaDeEstoque
        f.rodapeCodigoProduto.Text = "Todos"
        f.ShowDialog()
    End Sub

    Private Sub VerLotesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerLotesToolStripMenuItem.Click
        If tabelaProdutos.SelectedRows.Count = 0 Then
            MessageBox.Show("Por favor, seleccione um produto!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Only the product code goes to the lot form. The Boolean read from cell 12 on the next
        ' line is not passed to it.
        Dim idProduto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString
        Dim expirar As Boolean = tabelaProdutos.SelectedRows(0).Cells(12).Value

        Dim f As New FDetalheLoteamento
        f.rodapeCodigoDoItem.Text = idProduto
        f.ShowDialog()
    End Sub
End Class
