' Lists products in the tabelaProdutos grid and drives the actions on them: searching by name,
' price range, registration date or micro-category, general ordering, and creating, editing,
' deleting, deactivating and toggling promotion. Each search method builds a filter fragment
' and/or an ORDER BY fragment on table alias P and passes them to CARREGAR_TABELA_GERAL12, which
' refills the grid, repaints it and updates the listed/total counters. The action methods read the
' product code from column 1 of the selected row, open a dialog or ask for confirmation, and then
' call CARREGAR_TABELA_GERAL12 with an empty filter, so the grid returns to the unfiltered list.
' Column order is shared between the loaders and the actions: cell 1 must hold the code and cell
' 11 the promotion flag.
Imports Lanrobex
Imports Torvalor


Partial Public Class Fz02MenuProdutosServicados
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Clears and refills the grid from full Produto records. The configured limit flag and item
    ''' count are passed with Filtro50 and Ordenacao50, and both fragments go through unchanged. An
    ''' empty filter is what every reload path uses to list everything.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL12(ByVal Filtro50 As String, Optional Ordenacao50 As String = "")
        Me.ACTIVAR_OU_DESACTIVAR_BOTOES(False)
        Dim usarLimite4 As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo
        Dim limite_de_itens4 As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu
        ' The arguments are, in order, limit flag, limit count, filter fragment and order
        ' fragment. The empty New List is replaced at once by the returned list.
        Dim ListaProdutos As New List(Of Produto) : ListaProdutos = pp.LISTAR_TODOS_PRODUTOS(usarLimite4, limite_de_itens4, Filtro50, Ordenacao50)
        ' Rows are cleared only after the query returns, so if LISTAR_TODOS_PRODUTOS throws, the
        ' previous rows stay on screen. listar_POR_NOME and LISTAR_COM_ORDENACAO_GERAL catch that
        ' exception and show its message.
        tabelaProdutos.Rows.Clear()
        Dim cont As Integer = 0
        Dim valorTotal As Double = 0
        Dim nProdutosListados As Double = 0
        For Each pt As Produto In ListaProdutos
            cont += 1 : nProdutosListados += 1
            ' The row number in column 0 is the 1-based position in the returned list, formatted
            ' to length 2. It follows the chosen ordering, not the product code.
            Dim ordem4 As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cont, 2)
            Dim codigo As String = pt.CodigoProduto
            Dim codigoManual As String = pt.Codigo_Manual
            Dim nome As String = pt.Designacao
            Dim qtEstoque As Integer = pt.STOCK
            Dim min As String = pt.StockMinimo : Dim maxi As String = pt.StockMaximo
            ' The displayed price is the discounted, tax-included price, formatted with the
            ' current currency code. The raw number is reused below for the stock value.
            Dim precoDeVendaActual = Converter.COLOCAR_NO_FORMATO_CLIENTE(pt.Preco_de_Venda_Com_Desconto_Com_Imposto, False, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)

            Dim met_custeio As String = pt.Met_Custeio
            ' Stock appears twice: as text in column 4, where 12 becomes "12 Un", and as the plain
            ' integer in column 13, which is the form usable for numeric comparison.
            Dim qtEstoqueStrUn As String = qtEstoque & " Un"
            Dim qtEstoqueInt As Integer = qtEstoque
            Dim EXCLUINDO As Boolean = pt.Foi_Excluido
            Dim Promocao As String = pt.Esta_em_promocao_ptBR
            Dim ESTE_PRECO_EXPIRA As Boolean = pt.Este_produto_Expira
            ' The status is Expirado only when both flags are True. A product that expires but has
            ' no expired entries stays Normal, and so does one with expired entries that is not
            ' flagged as expiring.
            Dim ESTE_PRAZO_ESTA_EXPIRINDO = "Normal"
            If pt.Existe_Expirados And pt.Este_produto_Expira Then
                ESTE_PRAZO_ESTA_EXPIRINDO = "Expirado"
            End If

            ' The argument order defines the 14 columns. The action methods read the code back
            ' from cell 1 and the promotion flag from cell 11, so inserting a column here shifts
            ' those indices.
            tabelaProdutos.Rows.Add(ordem4, codigo, codigoManual, nome, qtEstoqueStrUn, min, maxi, precoDeVendaActual, met_custeio, ESTE_PRAZO_ESTA_EXPIRINDO, EXCLUINDO, Promocao, ESTE_PRECO_EXPIRA, qtEstoqueInt)
            ' Adds the row's stock value: a price of 250 with STOCK 4 adds 1000 to valorTotal.
            valorTotal += pt.Preco_de_Venda_Com_Desconto_Com_Imposto * pt.STOCK
        Next

        ' Called once after the loop, so it sees the complete row set.
        Me.PINTAR_TABELA_INSERCAO()
        ' No row is left selected after a load, so the actions that require exactly one selected
        ' row show the select-a-product message until the user clicks a row.
        tabelaProdutos.ClearSelection()
        ' The total is fetched without the filter or the limit, so 30 matching rows out of 120
        ' products reads "Listados: 30/120".
        Dim tot = pp.QUANTOS_PRODUTOS_TEM(False)
        Me.legentaTotalProdutos.Text = "Listados: " & nProdutosListados & "/" & tot
        rodapeTotalProdutos.Text = tot

    End Sub


    ''' <summary>
    ''' Fills the grid the same way as CARREGAR_TABELA_GERAL12 but from ProdutoResumo records
    ''' returned by ppRR. It writes the same 14 columns in the same order, so the action methods
    ''' read cells 1 and 11 the same way after either loader.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL12_RESUMIDO(ByVal Filtro50 As String, Optional Ordenacao50 As String = "")
        Me.ACTIVAR_OU_DESACTIVAR_BOTOES(False)
        Dim usarLimite4 As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo
        Dim limite_de_itens4 As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu
        Dim ListaProdutos As New List(Of ProdutoResumo) : ListaProdutos = ppRR.LISTAR_TODOS_PRODUTOS(usarLimite4, limite_de_itens4, Filtro50, Ordenacao50)
        tabelaProdutos.Rows.Clear()
        Dim cont As Integer = 0
        Dim valorTotal As Double = 0
        Dim nProdutosListados As Double = 0
        For Each pt As ProdutoResumo In ListaProdutos
            cont += 1 : nProdutosListados += 1
            Dim ordem4 As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cont, 2)
            Dim codigo As String = pt.CodigoProduto
            Dim codigoManual As String = pt.Codigo_Manual
            Dim nome As String = pt.Designacao
            Dim qtEstoque As Integer = pt.STOCK
            Dim min As String = pt.StockMinimo : Dim maxi As String = pt.StockMaximo
            Dim precoDeVendaActual = Converter.COLOCAR_NO_FORMATO_CLIENTE(pt.Preco_de_Venda_Com_Desconto_Com_Imposto, False, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)

            Dim met_custeio As String = pt.Met_Custeio
            Dim qtEstoqueStrUn As String = qtEstoque & " Un"
            Dim qtEstoqueInt As Integer = qtEstoque
            ' In this loader column 10 is fixed to False instead of being read from the record.
            Dim EXCLUINDO As Boolean = False
            Dim Promocao As String = pt.Esta_em_promocao_ptBR
            Dim ESTE_PRECO_EXPIRA As Boolean = pt.Este_produto_Expira
            Dim ESTE_PRAZO_ESTA_EXPIRINDO = "Normal"
            If pt.Existe_Expirados And pt.Este_produto_Expira Then
                ESTE_PRAZO_ESTA_EXPIRINDO = "Expirado"
            End If

            tabelaProdutos.Rows.Add(ordem4, codigo, codigoManual, nome, qtEstoqueStrUn, min, maxi, precoDeVendaActual, met_custeio, ESTE_PRAZO_ESTA_EXPIRINDO, EXCLUINDO, Promocao, ESTE_PRECO_EXPIRA, qtEstoqueInt)
            valorTotal += pt.Preco_de_Venda_Com_Desconto_Com_Imposto * pt.STOCK
        Next

        Me.PINTAR_TABELA_INSERCAO()
        tabelaProdutos.ClearSelection()
        ' The total comes from the same call as in the full loader, not from ppRR, so both loaders
        ' show the same denominator.
        Dim tot = pp.QUANTOS_PRODUTOS_TEM(False)
        Me.legentaTotalProdutos.Text = "Listados: " & nProdutosListados & "/" & tot
        rodapeTotalProdutos.Text = tot

    End Sub

    ''' <summary>
    ''' Reload drops any active search. It passes an empty filter and leaves Ordenacao50 at its
    ''' empty default.
    ''' </summary>
    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        Me.CARREGAR_TABELA_GERAL12("")
    End Sub

    ''' <summary>
    ''' Opens the product dialog for a new product only after VERIFICAR_E_VALIDAR_CAIXA returns True
    ''' and the journal check for today passes. If the first check fails, this method shows nothing.
    ''' </summary>
    Private Sub CADASTRAR_NOVO_PRODUTO()
        If ModuloExposicao.VERIFICAR_E_VALIDAR_CAIXA() = True Then
            ' Checked against Now.Date, so the time of day is dropped and the check applies per
            ' calendar day.
            Dim Maquina = rr.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date)
            If Maquina = True Then
                Dim Tipo4 As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TIPO_DE_TELA_DE_VENDA)
                Tipo4 = "COMPLETA"
                If Tipo4 = "COMPLETA" Or Tipo4 = "PROFISSIONAL" Then
                    Dim ar As New F02ProdutosServocado
                    ' The footer label carries "Novo" here, while EDITAR_RESUMIDO puts the
                    ' selected product code there. That label is how the two callers differ when
                    ' they open the same dialog.
                    ar.rodapeCodigoProduto.Text = "Novo"
                    ' ShowDialog blocks until the dialog closes, so the reload runs afterwards
                    ' whether or not anything was saved.
                    ar.ShowDialog()
                    Me.CARREGAR_TABELA_GERAL12("")
                ElseIf Tipo4 = "BÁSICA" Or Tipo4 = "SIMPLES" Then
                    Dim ar As New F02ProdutosServocado
                    ar.rodapeCodigoProduto.Text = "Novo"
                    ar.ShowDialog()
                    Me.CARREGAR_TABELA_GERAL12("")
                Else
                    Dim msg = "A tela de cadastro de produtos não foi definida." & vbNewLine
                    Dim introduçao = EU2.Adjectivo
                    Dim msg3 = introduçao & msg & vbNewLine & "Pode defní-la no painel de controlo"
                    MessageBox.Show(msg3, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                ' Reached when the journal check for today returns False. The dialog is not opened
                ' in that case.
                Dim msg = "O diário ainda não foi rubricado!" & vbNewLine &
                    "Esta operação requer a rúbrica do diário."
                Dim introduçao = EU2.Adjectivo
                Dim msg3 = introduçao & msg & vbNewLine &
                    "Por favor, rubrique primeiro o diário."
                MessageBox.Show(msg3, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Requires exactly one selected row; with none or several it shows the select message and
    ''' returns. The code from cell 1 is handed to the dialog through its footer label. The
    ''' unfiltered reload after the modal closes discards any active search.
    ''' </summary>
    Private Sub EDITAR_RESUMIDO()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim Codigo45 As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
            Dim Tipo4 As String = "COMPLETA"
            If Tipo4 = "COMPLETA" Or Tipo4 = "PROFISSIONAL" Then
                Dim ar As New F02ProdutosServocado
                ar.rodapeCodigoProduto.Text = Codigo45
                ar.ShowDialog()
                Me.CARREGAR_TABELA_GERAL12("")
            ElseIf Tipo4 = "BÁSICA" Or Tipo4 = "SIMPLES" Then
                Dim ar As New F02ProdutosServocado
                ar.rodapeCodigoProduto.Text = Codigo45
                ar.ShowDialog()
                Me.CARREGAR_TABELA_GERAL12("")
            Else
                Dim msg = "A tela de cadastro de produtos não foi definida." & vbNewLine
                Dim introduçao = EU2.Adjectivo
                Dim msg3 = introduçao & msg & vbNewLine & "Pode defní-la no painel de controlo"
                MessageBox.Show(msg3, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            MessageBox.Show("Por favor, seleccione um produto!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
    End Sub

    ''' <summary>
    ''' Permanent deletion passes four gates in order: stock must be 0, the user must confirm,
    ''' ESTE_PRODUTO_AINDA_NAO_FOI_VENDIDO must return True, and JA_HOUVE_ENTRADA_DESTE_PRODUTO must
    ''' return False. Only then is EXCLUIR_DEFINITIVAMENTE_POR_CODIGO called. Each failed gate shows
    ''' its own message and leaves the product as it was.
    ''' </summary>
    Private Sub EXCLUIR_DEFINITIVAMENTE_ESTE_PRODUTO()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim codigo = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString
            Dim EXITE_ESTOQUE = pp.BUSCAR_ESTOQUE_ESTATICO(codigo)
            ' Any non-zero stock blocks deletion, negative values included, so -2 units is refused
            ' just like 5.
            If EXITE_ESTOQUE <> 0 Then
                MessageBox.Show("ESTE PRODUTO NÃO PODE SER EXCLUÍDO!" & vbNewLine &
                                "PORQUE TEM UNIDADES EM STOCK" & vbNewLine & vbNewLine &
                                "Se não pretende comercializá-lo, pode desactivá-lo," &
                                "Clicando no botão <<Desactivar>>", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ' Confirmation is asked only after the stock check. The sales and entry checks run
                ' after the user answers Yes, and No ends the method silently.
                If MessageBox.Show("Tem certeza de que deseja excluir definitivamente este produto?", "Confirmação de exclusão!", MessageBoxButtons.YesNo) = DialogResult.Yes Then

                    Dim nao_tem_ainda_vendas = pp.ESTE_PRODUTO_AINDA_NAO_FOI_VENDIDO(codigo)
                    If nao_tem_ainda_vendas = True Then

                        ' A True result here blocks deletion and shows the stock message below.
                        Dim ja_houve_baixas = lt.JA_HOUVE_ENTRADA_DESTE_PRODUTO(codigo)
                        If ja_houve_baixas = False Then
                            Dim eliminar = pp.EXCLUIR_DEFINITIVAMENTE_POR_CODIGO(codigo)
                            If eliminar = True Then
                                MessageBox.Show("O produto foi excluído definitivamente do sistema!", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                ' The grid is reloaded only when the delete call reports success;
                                ' a failure keeps the current rows.
                                Me.CARREGAR_TABELA_GERAL12("")
                            Else
                                MessageBox.Show("Não foi possível concluir esta acção!" & vbNewLine & "Tente novamente.", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            MessageBox.Show("ESTE PRODUTO NÃO PODE SER EXCLUÍDO!" & vbNewLine &
                                                "PORQUE JÁ REGISTOU BAIXA DE STOCK" & vbNewLine & vbNewLine &
                                                "Se não pretende comercializá-lo, pode desactivá-lo," &
                                                "Clicando no botão <<Desactivar>>", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        MessageBox.Show("Este produto não pode ser excluído!" & vbNewLine & "Porque já foi vendida uma ou mais unidades.", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            End If

        Else
            MessageBox.Show("Por favor, seleccione um produto!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

    End Sub

    ''' <summary>
    ''' Deactivates rather than deletes, through EXCLUIR_PARA_RECICLAGEM12. It records the reason
    ''' together with the user name, full name and gender from EU2. The success message says the
    ''' product can be reactivated from the recycle area.
    ''' </summary>
    Private Sub DESACTIVAR_ESTE_PRODUTO_P_RECICLAGEM()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim ProdutoCodigo As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString
            If MessageBox.Show("Tem certeza de que deseja DESACTIVAR este produto?", "Confirmação de exclusão!", MessageBoxButtons.YesNo) = DialogResult.Yes Then
                ' InputBox returns an empty string when the user cancels, so a cancel fails the
                ' length check below and shows the error message.
                Dim motivo = InputBox("Porque pretende desactivar este produto?", "Solicitando esclarecimento")
                ' The reason needs at least 6 characters, spaces included: "abcde" is rejected and
                ' "abcdef" is accepted.
                If motivo.Length > 5 Then
                    Dim desativar = pp.EXCLUIR_PARA_RECICLAGEM12(ProdutoCodigo, motivo, EU2.USER_NAME, EU2.NOME_COMPLETO, EU2.Genero)
                    If desativar = True Then
                        MessageBox.Show("Oproduto foi desactivado com sucesso!" & "Não voltará a aparecer nesta lista" & vbNewLine &
                                        "Pode voltar a activá-lo a partir da reciclagem", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CARREGAR_TABELA_GERAL12("")
                    Else
                        MessageBox.Show("Não foi possível concluir esta acção!" & vbNewLine & "Tente novamente.", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("O Comentário deve ter mais de 5 cracteres!" & vbNewLine & "Tente novamente.", "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

        Else
            MessageBox.Show("Por favor, seleccione um produto!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

    End Sub


    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        Me.CADASTRAR_NOVO_PRODUTO()
    End Sub

    Private Sub botaoAddNovo_Click(sender As Object, e As EventArgs) Handles botaoAddNovo.Click
        Me.CADASTRAR_NOVO_PRODUTO()
    End Sub

    Private Sub botaoEditarProduto_Click(sender As Object, e As EventArgs) Handles botaoEditarProduto.Click
        Me.EDITAR_RESUMIDO()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        Me.EDITAR_RESUMIDO()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        Me.EXCLUIR_DEFINITIVAMENTE_ESTE_PRODUTO()
    End Sub

    Private Sub botaoExcluirIten_Click(sender As Object, e As EventArgs) Handles botaoExcluirIten.Click
        Me.DESACTIVAR_ESTE_PRODUTO_P_RECICLAGEM()
    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        Me.EDITAR_RESUMIDO()
    End Sub


    ''' <summary>
    ''' Single quotes are doubled before the text is embedded, so O'Neil becomes O''Neil inside the
    ''' pattern. The % on both sides matches the text anywhere in the name, and an empty box matches
    ''' every name.
    ''' </summary>
    Private Sub listar_POR_NOME()
        Try
            Dim filtro = "P.Designacao Like '%" & Replace(textoPrsquisaPorNome.Text, "'", "''") & "%'"
            Dim ordenar = "P.Designacao ASC"
            If selectorOrdemNomeCrescente.Checked = True Then
                ordenar = "p.Designacao ASC"
            Else
                ordenar = "P.Designacao DESC"
            End If
            CARREGAR_TABELA_GERAL12(filtro, ordenar)
        Catch ex As Exception
            ' The error is shown only once the control has a window handle; an exception raised
            ' earlier is caught and not displayed.
            If Me.IsHandleCreated Then MessageBox.Show("Não foi possível carregar a lista de produtos!" & vbNewLine & ex.Message, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' An empty or non-numeric box counts as 0, so a minimum of 10 with an empty maximum gives the
    ''' range BETWEEN 10 AND 0.
    ''' </summary>
    Private Sub LISTAR_POR_PRECO()
        Dim precoMIn As Double = 0 : Dim precoMAx As Double = 0
        If IsNumeric(textoPrecoMinimo.Text) Then
            precoMIn = CDbl(textoPrecoMinimo.Text)
        End If
        If IsNumeric(textoPrecoMaximo.Text) Then
            precoMAx = CDbl(textoPrecoMaximo.Text)
        End If
        Dim ordenado = "P.PrecoDeVenda ASC"
        If selectorPorPrecoCrescente.Checked = True Then
            ordenado = "P.PrecoDeVenda ASC"
        Else
            ordenado = "P.PrecoDeVenda DESC"
        End If
        ' CDbl reads the text in the current culture, and InvariantCulture writes it back with a
        ' dot. So 12,5 typed in a comma locale becomes 12.5 in the filter, and BETWEEN includes
        ' both bounds.
        Dim filtro = "P.PrecoDeVenda BETWEEN " & precoMIn.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND " & precoMAx.ToString(System.Globalization.CultureInfo.InvariantCulture) & ""
        CARREGAR_TABELA_GERAL12(filtro, ordenado)
    End Sub

    Private Sub LISTAR_POR_data()
        ' .Date drops the pickers' time part, so only the calendar days are compared.
        Dim dataI = Me.textoDataInicio.Value.Date
        Dim dataF = Me.textoDataFim.Value.Date
        Dim ordenado = "P.DataRegisto DES"
        If selectorPorDataCrescente.Checked = True Then
            ordenado = "P.DataRegisto ASC"
        Else
            ordenado = "P.DataRegisto DESC"
        End If
        ' Both dates are embedded as text through the default Date-to-String conversion, which
        ' follows the current culture, and CDATE turns each side back into a date. Picking the
        ' same day at both ends asks for that single day.
        Dim filtro = "CDATE(P.DataRegisto) BETWEEN CDATE('" & dataI & "') AND CDATE('" & dataF & "')"
        CARREGAR_TABELA_GERAL12(filtro, ordenado)
    End Sub


    Private Sub botaoBuscarPorPreco_Click(sender As Object, e As EventArgs)
        Me.LISTAR_POR_PRECO()
    End Sub


    ''' <summary>
    ''' Toggles promotion for the first selected row. A cell 11 value of SIM, in any case, means
    ''' ending the promotion with rate 0. Any other value means asking for a percentage rate and
    ''' starting one. Both paths reload the grid on success.
    ''' </summary>
    Private Sub COLOCAR_EM_PROMOCAO()
        Dim estado = UCase(tabelaProdutos.SelectedRows(0).Cells(11).Value)
        Dim codigo As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
        Dim VALOR_DE_DESCONTO As Double = 0

        If estado = "SIM" Then
            If MessageBox.Show("Deseja terminar a promoção?", "Notícia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Dim pp6 = pp.COLOCAR_NO_ESTADO_DE_PROMOCAO(codigo, False, VALOR_DE_DESCONTO, "%")
                If pp6 = True Then
                    MessageBox.Show("A PROMOÇÃO DESTE PRODUTO FOI CANCELADA!", "JALNEVAN", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.CARREGAR_TABELA_GERAL12("")
                Else
                    MessageBox.Show("Não foi possível concluir a operação!", "JALNEVAN", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            If MessageBox.Show("Deseja colocar em promoção?", "Notícia", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' Cancelling the InputBox returns an empty string. That fails IsNumeric and shows
                ' the invalid-number message.
                Dim desconto = InputBox("Informe o taxa do desconto (%):", "JALNEVAN/Activando desconto")

                If IsNumeric(desconto) Then
                    VALOR_DE_DESCONTO = CDbl(desconto)
                    ' The rate must be above 0 and at most 100: 0 and 150 are rejected, 100 is
                    ' accepted.
                    If VALOR_DE_DESCONTO > 0 And VALOR_DE_DESCONTO <= 100 Then

                        Dim pre = pp.BUSCAR_PRECO_DE_VENDA_DE_UM_PRODUTO(codigo, False)
                        ' The discount amount, the entered rate applied to the sale price, must
                        ' not be greater than the sale price.
                        If pre >= pre * VALOR_DE_DESCONTO / 100 Then

                            ' With a price of 200 and a rate of 15, the discount is 30 and the
                            ' check above passes. The rate is saved together with the "%" unit.
                            Dim pp6 = pp.COLOCAR_NO_ESTADO_DE_PROMOCAO(codigo, True, VALOR_DE_DESCONTO, "%")
                            If pp6 = True Then
                                MessageBox.Show("O PRODUTO FOI COLOCADO EM PROMOÇÃO!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Me.CARREGAR_TABELA_GERAL12("")
                            Else
                                MessageBox.Show("Não foi possível concluir a operação!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If

                        Else
                            MessageBox.Show("O Desconto não pode ser maior que o preço de venda!!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If

                    Else
                        MessageBox.Show("A TAXA DO DESCONTO DEVE SER SUPERIOR À ZERO E INFERIOR OU IGUAL À 100%", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    MessageBox.Show("O número que digitou não é válido!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' "TODAS CATEGORIAS" in any case, or an empty combo, leaves the filter empty and lists
    ''' everything. Otherwise the combo text is looked up as a micro-category code through the
    ''' shared connection string. That code, with its quotes doubled, then filters
    ''' P.CodigoMicroCategoriaProduto. No ordering is passed, so the empty default applies.
    ''' </summary>
    Private Sub LISTAR_POR_CATEGORIA()
        Dim FILTRO43 As String = ""
        If UCase(comboMicroCategoria.Text) <> "TODAS CATEGORIAS" And comboMicroCategoria.Text <> "" Then
            Dim ppp43 As New Torvalor.UniversalForms.ProdutoMicroCategoria22(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim microc = ppp43.BUSCAR_CODIGO_DE_MICRO_CATEGORIA(comboMicroCategoria.Text)
            FILTRO43 = "P.CodigoMicroCategoriaProduto = '" & Replace(microc, "'", "''") & "'"
        End If
        CARREGAR_TABELA_GERAL12(FILTRO43)
    End Sub
    ''' <summary>
    ''' Maps the combo text to a column: "Data de registo", "Preço" and "Nome" pick their columns,
    ''' and any other text falls back to P.Designacao. The direction comes from the ascending
    ''' selector, giving for example "P.PrecoDeVenda DESC". The filter is empty, so the ordering
    ''' applies to the whole list and replaces any active search.
    ''' </summary>
    Private Sub LISTAR_COM_ORDENACAO_GERAL()
        Try
            Dim campo As String = ""
            If Me.comboOrdenacaoGeral.Text = "Data de registo" Then
                campo = "P.DataRegisto"
            ElseIf Me.comboOrdenacaoGeral.Text = "Preço" Then
                campo = "P.PrecoDeVenda"
            ElseIf Me.comboOrdenacaoGeral.Text = "Nome" Then
                campo = "P.Designacao"
            Else : campo = "P.Designacao"
            End If
            Dim ordem = "ACS"
            If selectorOrdenacaoGeralCrescente.Checked = True Then
                ordem = "ASC"
            Else
                ordem = "DESC"
            End If
            Dim ordenacao = campo & " " & ordem & ""
            Dim FIL As String = ""
            Me.CARREGAR_TABELA_GERAL12(FIL, ordenacao)
        Catch ex As Exception
            If Me.IsHandleCreated Then MessageBox.Show("Não foi possível carregar a lista de produtos!" & vbNewLine & ex.Message, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    ''' <summary>
    ''' Both name selectors are handled, and every CheckedChanged reloads the list, whether the
    ''' selector was checked or unchecked. The direction is read from the ascending selector alone.
    ''' </summary>
    Private Sub selectorOrdemNomeCrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorOrdemNomeCrescente.CheckedChanged
        listar_POR_NOME()
    End Sub

    Private Sub selectorOrdemNomeDecrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorOrdemNomeDecrescente.CheckedChanged
        listar_POR_NOME()
    End Sub
    ''' <summary>
    ''' Each selection change reloads by category and replaces any name, price or date search.
    ''' </summary>
    Private Sub comboMicroCategoria_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles comboMicroCategoria.SelectedIndexChanged
        Me.LISTAR_POR_CATEGORIA()
    End Sub

    ''' <summary>
    ''' Both price selectors reload using the current minimum and maximum boxes, so changing the
    ''' direction also re-applies the range.
    ''' </summary>
    Private Sub selectorPorPrecoCrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorPrecoCrescente.CheckedChanged
        Me.LISTAR_POR_PRECO()
    End Sub

    Private Sub selectorPorPrecoDecrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorPrecoDecrescente.CheckedChanged
        Me.LISTAR_POR_PRECO()
    End Sub


    ''' <summary>
    ''' Every change of either date picker reloads at once, using both pickers' current values.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(sender As Object, e As EventArgs) Handles textoDataInicio.ValueChanged
        Me.LISTAR_POR_data()
    End Sub

    Private Sub textoDataFim_ValueChanged(sender As Object, e As EventArgs) Handles textoDataFim.ValueChanged
        Me.LISTAR_POR_data()
    End Sub

    ''' <summary>
    ''' Runs the same date search as the pickers, for an explicit refresh.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.LISTAR_POR_data()
    End Sub

    ''' <summary>
    ''' Either date selector reloads, and the direction is read from the ascending selector alone.
    ''' </summary>
    Private Sub selectorPorDataCrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorDataCrescente.CheckedChanged
        Me.LISTAR_POR_data()
    End Sub

    Private Sub selectorPorDataDecrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorPorDataDecrescente.CheckedChanged
        Me.LISTAR_POR_data()
    End Sub

    ''' <summary>
    ''' The search button runs the price range search, not the name search.
    ''' </summary>
    Private Sub botaoPesquisar_Click(sender As Object, e As EventArgs) Handles botaoPesquisar.Click
        Me.LISTAR_POR_PRECO()
    End Sub

    ''' <summary>
    ''' Changing the ordering field or either direction selector reloads the unfiltered list in the
    ''' new order.
    ''' </summary>
    Private Sub comboOrdenacaoGeral_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboOrdenacaoGeral.SelectedIndexChanged
        Me.LISTAR_COM_ORDENACAO_GERAL()
    End Sub

    Private Sub selectorOrdenacaoGeralCrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorOrdenacaoGeralCrescente.CheckedChanged
        Me.LISTAR_COM_ORDENACAO_GERAL()
    End Sub

    Private Sub selectorOrdenacaoGeralDecrescente_CheckedChanged(sender As Object, e As EventArgs) Handles selectorOrdenacaoGeralDecrescente.CheckedChanged
        Me.LISTAR_COM_ORDENACAO_GERAL()
    End Sub

End Class
