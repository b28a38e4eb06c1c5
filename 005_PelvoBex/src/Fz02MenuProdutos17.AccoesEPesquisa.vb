' Lists products in the tabelaProdutos grid and routes menu, button and search actions to stock,
' edit, delete and deactivate dialogs. Both loaders add each row's cells in one fixed order, with
' CodigoProduto in the second cell, and every action on a single product reads that cell from the
' one selected row. The search handlers turn the search controls into a SQL-style filter and
' ordering text and pass both to CARREGAR_TABELA_GERAL12. The same loader runs with an empty
' filter after the dialogs that can change products. Adding stock, writing stock off and creating
' a product first require VERIFICAR_E_VALIDAR_CAIXA to return True, and adding stock also requires
' the diary check for today.
Imports Lanrobex
Imports Torvalor
Partial Public Class Fz02MenuProdutos17
    Inherits System.Windows.Forms.UserControl


#Region "ESTRUTURA"
    ''' <summary>
    ''' Reloads the grid from scratch. Filtro50 and Ordenacao50 go unchanged to
    ''' LISTAR_TODOS_PRODUTOS together with the two limit settings read below. Any exception from
    ''' the listing propagates to the caller: the name, code and general-ordering searches catch it
    ''' and show its message, and the other callers do not.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL12(ByVal Filtro50 As String, Optional ByVal Ordenacao50 As String = "")
        ' Every reload first calls ACTIVAR_OU_DESACTIVAR_BOTOES with False. ClearSelection at the
        ' end then leaves no row selected, so single-product actions show the "select a product"
        ' message until the user picks a row again.
        ACTIVAR_OU_DESACTIVAR_BOTOES(False)
        ' The limit switch and the maximum item count are read from
        ' NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS on each call, so a change to them applies at the next
        ' reload.
        Dim VARIAVEL_USAR_LIMITE_MAXIMO As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo
        Dim VARIAVEL_Numero_maximo_de_itens_a_listar_no_menu = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu

        ' The new empty list is replaced on the next line by the list the listing returns.
        Dim listaProdutos As New List(Of Produto17)
        listaProdutos = pp.LISTAR_TODOS_PRODUTOS(VARIAVEL_USAR_LIMITE_MAXIMO, VARIAVEL_Numero_maximo_de_itens_a_listar_no_menu, Filtro50, Ordenacao50)

        ' Rows are cleared only after the list has been fetched, so if the listing throws, the
        ' grid keeps its previous rows.
        tabelaProdutos.Rows.Clear()


        ' RowCount gives the number shown in the first column. total_de_produtos_encontrados
        ' counts the same rows as a Double for the legend, so after the loop both equal the list's
        ' length.
        Dim RowCount = 0
        Dim total_de_produtos_encontrados As Double = 0

        ' For each product TOTAL_DE_VALOR adds the price with discount and tax times STOCK; for
        ' example, a price of 150 with STOCK 4 adds 600.
        Dim TOTAL_DE_VALOR As Double = 0
        For Each p As Produto17 In listaProdutos
            RowCount = RowCount + 1
            total_de_produtos_encontrados = total_de_produtos_encontrados + 1
            ' The row number is passed to the converter with a length of 2 before it goes into
            ' column 0.
            Dim RowCountSTR As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(RowCount, 2)
            Dim CodigoProduto = p.CodigoProduto
            Dim Codigo_Manual = p.Codigo_Manual

            Dim Designacao As String = p.Designacao

            Dim stock As Integer = p.STOCK

            ' Minimum and maximum stock are held as String, so those cells contain text.
            Dim stockMin As String = p.StockMinimo
            Dim stockMax As String = p.StockMaximo
            ' The price is formatted for display with a fixed currency code and 4 as the last
            ' argument. The summary loader takes its currency code from
            ' NAVEGANDO.NÓS_MOEDAS.CodigoMoeda instead.
            Dim Preco_De_Venda_Com_Desconto As String = COLOCAR_NO_FORMATO_CLIENTE(p.Preco_de_Venda_Com_Desconto_Com_Imposto, False, "AOA", 4)




            Dim Custo = p.Met_Custeio

            ' Column 4 shows stock as text such as "12 Un", and the same Integer is also stored
            ' unformatted as the last cell of the row.
            Dim stockDescricao As String = CStr(stock) + " Un"
            Dim stock_GETVALUE_NUMBER As Integer = stock
            Dim Foi_Excluido As Boolean = p.Foi_Excluido

            Dim Promocao As String = p.Esta_em_promocao_ptBR
            Dim Este_produto_Expira As Boolean = p.Este_produto_Expira
            Dim Existentes As String = "Normal"
            ' A row is marked Expirado only when both flags are True; Existe_Expirados True with
            ' Este_produto_Expira False still gives Normal.
            If p.Existe_Expirados = True And p.Este_produto_Expira = True Then
                Existentes = "Expirado"
            End If


            ' The argument order defines the columns: 0 row number, 1 CodigoProduto (read as
            ' Cells(1) by every single-product action), 2 manual code, 3 name, 4 stock text, 5 and
            ' 6 minimum and maximum, 7 price text, 8 costing method, 9 expiry state, 10 deletion
            ' flag, 11 promotion, 12 expires flag and 13 numeric stock. Inserting or moving a
            ' value shifts every later index.
            tabelaProdutos.Rows.Add(RowCountSTR, CodigoProduto, Codigo_Manual, Designacao, stockDescricao, stockMin, stockMax, Preco_De_Venda_Com_Desconto, Custo, Existentes, Foi_Excluido, _
                                    Promocao, Este_produto_Expira, stock_GETVALUE_NUMBER)
            TOTAL_DE_VALOR = TOTAL_DE_VALOR + (p.Preco_de_Venda_Com_Desconto_Com_Imposto * p.STOCK)
        Next
        ' PINTAR_TABELA_INSERCAO runs only after all rows have been added, so it sees the whole
        ' new list.
        PINTAR_TABELA_INSERCAO()
        tabelaProdutos.ClearSelection()
        ' The total comes from a separate count, so the legend compares the rows shown with all
        ' products. For example, 25 rows out of 300 gives "Listados: 25/300"; the Double prints
        ' without decimals because it holds a whole number.
        Dim QUANTIDADE_DE_TODOS_PRODUTOS As Integer = pp.QUANTOS_PRODUTOS_TEM()
        legentaTotalProdutos.Text = "Listados: " & total_de_produtos_encontrados & "/" & QUANTIDADE_DE_TODOS_PRODUTOS
        rodapeTotalProdutos.Text = QUANTIDADE_DE_TODOS_PRODUTOS
    End Sub


    ''' <summary>
    ''' Fills the same columns and legend as CARREGAR_TABELA_GERAL12, but from ProdutoResumoSuper
    ''' items listed by ppRR. The legend total still comes from pp.QUANTOS_PRODUTOS_TEM.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL12_RESUMIDO(ByVal Filtro50 As String, Optional ByVal Ordenacao50 As String = "")
        ACTIVAR_OU_DESACTIVAR_BOTOES(False)
        Dim VARIAVEL_USAR_LIMITE_MAXIMO As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo
        Dim VARIAVEL_Numero_maximo_de_itens_a_listar_no_menu = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu

        Dim listaProdutos As New List(Of ProdutoResumoSuper)
        listaProdutos = ppRR.LISTAR_TODOS_PRODUTOS(VARIAVEL_USAR_LIMITE_MAXIMO, VARIAVEL_Numero_maximo_de_itens_a_listar_no_menu, Filtro50, Ordenacao50)

        tabelaProdutos.Rows.Clear()

        Dim RowCount = 0
        Dim total_de_produtos_encontrados As Double = 0
        For Each p As ProdutoResumoSuper In listaProdutos
            RowCount = RowCount + 1
            total_de_produtos_encontrados = total_de_produtos_encontrados + 1
            Dim RowCountSTR As String = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(RowCount, 2)
            Dim Preco_De_Venda_Com_Desconto As String = COLOCAR_NO_FORMATO_CLIENTE(p.Preco_de_Venda_Com_Desconto_Com_Imposto, False, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
            ' The summary has no deletion flag, so column 10 is False; the columns keep the full
            ' loader's order, which PINTAR_TABELA_INSERCAO and Cells(1) rely on.
            Dim Existentes As String = "Normal"
            If p.Existe_Expirados = True And p.Este_produto_Expira = True Then
                Existentes = "Expirado"
            End If

            ' Minimum and maximum go through CStr, and the stock text is built inline as "<STOCK>
            ' Un", so the cells match the text the full loader writes.
            tabelaProdutos.Rows.Add(RowCountSTR, p.CodigoProduto, p.Codigo_Manual, p.Designacao, CStr(p.STOCK) + " Un", CStr(p.StockMinimo), CStr(p.StockMaximo), Preco_De_Venda_Com_Desconto, p.Met_Custeio, Existentes, False, _
                                    p.Esta_em_promocao_ptBR, p.Este_produto_Expira, p.STOCK)
        Next
        PINTAR_TABELA_INSERCAO()
        tabelaProdutos.ClearSelection()
        Dim QUANTIDADE_DE_TODOS_PRODUTOS As Integer = pp.QUANTOS_PRODUTOS_TEM()
        legentaTotalProdutos.Text = "Listados: " & total_de_produtos_encontrados & "/" & QUANTIDADE_DE_TODOS_PRODUTOS
        rodapeTotalProdutos.Text = QUANTIDADE_DE_TODOS_PRODUTOS
    End Sub
    ''' <summary>
    ''' Opens the stock-entry dialog only after three gates, checked in order:
    ''' VERIFICAR_E_VALIDAR_CAIXA, the diary check for today and exactly one selected row. When the
    ''' first gate returns False this method shows nothing itself; the other two gates show their
    ''' own error messages.
    ''' </summary>
    Private Sub ADICIONAR_PRODUTO_NO_ESTOQUE()
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            ' Now.Date drops the time, so the diary check is made for today's date at midnight.
            If rr.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date) = True Then
                ' With no row or with several rows selected, the action stops with the selection
                ' message.
                If tabelaProdutos.SelectedRows.Count = 1 Then
                    ' The product code is handed over by setting the dialog's rodapeCodigoProduto
                    ' text before ShowDialog.
                    Dim CodigoProduto = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value.ToString

                    Dim novo As New FrmEstoqueAddPro17
                    novo.rodapeCodigoProduto.Text = CodigoProduto
                    ' ShowDialog blocks until the dialog closes. The reload that follows uses an
                    ' empty filter, so any search the user had applied is dropped.
                    novo.ShowDialog()
                    CARREGAR_TABELA_GERAL12("")

                Else
                    Dim mmm = String.Concat("Por favor, seleccione um produto!")
                    MessageBox.Show(mmm, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim mensagem1 = String.Concat("O diário ainda não foi rubricado!" & vbNewLine & "Esta operação requer a rúbrica do " & _
                                       "diário.")
                ' The error text starts with EU2.Adjectivo and ends by asking the user to sign the
                ' diary first.
                Dim mensagem111 = String.Concat(EU2.Adjectivo, mensagem1, vbNewLine, "Por favor, rubrique primeiro o diário")
                MessageBox.Show(mensagem111, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Unlike adding stock, opening the stock card needs only one selected row, with no cash or
    ''' diary check; the grid reloads unfiltered when the card closes.
    ''' </summary>
    Private Sub ABRIR_FICHA_DE_ESTOQUE()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoProduto = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value.ToString

            Dim F02FichaDeStoque As New F02FichaDeStoqueSuper
            F02FichaDeStoque.rodapeCodigoProduto.Text = CodigoProduto
            F02FichaDeStoque.ShowDialog()
            CARREGAR_TABELA_GERAL12("")

        Else
            Dim mmm = String.Concat("Por favor, seleccione um produto!")
            MessageBox.Show(mmm, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

#End Region

    Private Sub opcaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoAdicionar.Click
        ADICIONAR_PRODUTO_NO_ESTOQUE()
    End Sub
    Private Sub opcaoFicha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoFicha.Click
        ABRIR_FICHA_DE_ESTOQUE()
    End Sub
    Private Sub opcaoRecarregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoRecarregar.Click
        CARREGAR_TABELA_GERAL12("")
    End Sub


#Region "PRODUTOS ACÇÕES"
    ''' <summary>
    ''' Both edit buttons and the grid's double-click share this method. It opens F02ProdutosPro17
    ''' with the selected code, the same form botaoNovo opens with the text "Novo".
    ''' </summary>
    Private Sub EDITAR_RESUMIDO()

        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoProduto As String = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value

            Dim mmmmm As New F02ProdutosPro17
            mmmmm.rodapeCodigoProduto.Text = CodigoProduto
            mmmmm.ShowDialog()
            ' Empty filter and empty ordering here give the same call as the one-argument reloads,
            ' because the ordering defaults to an empty string.
            CARREGAR_TABELA_GERAL12("", "")
        Else
            Dim mmm = String.Concat("Por favor, seleccione um produto!")
            MessageBox.Show(mmm, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Deletes a product permanently only when every check passes, in this order: one selected row,
    ''' BUSCAR_ESTOQUE_ESTATICO False, the user confirms, ESTE_PRODUTO_AINDA_NAO_FOI_VENDIDO True,
    ''' then JA_HOUVE_ENTRADA_DESTE_PRODUTO False. Each failed check shows its own message and
    ''' stops, and the grid reloads only after a successful delete.
    ''' </summary>
    Private Sub EXCLUIR_DEFINITIVAMENTE_ESTE_PRODUTO()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoProduto As String = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value.ToString
            ' The stock check runs before the confirmation prompt, so a product with stock is
            ' refused without the user being asked.
            Dim EXISTE_ESTOQUE_NO_DEPOSITO As Boolean = pp.BUSCAR_ESTOQUE_ESTATICO(CodigoProduto)
            If EXISTE_ESTOQUE_NO_DEPOSITO = False Then

                If MessageBox.Show("Tem certeza de que deseja excluir definitivamente este produto?", "Confirmação de exclusão!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    ' The result is stored in ja_foi_vendido_este_produto, and deletion goes on
                    ' only when it is True.
                    Dim ja_foi_vendido_este_produto As Boolean = pp.ESTE_PRODUTO_AINDA_NAO_FOI_VENDIDO(CodigoProduto)

                    If ja_foi_vendido_este_produto = True Then
                        Dim manda_apagar = lt.JA_HOUVE_ENTRADA_DESTE_PRODUTO(CodigoProduto)
                        If manda_apagar = False Then
                            ' Only this call removes the product. Its Boolean result chooses
                            ' between the success message with a reload and a retry message.
                            Dim produtoExcluidoDefinitivamente = pp.EXCLUIR_DEFINITIVAMENTE_POR_CODIGO(CodigoProduto)
                            If produtoExcluidoDefinitivamente = True Then
                                Dim mmm = String.Concat("O produto foi excluído definitivamente do sistema!")
                                MessageBox.Show(mmm, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                                CARREGAR_TABELA_GERAL12("")
                            Else
                                Dim mmm = String.Concat("Não foi possível concluir esta acção!" & vbNewLine & "Tente novamente.")
                                MessageBox.Show(mmm, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If
                        Else
                            Dim mmm1 = String.Concat("ESTE PRODUTO NÃO PODE SER EXCLUÍDO!" & vbNewLine & "PORQUE JÁ REGISTOU BAIXA DE STOCK")
                            Dim mmm2 = String.Concat("Se não pretende comercializá-lo, pode desactivá-lo,")
                            Dim mmm3 = String.Concat("Clicando no botão <<Desactivar>>")
                            Dim mmm = String.Concat(mmm1, vbNewLine, vbNewLine, mmm2, mmm3)
                            MessageBox.Show(mmm, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    Else
                        Dim mmm = String.Concat("Este produto não pode ser excluído!" & vbNewLine & "Porque já foi vendida uma ou mais unidades.")
                        MessageBox.Show(mmm, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                End If
            Else
                Dim mmm1 = String.Concat("ESTE PRODUTO NÃO PODE SER EXCLUÍDO!" & vbNewLine & "PORQUE TEM UNIDADES EM STOCK")
                Dim mmm2 = String.Concat("Se não pretende comercializá-lo, pode desactivá-lo,")
                Dim mmm3 = String.Concat("Clicando no botão <<Desactivar>>")
                Dim mmm = String.Concat(mmm1, vbNewLine, vbNewLine, mmm2, mmm3)
                MessageBox.Show(mmm, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mmm = String.Concat("Por favor, seleccione um produto!")
            MessageBox.Show(mmm, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Deactivates instead of deleting. After a Yes it asks for a reason, and
    ''' EXCLUIR_PARA_RECICLAGEM12 receives the code, the reason and EU2's user name, full name and
    ''' gender.
    ''' </summary>
    Private Sub DESACTIVAR_ESTE_PRODUTO_P_RECICLAGEM()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoProduto = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value.ToString

            If MessageBox.Show("Tem certeza de que deseja DESACTIVAR este produto?", "Confirmação de exclusão!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then

                ' InputBox returns an empty string when the user cancels, so a cancel reaches the
                ' length check below and shows its error.
                Dim comentario = InputBox("Porque pretende desactivar este produto?", "Solicitando esclarecimento")
                ' The reason needs at least 6 characters: "avaria" (6) passes and "velho" (5) is
                ' rejected. Spaces count, because the text is not trimmed.
                If comentario.Length > 5 Then
                    Dim produtoDesactivadoDefinitivamente As Boolean = pp.EXCLUIR_PARA_RECICLAGEM12(CodigoProduto, comentario, EU2.USER_NAME, EU2.NOME_COMPLETO, EU2.Genero)
                    If produtoDesactivadoDefinitivamente = True Then
                        Dim mmm = String.Concat("Oproduto foi desactivado com sucesso!" & "Não voltará a aparecer nesta lista" & vbNewLine & "Pode voltar a activá-lo a partir da reciclagem")
                        MessageBox.Show(mmm, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        CARREGAR_TABELA_GERAL12("")
                    Else
                        Dim mmm = String.Concat("Não foi possível concluir esta acção!" & vbNewLine & "Tente novamente.")
                        MessageBox.Show(mmm, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else
                    Dim mmm = String.Concat("O Comentário deve ter mais de 5 cracteres!" & vbNewLine & "Tente novamente.")
                    MessageBox.Show(mmm, "Controlo de segurança", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            Dim mmm = String.Concat("Por favor, seleccione um produto!")
            MessageBox.Show(mmm, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Creating a product needs only the cash check; "Novo" goes into the code label in place of a
    ''' product code.
    ''' </summary>
    Private Sub botaoNovo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoNovo.Click
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            Dim mmmmm As New F02ProdutosPro17
            mmmmm.rodapeCodigoProduto.Text = "Novo"
            mmmmm.ShowDialog()
            CARREGAR_TABELA_GERAL12("")
        End If
    End Sub
    Private Sub botaoEditarProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditarProduto.Click
        EDITAR_RESUMIDO()
    End Sub
    Private Sub botaoEditar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditar.Click
        EDITAR_RESUMIDO()
    End Sub
    Private Sub botaoExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoExcluir.Click
        EXCLUIR_DEFINITIVAMENTE_ESTE_PRODUTO()
    End Sub
    Private Sub botaoExcluirIten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoExcluirIten.Click
        DESACTIVAR_ESTE_PRODUTO_P_RECICLAGEM()
    End Sub

    ''' <summary>
    ''' Fires on a double-click in any cell, but edits whichever single row is selected.
    ''' </summary>
    Private Sub tabelaProdutos_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        EDITAR_RESUMIDO()
    End Sub
    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAdicionar.Click
        ADICIONAR_PRODUTO_NO_ESTOQUE()
    End Sub
    Private Sub botaoFicha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoFicha.Click
        ABRIR_FICHA_DE_ESTOQUE()
    End Sub

#End Region


#Region "PESQUISA E FILTRO"
    ''' <summary>
    ''' Builds a substring search on the name. For example, "caf" becomes P.Designacao Like '%caf%',
    ''' and a quote is doubled so "D'Ouro" becomes '%D''Ouro%' inside the literal. An empty box
    ''' gives '%%', which matches every non-null name.
    ''' </summary>
    Private Sub listar_POR_NOME()
        Try
            Dim FILTRO As String = "P.Designacao Like '%" & textoPrsquisaPorNome.Text.Replace("'", "''") & "%'"
            Dim ORDENACAO As String = "P.Designacao ASC"
            If selectorOrdemNomeCrescente.Checked = True Then
                ORDENACAO = "p.Designacao ASC"
            Else
                ORDENACAO = "P.Designacao DESC"
            End If

            CARREGAR_TABELA_GERAL12(FILTRO, ORDENACAO)
        Catch ex As Exception
            ' The message is shown only if the control's window handle exists; otherwise the
            ' exception is caught and no box appears.
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
    ''' <summary>
    ''' Matches the typed text exactly against either the external code or the barcode, with quotes
    ''' doubled as in the name search. For example, 7891 gives (P.CodigoProdutoExterno = '7891' OR
    ''' P.CodigoDeBarras = '7891').
    ''' </summary>
    Private Sub LISTAR_POR_CODIGO_MANUAL_OU_POR_CODIGO_DE_BARRAS()
        Try
            Dim CodigoSeguro As String = textoPorCodigo.Text.Replace("'", "''")
            Dim FILTRO As String = "(P.CodigoProdutoExterno = '" & CodigoSeguro & "' OR P.CodigoDeBarras = '" & CodigoSeguro & "')"
            Dim ORDENACAO As String = "P.CodigoProduto ASC"
            CARREGAR_TABELA_GERAL12(FILTRO, ORDENACAO)
        Catch ex As Exception
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub


    ''' <summary>
    ''' IsNumeric and CDbl read the boxes in the current culture, and a missing or non-numeric bound
    ''' stays 0. For example, a minimum of 10 with an empty maximum gives BETWEEN 10 AND 0, which
    ''' matches no rows.
    ''' </summary>
    Private Sub LISTAR_POR_PRECO()
        Dim minimo As Double = 0
        Dim MAXIMO As Double = 0
        If IsNumeric(textoPrecoMinimo.Text) Then
            minimo = CDbl(textoPrecoMinimo.Text)
        End If
        If IsNumeric(textoPrecoMaximo.Text) Then
            MAXIMO = CDbl(textoPrecoMaximo.Text)
        End If
        Dim ORDENACAO As String = "P.PrecoDeVenda ASC"
        If selectorPorPrecoCrescente.Checked = True Then
            ORDENACAO = "P.PrecoDeVenda ASC"
        Else
            ORDENACAO = "P.PrecoDeVenda DESC"
        End If

        ' InvariantCulture writes the bounds with a dot as decimal separator, so 10.5 appears as
        ' 10.5 even where the current culture would write 10,5.
        Dim FILTRO As String = "P.PrecoDeVenda BETWEEN " & minimo.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND " & MAXIMO.ToString(System.Globalization.CultureInfo.InvariantCulture) & ""

        CARREGAR_TABELA_GERAL12(FILTRO, ORDENACAO)

    End Sub
    ''' <summary>
    ''' Filters on the promotion flag only and always orders by name. Sim gives P.EmPromocao = True,
    ''' Não gives False, and any other state lists every product.
    ''' </summary>
    Private Sub LISTAR_POR_PROMOCAO()

        Dim minimo As Double = 0
        Dim MAXIMO As Double = 0
        If IsNumeric(textoPrecoMinimo.Text) Then
            minimo = CDbl(textoPrecoMinimo.Text)
        End If
        If IsNumeric(textoPrecoMaximo.Text) Then
            MAXIMO = CDbl(textoPrecoMaximo.Text)
        End If
        Dim ORDENACAO As String = "P.Designacao ASC"
        Dim FILTRO As String = ""
        If selectorPorPromocaoSim.Checked = True Then
            FILTRO = "P.EmPromocao = True"
        ElseIf selectorPorPromocaoNao.Checked = True Then
            FILTRO = "P.EmPromocao = False"
        Else
            FILTRO = ""
        End If

        CARREGAR_TABELA_GERAL12(FILTRO, ORDENACAO)
    End Sub
    ''' <summary>
    ''' Filters by registration date between the two pickers, with .Date removing each picker's
    ''' time. If the start is after the end, BETWEEN matches nothing.
    ''' </summary>
    Private Sub LISTAR_POR_data()

        Dim DataInicio As Date = textoDataInicio.Value.Date
        Dim dataFim As Date = textoDataFim.Value.Date

        Dim ORDENACAO As String = "P.DataRegisto DES"

        If selectorPorDataCrescente.Checked = True Then
            ORDENACAO = "P.DataRegisto ASC"
        Else
            ORDENACAO = "P.DataRegisto DESC"
        End If

        ' The dates become text through VB's default Date-to-String conversion, which follows the
        ' current culture, and CDATE in the query has to read that text back.
        Dim FILTRO As String = "CDATE(P.DataRegisto) BETWEEN CDATE('" & DataInicio & "')" & " AND " & "CDATE('" & dataFim & "')"

        CARREGAR_TABELA_GERAL12(FILTRO, ORDENACAO)
    End Sub
    Private Sub botaoBuscarPorPreco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        LISTAR_POR_PRECO()
    End Sub
    ''' <summary>
    ''' Looks up the micro-category code from the combo text and filters on it. "TODAS CATEGORIAS"
    ''' in any letter case, or an empty combo, leaves the filter empty, and Ordenacao50 keeps its
    ''' empty default.
    ''' </summary>
    Private Sub LISTAR_POR_CATEGORIA()
        Dim FILTRO As String = ""
        If UCase(comboMicroCategoria.Text) <> (UCase("TODAS CATEGORIAS")) And Not comboMicroCategoria.Text = "" Then
            ' A new ProdutoMicroCategoria22 is created on every selection change, using the shared
            ' connection string.
            Dim MMCP As New Torvalor.UniversalForms.ProdutoMicroCategoria22(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim codigoDeCategoria As String = MMCP.BUSCAR_CODIGO_DE_MICRO_CATEGORIA(comboMicroCategoria.Text)


            FILTRO = "P.CodigoMicroCategoriaProduto = '" & codigoDeCategoria & "'"
        End If


        CARREGAR_TABELA_GERAL12(FILTRO)
    End Sub
    ''' <summary>
    ''' Lists all products, with an empty filter, in the chosen order. Data, Preço and Nome map to
    ''' their columns and any other text falls back to the name; for example, Preço with the
    ''' descending selector gives P.PrecoDeVenda DESC.
    ''' </summary>
    Private Sub LISTAR_COM_ORDENACAO_GERAL()
        Try
            Dim CampoOrdenacao As String = ""
            If comboOrdenacaoGeral.Text = "Data" Then
                CampoOrdenacao = "P.DataRegisto"
            ElseIf comboOrdenacaoGeral.Text = "Preço" Then
                CampoOrdenacao = "P.PrecoDeVenda"
            ElseIf comboOrdenacaoGeral.Text = "Nome" Then
                CampoOrdenacao = "P.Designacao"
            Else
                CampoOrdenacao = "P.Designacao"
            End If


            Dim CriterioCrescente As String = "ACS"
            If selectorOrdenacaoGeralCrescente.Checked = True Then
                CriterioCrescente = "ASC"
            Else
                CriterioCrescente = "DESC"
            End If
            Dim ORDENACAO As String = CampoOrdenacao & " " & CriterioCrescente & ""

            Dim FILTRO As String = ""
            CARREGAR_TABELA_GERAL12(FILTRO, ORDENACAO)


        Catch ex As Exception
            If Me.IsHandleCreated Then MessageBox.Show(ex.Message, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try

    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so each character typed reloads the grid.
    ''' </summary>
    Private Sub textoPrsquisaPorNome_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPrsquisaPorNome.TextChanged
        listar_POR_NOME()
    End Sub
    ''' <summary>
    ''' Runs on every change of Checked, whether the selector became checked or unchecked.
    ''' </summary>
    Private Sub selectorOrdemNomeCrescente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorOrdemNomeCrescente.CheckedChanged
        listar_POR_NOME()
    End Sub
    Private Sub selectorOrdemNomeDecrescente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorOrdemNomeDecrescente.CheckedChanged
        listar_POR_NOME()
    End Sub


    Private Sub comboMicroCategoria_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMicroCategoria.SelectedIndexChanged
        LISTAR_POR_CATEGORIA()
    End Sub


    ''' <summary>
    ''' The price order selectors reload using whatever the two bound boxes hold at that moment.
    ''' </summary>
    Private Sub selectorPorPrecoCrescente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorPorPrecoCrescente.CheckedChanged
        LISTAR_POR_PRECO()
    End Sub
    Private Sub selectorPorPrecoDecrescente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorPorPrecoDecrescente.CheckedChanged
        LISTAR_POR_PRECO()
    End Sub

    ''' <summary>
    ''' Either picker reloads the grid on every value change.
    ''' </summary>
    Private Sub textoDataInicio_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataInicio.ValueChanged
        LISTAR_POR_data()
    End Sub
    Private Sub textoDataFim_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoDataFim.ValueChanged
        LISTAR_POR_data()
    End Sub
    ''' <summary>
    ''' Runs the date search again with the pickers' current values.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        LISTAR_POR_data()
    End Sub
    Private Sub selectorPorDataCrescente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorPorDataCrescente.CheckedChanged
        LISTAR_POR_data()
    End Sub
    Private Sub selectorPorDataDecrescente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorPorDataDecrescente.CheckedChanged
        LISTAR_POR_data()
    End Sub

    ''' <summary>
    ''' The three promotion selectors share one reload, so it runs on each Checked change of any of
    ''' them.
    ''' </summary>
    Private Sub selectorPorPromocaoTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorPorPromocaoTodos.CheckedChanged
        LISTAR_POR_PROMOCAO()
    End Sub
    Private Sub selectorPorPromocaoSim_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorPorPromocaoSim.CheckedChanged
        LISTAR_POR_PROMOCAO()
    End Sub
    Private Sub selectorPorPromocaoNao_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorPorPromocaoNao.CheckedChanged
        LISTAR_POR_PROMOCAO()
    End Sub
    ''' <summary>
    ''' botaoPesquisar always runs the price search, whichever search was used last.
    ''' </summary>
    Private Sub botaoPesquisar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoPesquisar.Click
        LISTAR_POR_PRECO()
    End Sub
    Private Sub comboOrdenacaoGeral_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboOrdenacaoGeral.SelectedIndexChanged
        LISTAR_COM_ORDENACAO_GERAL()
    End Sub


    Private Sub selectorOrdenacaoGeralCrescente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorOrdenacaoGeralCrescente.CheckedChanged
        LISTAR_COM_ORDENACAO_GERAL()
    End Sub
    Private Sub selectorOrdenacaoGeralDecrescente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorOrdenacaoGeralDecrescente.CheckedChanged
        LISTAR_COM_ORDENACAO_GERAL()
    End Sub

    ''' <summary>
    ''' DisplayedCells sizes the columns to the visible cells' content; None keeps the current
    ''' widths.
    ''' </summary>
    Private Sub selectorAjustarTela_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorAjustarTela.CheckedChanged
        If selectorAjustarTela.Checked = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Opens the write-off history for the selected code. No reload follows, unlike the dialogs
    ''' that change stock.
    ''' </summary>
    Private Sub subItemHistoricoDeBaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subItemHistoricoDeBaixa.Click

        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoProduto As String = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value

            Dim VerHistorico As New F02RelatBaixaDeEstoqueSuper
            VerHistorico.rodapeCodigoProduto.Text = CodigoProduto
            VerHistorico.ShowDialog()
        Else
            Dim mmm = ("Por favor, seleccione um produto!")
            MessageBox.Show(mmm, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' A write-off needs the cash check, one selected row and a stock above zero from
    ''' BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA. The grid's stock column is not
    ''' used for this check.
    ''' </summary>
    Private Sub DAR_BAIXA_DE_ESTOQUE()
        If VERIFICAR_E_VALIDAR_CAIXA() = True Then
            If tabelaProdutos.SelectedRows.Count = 1 Then

                Dim CodigoProduto As String = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value
                Dim EXISTENCIA As Integer = lt.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(CodigoProduto)
                If EXISTENCIA > 0 Then
                    Dim FRM_DARBAIXA As New FrmDarBaixa17
                    FRM_DARBAIXA.rodapeIdProduto.Text = CodigoProduto
                    ' The Integer quantity is converted implicitly to text for the label; for
                    ' example, 12 becomes "12".
                    FRM_DARBAIXA.rodapeExistencia.Text = EXISTENCIA
                    FRM_DARBAIXA.ShowDialog()
                    CARREGAR_TABELA_GERAL12("")
                Else
                    Dim mmm = ("Não pode fazer baixa, porque não há produto no stock!")
                    MessageBox.Show(mmm, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                Dim mmm = ("Por favor, seleccione um produto!")
                MessageBox.Show(mmm, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub subItemBaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subItemBaixa.Click
        DAR_BAIXA_DE_ESTOQUE()
    End Sub

    ''' <summary>
    ''' Reloads the full list with no filter or ordering whenever this selector changes, in either
    ''' direction.
    ''' </summary>
    Private Sub selectorEstadoVencimento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles selectorEstadoVencimento.CheckedChanged
        CARREGAR_TABELA_GERAL12("")
    End Sub

    ''' <summary>
    ''' Enter (vbCr) runs the exact code search whether or not the flexible option is checked.
    ''' </summary>
    Private Sub textoPorCodigo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoPorCodigo.KeyPress
        If e.KeyChar = vbCr Then
            LISTAR_POR_CODIGO_MANUAL_OU_POR_CODIGO_DE_BARRAS()
        End If
    End Sub

    ''' <summary>
    ''' With selectorFlexibilizarPorCodigo checked, every keystroke runs the exact-match search, so
    ''' a partly typed code lists only products whose code equals that partial text.
    ''' </summary>
    Private Sub textoPorCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPorCodigo.TextChanged
        If selectorFlexibilizarPorCodigo.Checked = True Then
            LISTAR_POR_CODIGO_MANUAL_OU_POR_CODIGO_DE_BARRAS()
        End If
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        LISTAR_POR_CODIGO_MANUAL_OU_POR_CODIGO_DE_BARRAS()
    End Sub

    Private Sub ExcluirDefinitivamenteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcluirDefinitivamenteToolStripMenuItem.Click
        EXCLUIR_DEFINITIVAMENTE_ESTE_PRODUTO()
    End Sub

    Private Sub botaoCategorias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoCategorias.Click
        ABRIR_CATEGORIA_DE_PRODUTOS()
    End Sub

    Private Sub botaoEstadoDeVencimento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEstadoDeVencimento.Click

    End Sub


    ''' <summary>
    ''' Enter runs the price search only when this box holds a number. The other box is still read
    ''' and counts as 0 when it is not numeric.
    ''' </summary>
    Private Sub textoPrecoMinimo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoPrecoMinimo.KeyPress

        If e.KeyChar = vbCr And IsNumeric(textoPrecoMinimo.Text) Then
            LISTAR_POR_PRECO()
        End If
    End Sub

    Private Sub textoPrecoMaximo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoPrecoMaximo.KeyPress

        If e.KeyChar = vbCr And IsNumeric(textoPrecoMaximo.Text) Then
            LISTAR_POR_PRECO()
        End If
    End Sub

    ''' <summary>
    ''' Colours the box red while its text is not numeric, including when it is empty, in which case
    ''' LISTAR_POR_PRECO uses 0 for this bound.
    ''' </summary>
    Private Sub textoPrecoMaximo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPrecoMaximo.TextChanged

        If IsNumeric(textoPrecoMaximo.Text) Then
            textoPrecoMaximo.ForeColor = Color.Black

        Else
            textoPrecoMaximo.ForeColor = Color.Red
        End If

    End Sub

    Private Sub textoPrecoMinimo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPrecoMinimo.TextChanged
        If IsNumeric(textoPrecoMinimo.Text) Then
            textoPrecoMinimo.ForeColor = Color.Black

        Else
            textoPrecoMinimo.ForeColor = Color.Red
        End If


    End Sub

    Private Sub botaoGerirCategorias_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoGerirCategorias.LinkClicked
        ABRIR_CATEGORIA_DE_PRODUTOS()
    End Sub

    Private Sub botaoDesactivar1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoDesactivar1.Click
        DESACTIVAR_ESTE_PRODUTO_P_RECICLAGEM()
    End Sub
End Class
