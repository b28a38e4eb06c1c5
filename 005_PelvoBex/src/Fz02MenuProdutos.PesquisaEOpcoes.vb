' The search-and-action half of the product menu. Each filter control's event handler calls a
' LISTAR_ routine, which builds a filter string and an "column direction" order string and passes
' both to CARREGAR_TABELA_GERAL12 to reload tabelaProdutos. Per-product actions read the selected
' row's product code from column 1, then open a modal form or call a data object. The actions that
' change data reload the grid afterwards with empty filter and order. Column 11 (promotion
' "Sim"/"Não") and column 12 (expiry flag) are read by position, as in
' QUANDO_SELECCIONAR_UM_PRODUTO, so any reordering of grid columns must be matched here.
Partial Public Class Fz02MenuProdutos
    Inherits System.Windows.Forms.UserControl

    '********CONTROLAR AS PESQUISAS***********
    Private Sub LISTAR_POR_data()
        Dim DataInicio As Date
        Dim DataFim As Date

        ' Taking .Date drops the picker's time of day, so only calendar dates go into the filter.
        DataInicio = textoDataInicio.Value.Date
        DataFim = textoDataFim.Value.Date

        Dim pesquisador, ordenador As String
        ' The dates are joined as text using Date's default string conversion, so the filter text
        ' follows the current culture's date format. BETWEEN includes both ends.
        pesquisador = "CDATE(P.DataRegisto) BETWEEN CDATE('" & DataInicio & "') AND CDATE('" & DataFim & "')"
        ordenador = "P.DataRegisto DES"
        ' Only the ascending selector is tested; any other state, including neither radio button
        ' checked, orders newest first.
        If selectorPorDataCrescente.Checked = True Then
            ordenador = "P.DataRegisto ASC"
        Else
            ordenador = "P.DataRegisto DESC"
        End If

        ' Only this date filter and order are passed; no other control's value is added to them
        ' here.
        CARREGAR_TABELA_GERAL12(pesquisador, ordenador)
    End Sub
    ''' <summary>
    ''' Runs the same price search as botaoPesquisar_Click.
    ''' </summary>
    Private Sub botaoBuscarPorPreco_Click(sender As Object, e As EventArgs)
        LISTAR_POR_PRECO()

    End Sub

    ''' <summary>
    ''' Toggles the promotion of the selected product: a product already in promotion is taken out
    ''' after a Yes/No question, and any other product is asked for a discount rate that is checked
    ''' before it is stored.
    ''' </summary>
    Private Sub COLOCAR_EM_PROMOCAO()
        ' The method checks the selection itself rather than relying on the button being disabled,
        ' so it still shows a message if it is reached with no row or several rows selected.
        If tabelaProdutos.SelectedRows.Count <> 1 Then
            MessageBox.Show("Por favor, seleccione um produto!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' This is the same column-11 test that set the button text on selection, so the question
        ' asked matches what the button said.
        Dim estado As Boolean = UCase(tabelaProdutos.SelectedRows(0).Cells(11).Value) = "SIM"
        Dim CodigoProduto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
        Dim Confirmacao As Boolean
        Dim Reposta As Boolean
        Dim Mensagem As String
        Dim TaxaPromocao As Double = 0

        ' Ending a promotion passes False with a rate of 0 and the "%" unit.
        If estado = True Then
            Confirmacao = MessageBox.Show("Deseja terminar a promoção?", "Notícia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes
            If Confirmacao = True Then
                Reposta = pp.COLOCAR_NO_ESTADO_DE_PROMOCAO(CodigoProduto, False, TaxaPromocao, "%")
                If Reposta = True Then
                    Mensagem = "A PROMOÇÃO DESTE PRODUTO FOI CANCELADA!"
                    MessageBox.Show(Mensagem, "JALNEVAN", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    CARREGAR_TABELA_GERAL12("", "")
                Else
                    Mensagem = "Não foi possível concluir a operação!"
                    MessageBox.Show(Mensagem, "JALNEVAN", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            Confirmacao = MessageBox.Show("Deseja colocar em promoção?", "Notícia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes
            If Confirmacao = True Then
                Dim Taxa As String
                Dim precoPost As Double

                ' Cancel leaves no text, which IsNumeric rejects, so cancelling lands in the
                ' invalid-number message.
                Taxa = InputBox("Informe o taxa do desconto (%):", "JALNEVAN/Activando desconto")
                If IsNumeric(Taxa) Then
                    TaxaPromocao = CDbl(Taxa)
                    ' The rate must lie in (0, 100]: "15" passes, while "0" or "120" get the range
                    ' message.
                    If TaxaPromocao > 0 And TaxaPromocao <= 100 Then

                        ' The sale price is fetched from the data object rather than from the grid
                        ' row.
                        precoPost = pp.BUSCAR_PRECO_DE_VENDA_DE_UM_PRODUTO(CodigoProduto, False)
                        ' Example: with a price of 2000 and a rate of 15, the discount is 2000 *
                        ' 15 / 100 = 300, which is at most 2000, so the promotion is stored.
                        If precoPost * TaxaPromocao / 100 <= precoPost Then
                            Dim confirmacao2 As Boolean
                            Dim mensagem2 As String
                            confirmacao2 = pp.COLOCAR_NO_ESTADO_DE_PROMOCAO(CodigoProduto, True, CStr(TaxaPromocao), "%")
                            If confirmacao2 = True Then
                                mensagem2 = "O PRODUTO FOI COLOCADO EM PROMOÇÃO!"
                                MessageBox.Show(mensagem2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                ' The reload refreshes column 11, so the next row click shows the
                                ' new menu text.
                                CARREGAR_TABELA_GERAL12("", "")
                            Else
                                mensagem2 = "Não foi possível concluir a operação!"
                                MessageBox.Show(mensagem2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If

                        Else
                            Dim Mensagem3 As String
                            Mensagem3 = "O Desconto não pode ser maior que o preço de venda!!"
                            MessageBox.Show(Mensagem3, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    Else
                        Dim mensagem4 As String
                        mensagem4 = "A TAXA DO DESCONTO DEVE SER SUPERIOR À ZERO E INFERIOR OU IGUAL À 100%"
                        MessageBox.Show(mensagem4, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim mensagem5 As String
                    mensagem5 = "O número que digitou não é válido!"
                    MessageBox.Show(mensagem5, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            End If
        End If

    End Sub

    Private Sub LISTAR_POR_CATEGORIA()
        Dim complemento As String
        complemento = ""
        ' "Todas categorias" in any letter case, or an empty box, adds no filter, so every
        ' category is listed.
        If UCase(comboMicroCategoria.Text) <> "TODAS CATEGORIAS" And comboMicroCategoria.Text <> "" Then
            Dim CD As New Torvalor.UniversalForms.ProdutoMicroCategoria22(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim CodigoMicroCategoria As String
            ' The grid is filtered by the micro-category code, so the selected name is looked up
            ' first.
            CodigoMicroCategoria = CD.BUSCAR_CODIGO_DE_MICRO_CATEGORIA(comboMicroCategoria.Text)


            complemento = "P.CodigoMicroCategoriaProduto = '" & CodigoMicroCategoria & "'"
        End If
        ' An empty order string leaves the ordering to the loader.
        CARREGAR_TABELA_GERAL12(complemento, "")
    End Sub

    Private Sub LISTAR_COM_ORDENACAO_GERAL()
        Try
            Dim by, TipoOrdenacao, ordenador, Pesquisador As String
            by = ""
            ' Any text not matched below, including an empty box, falls back to ordering by name.
            If comboOrdenacaoGeral.Text = "Data de registo" Then
                by = "P.DataRegisto"

            ElseIf comboOrdenacaoGeral.Text = "Preço" Then
                by = "P.PrecoDeVenda"

            ElseIf comboOrdenacaoGeral.Text = "Nome" Then
                by = "P.Designacao"

            Else
                by = "P.Designacao"
            End If

            ' A checked ascending selector gives ASC; anything else gives DESC.
            TipoOrdenacao = "ACS"
            If selectorOrdenacaoGeralCrescente.Checked = True Then
                TipoOrdenacao = "ASC"
            Else
                TipoOrdenacao = "DESC"
            End If

            ' Example: "Preço" with the descending selector gives "P.PrecoDeVenda DESC".
            ordenador = by & " " & TipoOrdenacao & ""
            ' No filter is set, so this lists every product in the chosen order.
            Pesquisador = ""

            CARREGAR_TABELA_GERAL12(Pesquisador, ordenador)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Switching between the two radio buttons of a pair raises CheckedChanged on both, so one
    ''' click reloads the grid twice. The price, date, promotion and general-order pairs below
    ''' behave the same way.
    ''' </summary>
    Private Sub selectorOrdemNomeCrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorOrdemNomeCrescente.CheckedChanged
        listar_POR_NOME()
    End Sub

    Private Sub selectorOrdemNomeDecrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorOrdemNomeDecrescente.CheckedChanged
        listar_POR_NOME()
    End Sub

    Private Sub comboMicroCategoria_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles comboMicroCategoria.SelectedIndexChanged
        LISTAR_POR_CATEGORIA()
    End Sub

    Private Sub selectorPorPrecoCrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorPrecoCrescente.CheckedChanged
        LISTAR_POR_PRECO()
    End Sub

    Private Sub selectorPorPrecoDecrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorPrecoDecrescente.CheckedChanged
        LISTAR_POR_PRECO()
    End Sub

    ''' <summary>
    ''' Each change of either date reloads at once, so stepping through days reloads on every step.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        LISTAR_POR_data()
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        LISTAR_POR_data()
    End Sub

    ''' <summary>
    ''' Reruns the date search with the current pickers.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        LISTAR_POR_data()
    End Sub

    Private Sub selectorPorDataCrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorDataCrescente.CheckedChanged
        LISTAR_POR_data()
    End Sub

    Private Sub selectorPorDataDecrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorDataDecrescente.CheckedChanged
        LISTAR_POR_data()
    End Sub

    Private Sub selectorPorPromocaoTodos_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorPromocaoTodos.CheckedChanged
        LISTAR_POR_PROMOCAO()
    End Sub

    Private Sub selectorPorPromocaoSim_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorPromocaoSim.CheckedChanged
        LISTAR_POR_PROMOCAO()
    End Sub

    Private Sub selectorPorPromocaoNao_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorPromocaoNao.CheckedChanged
        LISTAR_POR_PROMOCAO()
    End Sub

    Private Sub botaoPesquisar_Click(sender As Object, e As EventArgs) Handles botaoPesquisar.Click
        LISTAR_POR_PRECO()
    End Sub

    Private Sub comboOrdenacaoGeral_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboOrdenacaoGeral.SelectedIndexChanged
        LISTAR_COM_ORDENACAO_GERAL()
    End Sub

    Private Sub selectorOrdenacaoGeralCrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorOrdenacaoGeralCrescente.CheckedChanged
        LISTAR_COM_ORDENACAO_GERAL()
    End Sub

    Private Sub selectorOrdenacaoGeralDecrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorOrdenacaoGeralDecrescente.CheckedChanged
        LISTAR_COM_ORDENACAO_GERAL()
    End Sub


    ''' <summary>
    ''' Applies the same DisplayedCells sizing that Load sets from configuration, and turns it off
    ''' again when the box is unticked.
    ''' </summary>
    Private Sub selectorAjustarTela_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAjustarTela.CheckedChanged
        If selectorAjustarTela.Checked = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub

    Private Sub subItemHistoricoDeBaixa_Click(sender As Object, e As EventArgs) Handles subItemHistoricoDeBaixa.Click
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoDoProduto As String
            CodigoDoProduto = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim RCBS As New F02RelatBaixaDeEstoque

            RCBS.rodapeCodigoProduto.Text = CodigoDoProduto
            RCBS.ShowDialog()
        Else
            Dim Mensagem As String
            Mensagem = "Por favor, seleccione um produto!"
            MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub DAR_BAIXA_DE_ESTOQUE()
        ' The write-off needs one selected row and a positive stock quantity.
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoDoProduto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            ' The quantity is read from the data object at the time of the click, not from the
            ' grid.
            Dim ExistenciaDeStock As Integer = lt.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(CodigoDoProduto)

            ' A quantity of zero or less blocks the write-off before the form opens.
            If ExistenciaDeStock > 0 Then
                Dim afs As New FrmDarBaixa
                afs.rodapeIdProduto.Text = CodigoDoProduto
                afs.rodapeExistencia.Text = CStr(ExistenciaDeStock)
                ' ShowDialog blocks until the write-off form closes; the grid is then reloaded
                ' whether or not a write-off was made.
                afs.ShowDialog()
                CARREGAR_TABELA_GERAL12("", "")
            Else
                Dim Mensagem As String
                Mensagem = "Não pode fazer baixa, porque não há produto no stock!"
                MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim Mensagem As String
            Mensagem = "Por favor, seleccione um produto!"
            MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub subItemBaixa_Click(sender As Object, e As EventArgs) Handles subItemBaixa.Click
        DAR_BAIXA_DE_ESTOQUE()
    End Sub

    ''' <summary>
    ''' Toggling the expiry selector reloads the full list with no filter or order.
    ''' </summary>
    Private Sub selectorEstadoVencimento_CheckedChanged(sender As Object, e As EventArgs) Handles selectorEstadoVencimento.CheckedChanged
        CARREGAR_TABELA_GERAL12("", "")
    End Sub

    Private Sub textoPorCodigo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoPorCodigo.KeyPress
        ' Enter (character 13) runs the code search.
        If e.KeyChar = Chr(13) Then
            LISTAR_POR_CODIGO_MANUAL_OU_POR_CODIGO_DE_BARRAS()
        End If
    End Sub
    Private Sub textoPorCodigo_TextChanged(sender As Object, e As EventArgs) Handles textoPorCodigo.TextChanged

        ' With the flexible option on, every keystroke also searches, so pressing Enter afterwards
        ' searches a second time.
        If selectorFlexibilizarPorCodigo.Checked = True Then
            LISTAR_POR_CODIGO_MANUAL_OU_POR_CODIGO_DE_BARRAS()
        End If
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        LISTAR_POR_CODIGO_MANUAL_OU_POR_CODIGO_DE_BARRAS()
    End Sub

    ''' <summary>
    ''' A mouse click on the grid raises both MouseClick and Click, so the selection check runs
    ''' twice. This is harmless because it only sets the button text and enabled states.
    ''' </summary>
    Private Sub tabelaProdutos_MouseClick(sender As Object, e As MouseEventArgs) Handles tabelaProdutos.MouseClick
        QUANDO_SELECCIONAR_UM_PRODUTO()
    End Sub

    Private Sub tabelaProdutos_Click(sender As Object, e As EventArgs) Handles tabelaProdutos.Click
        QUANDO_SELECCIONAR_UM_PRODUTO()
    End Sub

    Private Sub ExcluirDefinitivamenteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirDefinitivamenteToolStripMenuItem.Click
        EXCLUIR_DEFINITIVAMENTE_ESTE_PRODUTO()
    End Sub

    ''' <summary>
    ''' This button and Button2 open the same category screen.
    ''' </summary>
    Private Sub botaoCategorias_Click(sender As Object, e As EventArgs) Handles botaoCategorias.Click
        ModuloModulos.ABRIR_CATEGORIA_DE_PRODUTOS()
    End Sub

    Private Sub botaoPromocao_Click(sender As Object, e As EventArgs) Handles botaoPromocao.Click
        COLOCAR_EM_PROMOCAO()
    End Sub

    Private Sub botaoEstadoDeVencimento_Click(sender As Object, e As EventArgs) Handles botaoEstadoDeVencimento.Click
        If tabelaProdutos.SelectedRows.Count <> 1 Then
            MessageBox.Show("Por favor, seleccione um produto!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim CodigoDoProduto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString
        ' Column 12 is converted with CBool, and the form receives the flag as the text "True" or
        ' "False".
        Dim Expira As Boolean = CBool(tabelaProdutos.SelectedRows(0).Cells(12).Value)
        Dim fmp As New F03ProdutosExpirados()
        fmp.rodapeCodigoProduto.Text = CodigoDoProduto
        fmp.rodapeExpira.Text = Expira.ToString
        fmp.ShowDialog()
    End Sub


    Private Sub textoPrecoMinimo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoPrecoMinimo.KeyPress
        ' Enter searches only when this box holds a number; the other price box is not checked
        ' here.
        If e.KeyChar = Chr(13) And IsNumeric(textoPrecoMinimo.Text) Then
            LISTAR_POR_PRECO()
        End If
    End Sub

    Private Sub textoPrecoMaximo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoPrecoMaximo.KeyPress
        If e.KeyChar = Chr(13) And IsNumeric(textoPrecoMaximo.Text) Then
            LISTAR_POR_PRECO()
        End If
    End Sub

    Private Sub textoPrecoMaximo_TextChanged(sender As Object, e As EventArgs) Handles textoPrecoMaximo.TextChanged
        ' Red text marks a value that IsNumeric rejects, the same test the Enter handler uses, so
        ' a red box means Enter will not search.
        If IsNumeric(textoPrecoMaximo.Text) Then
            textoPrecoMaximo.ForeColor = Color.Black
        Else
            textoPrecoMaximo.ForeColor = Color.Red
        End If

        Dim jj As Color
    End Sub

    Private Sub textoPrecoMinimo_TextChanged(sender As Object, e As EventArgs) Handles textoPrecoMinimo.TextChanged
        ' Mirrors the maximum-price box: black for a numeric value, red otherwise.
        If IsNumeric(textoPrecoMinimo.Text) Then
            textoPrecoMinimo.ForeColor = Color.Black
        Else
            textoPrecoMinimo.ForeColor = Color.Red
        End If

        Dim jj As Color
    End Sub

    Private Sub botaoDesactivar1_Click(sender As Object, e As EventArgs) Handles botaoDesactivar1.Click
        DESACTIVAR_ESTE_PRODUTO_P_RECICLAGEM()
    End Sub

    ''' <summary>
    ''' Importing can add products, so the grid is reloaded after the import form closes. The export
    ''' handler below does not reload the grid.
    ''' </summary>
    Private Sub ImportarProdutosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportarProdutosToolStripMenuItem.Click
        Dim loOpe As New FrmProdutosImportacao
        loOpe.rodapeEntidade.Text = "Produto"
        loOpe.ShowDialog()
        CARREGAR_TABELA_GERAL12("", "")
    End Sub

    Private Sub ExportarProdutosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportarProdutosToolStripMenuItem.Click
        Dim loOpe As New FrmProdutosExportacao
        loOpe.rodapeEntidade.Text = "Produto"
        loOpe.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ModuloModulos.ABRIR_CATEGORIA_DE_PRODUTOS()
    End Sub

    Private Sub botaoDetalhesDeLucro_Click(sender As Object, e As EventArgs) Handles botaoDetalhesDeLucro.Click
        ' The form receives the model text "01" and the selected product's code.
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoDoProduto As String
            CodigoDoProduto = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim RCBS As New Frm02DetalhePrdutoVendido

            RCBS.rodapeModelo.Text = "01"
            RCBS.rodapeCodigoProduto.Text = CodigoDoProduto
            RCBS.ShowDialog()
        Else
            Dim Mensagem As String
            Mensagem = "Por favor, seleccione um produto!"
            MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub VerResumoDeEntradaEmStockToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerResumoDeEntradaEmStockToolStripMenuItem.Click
        ' The stock-entry summary is opened with model "01", the user name from EU2.USER_NAME and
        ' the first model option selected; no product selection is needed.
        Dim fr As New Frm02ProdutosEntradosNoStockDia

        fr.rodapeModelo.Text = "01"
        fr.rodapeusername.Text = EU2.USER_NAME
        fr.selectorModelo1.Checked = True
        fr.ShowDialog()
    End Sub

    Private Sub textoPrsquisaPorNome_TextChanged(sender As Object, e As EventArgs) Handles textoPrsquisaPorNome.TextChanged
        ' Every keystroke in the name box reruns the name search.
        listar_POR_NOME()
    End Sub


    Private Sub VerHistóricoDeTodosProdutosToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles VerHistóricoDeTodosProdutosToolStripMenuItem1.Click
        Dim CodigoDoProduto As String
        CodigoDoProduto = "Todos"
        Dim RCBS As New F02RelatBaixaDeEstoque

        RCBS.rodapeCodigoProduto.Text = CodigoDoProduto
        RCBS.ShowDialog()
    End Sub

    Private Sub VerLotesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerLotesToolStripMenuItem.Click
        ' Only the product code from column 1 is handed to the batch form.
        If tabelaProdutos.SelectedRows.Count <> 1 Then
            MessageBox.Show("Por favor, seleccione um produto!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim CodigoDoProduto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString
        Dim Expira As Boolean = CBool(tabelaProdutos.SelectedRows(0).Cells(12).Value)
        Dim fmp As New FDetalheLoteamento()
        fmp.rodapeCodigoDoItem.Text = CodigoDoProduto
        fmp.ShowDialog()
    End Sub

End Class
