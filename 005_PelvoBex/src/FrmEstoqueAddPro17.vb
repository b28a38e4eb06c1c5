' Adds a stock lot for one product. On load it creates a lot for the product code already in
' rodapeCodigoProduto, fills the form with that product's prices, units and suppliers, and lists
' the lot's additional costs. Any edit to quantity, unit, purchase price or warehouse cost reruns
' CALCULAR_PRECOS, which keeps the unit and total purchase and cost figures in the rodape fields
' and legenda labels. Saving checks the inputs and the expiry date, writes the lot through le and,
' only when that succeeds, may recompute the product's sale price before closing. botaoSalvar
' instead asks le to delete the lot created on load.
Imports Lanrobex
Imports NAVEGANDO.NÓS_GOSTAMOS

Public Class FrmEstoqueAddPro17

    ''' <summary>
    ''' Product data access, used both to read the product when the form opens and to write new
    ''' prices in ACTUALIZAR_O_PRECO_DE_VENDA.
    ''' </summary>
    Dim pd As New Produto17(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Lot data access shared by the price statistics, the lot update on save and the lot deletion
    ''' in botaoSalvar.
    ''' </summary>
    Dim le As New LoteEstoqueSuper(dalbenia.String_de_Conexao)
    Dim ss As New LoteEstoqueSuper(dalbenia.String_de_Conexao)

    Private Sub BUSCAR_E_ESCREVER()
        LISTAR_FORNECEDORES()
        Dim codigo As String
        Dim p As New Produto17(dalbenia.String_de_Conexao)
        ' The product code must already be in rodapeCodigoProduto at this point; every later
        ' lookup and update on this form is keyed by it.
        codigo = rodapeCodigoProduto.Text
        p = pd.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(codigo, NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo)
        legendaProduto.Text = p.Designacao
        rodapeCodigoCriterioPreco.Text = p.Criterio_do_preco_CODIGO
        ' FormatNumber rounds these stored values to two decimals. ACTUALIZAR_O_PRECO_DE_VENDA
        ' compares against the rounded text, not the raw product values.
        rodapeTaxaDeLucro.Text = FormatNumber(p.Margem_de_Lucro, 2)
        rodapePrecoDeCompraAntigo.Text = FormatNumber(p.Preco_de_Compra, 2)
        rodapePrecoDeVendaAntigo.Text = FormatNumber(p.Preco_de_Venda_Com_Desconto_Com_Imposto, 2)
        ' The arbitrary price starts out equal to the current sale price with discount and tax.
        rodapePrecoArbitrario.Text = FormatNumber(p.Preco_de_Venda_Com_Desconto_Com_Imposto, 2)
        rodapeAutoActualizacao.Text = p.Auto_Actualizar_precos.ToString
        rodapeExpira.Text = p.Este_produto_Expira.ToString
        rodapeCodigoUnidadeGrossista.Text = p.Codigo_Unidade_Grossista
        rodapeQuantidadeGrassista.Text = p.QuantidadeGrossista
        ' The combo always has two entries: the literal "Unidades", which CALCULAR_PRECOS counts
        ' with factor 1, and the product's own unit name, which is multiplied by the wholesale
        ' quantity unless its uppercase form is UN, UNIDADE or UNIDADES.
        comboUnidades.Items.Clear()
        comboUnidades.Items.Add("Unidades")
        comboUnidades.Items.Add(p.Nome_Unidade)
        ' Assigning this text fires textoPrecoCompra_TextChanged, so the totals are recalculated
        ' now that the unit and wholesale quantity fields are filled.
        textoPrecoCompra.Text = p.Preco_de_Compra
        ' The expiry date input is shown only for products that expire, and Label11 takes its
        ' place otherwise.
        textoDataExpiracao.Visible = p.Este_produto_Expira


        Label11.Visible = Not p.Este_produto_Expira

        ' The comparison ignores case. For any criterion other than EST, three lot queries fill
        ' the minimum, average and maximum purchase prices, each rounded to two decimals by
        ' FormatNumber.
        If UCase(p.Criterio_do_preco_CODIGO) <> "EST" Then
            'Procurar o preço máximo e mínimo deste produto no lote
            Dim pMin As Double = FormatNumber(le.BUSCAR_PRECO_MAX_MIN_OU_MEDIO_DESTE_PRODUTO(codigo, "Min"), 2)
            Dim pMed As Double = FormatNumber(le.BUSCAR_PRECO_MAX_MIN_OU_MEDIO_DESTE_PRODUTO(codigo, "Med"), 2)
            Dim pMax As Double = FormatNumber(le.BUSCAR_PRECO_MAX_MIN_OU_MEDIO_DESTE_PRODUTO(codigo, "Max"), 2)
            rodapePrecoMinimo.Text = pMin
            rodapePrecoMedio.Text = pMed
            rodapePrecoMaximo.Text = pMax
        End If
    End Sub


    Private Sub ACTUALIZAR_O_PRECO_DE_VENDA(ByVal Controlar_data_de_expiracao50 As String)
        ' rodapeAutoActualizacao holds the text form of the product's Auto_Actualizar_precos flag,
        ' so CBool reads it back as True or False.
        If CBool(rodapeAutoActualizacao.Text) = True Then
            'Preço de venda
            Dim CODIGO_DO_PRODUTO As String = rodapeCodigoProduto.Text
            Dim CODIGO_DO_CRITERIO_DO_PRECO As String = rodapeCodigoCriterioPreco.Text
            ' The product's own price criterion code is passed as the statistic to fetch, so the
            ' global unit purchase price depends on how the product is configured.
            Dim PRECO_DE_COMPRA_UNITARIO_GLOBAL As Double = le.BUSCAR_PRECO_MAX_MIN_OU_MEDIO_DESTE_PRODUTO(CODIGO_DO_PRODUTO, CODIGO_DO_CRITERIO_DO_PRECO)

            Dim PERCENTAGEM_DO_LUCRO As Double = CDbl(rodapeTaxaDeLucro.Text)
            ' Sale price is the global purchase price plus the margin as a percentage. For
            ' example, 100 at 25% gives 25 added and a new price of 125.
            Dim VALOR_ACRESCIDO_COMO_LUCRO As Double = PRECO_DE_COMPRA_UNITARIO_GLOBAL * (PERCENTAGEM_DO_LUCRO / 100)
            Dim PRECO_DE_COMPRA_MAIS_O_LUCRO As Double = PRECO_DE_COMPRA_UNITARIO_GLOBAL + VALOR_ACRESCIDO_COMO_LUCRO

            Dim PRECO_DE_COMPRA_UNITARIO_PARA_ESTE_PRODUTO_ANTIGO As Double = rodapePrecoDeCompraAntigo.Text
            Dim PRECO_DE_VENDA_ANTIGO As Double = rodapePrecoDeVendaAntigo.Text

            ' Both old values went through two-decimal rounding, so a global price with more
            ' decimals never matches exactly and goes to the update branch.
            If PRECO_DE_COMPRA_UNITARIO_GLOBAL = PRECO_DE_COMPRA_UNITARIO_PARA_ESTE_PRODUTO_ANTIGO And PRECO_DE_VENDA_ANTIGO = PRECO_DE_COMPRA_MAIS_O_LUCRO Then
                MessageBox.Show("OS PREÇOS FORAM MANTIDOS")
            Else
                'OS PREÇOS VÃO SER ACTUALIZADOS


                Dim TOTAL_DOS_CUSTOS_GERAIS As Double = rodapeCustosGerais.Text

                'CUSTOS DE ARMAZÉM
                Dim TOTAL_DO_CUSTO_DE_ARMAZEM As Double = rodapeCustoDeArmazem.Text

                'OS PREÇOS E AS TAXAS SÃO ACTUALIZADOS POR AQUI 
                'ACTUALIZAR SÓ OS PREÇOS DO PRODUTO A PARTIR DA TAXA DE LUCRO DADA
                Dim RESPOSTA_DO_PRODUTO As Boolean = pd.ACTUALIZAR_SO_PRECOS_DE_COMPRA_E_DE_VENDA_e_a_taxa(CODIGO_DO_PRODUTO, PRECO_DE_COMPRA_UNITARIO_GLOBAL, TOTAL_DOS_CUSTOS_GERAIS, TOTAL_DO_CUSTO_DE_ARMAZEM, PRECO_DE_COMPRA_MAIS_O_LUCRO, PERCENTAGEM_DO_LUCRO)

                ' The argument must be text that CBool can convert, otherwise this line throws.
                If CBool(Controlar_data_de_expiracao50) Then
                    'fazer acçções relativas à data de exirpiração do produto
                    Dim lES2 As New LoteEstoqueSuper(dalbenia.String_de_Conexao)

                End If


                ' Only the product price update decides which message is shown.
                If RESPOSTA_DO_PRODUTO = True Then
                    MessageBox.Show("Os preços foram actualizados com sucesso!")
                Else
                    MessageBox.Show("Falha ao tentar actualizar os preços!")
                End If

            End If

        Else


            'NÃO FAZER NADA, POIS O PRODUTO NÃO ESTÁ  PARA PERMITIR AUTO ACTUALIZAÇÕES

        End If

    End Sub

    Private Sub ACTUALIZAR_DADOS_DO_LOTE()

        Dim LOTE As String = rodapeCodigoLote.Text
        Dim CODIGO_PRODUTO As String = rodapeCodigoProduto.Text
        Dim FORNECEDOR As String = rodapeCodigoFornecedor.Text
        ' CDate parses the date picker's displayed text, so the result follows the current
        ' culture's date format.
        Dim DATA_EXPIRACAO As Date = CDate(textoDataExpiracao.Text)
        Dim COMENTARIO As String = "Sem comentário"

        'QUANTIDADE TOTAL DO PRODUTO INTRODUZIDO NO LOTE
        'Quantidade de Item comprada no lote
        Dim QUANTIDADE_DE_ITEM_COMPRADO As Integer = CInt(textoQuantidade.Text)
        ' Plain CInt is used here, while CALCULAR_PRECOS uses CInt(CDbl(...)) on the same field.
        ' Both round to the nearest whole number.
        Dim QUANTIDADE_UNIDADE_GROSSISTA As Integer = CInt(rodapeQuantidadeGrassista.Text)

        Dim UNIDADE_INSERIDA As String = UCase(comboUnidades.Text)
        ' Same unit rule as CALCULAR_PRECOS, so the saved quantity matches what the form showed.
        ' For example, 10 items with a wholesale quantity of 12 store 120, or 10 if the unit is
        ' Unidades.
        If UNIDADE_INSERIDA = "UN" Or UNIDADE_INSERIDA = "UNIDADE" Or UNIDADE_INSERIDA = "UNIDADES" Then
            QUANTIDADE_UNIDADE_GROSSISTA = 1
        End If

        Dim QUANTIDADE_TOTAL_de_produto As Integer = QUANTIDADE_DE_ITEM_COMPRADO * QUANTIDADE_UNIDADE_GROSSISTA

        'Preço de compra Total
        Dim PRECO_UNITARIO_de_compra As Double = CDbl(rodapePrecoDeCompraUnitario.Text)
        Dim PRECO_TOTAL_de_compra As Double = CDbl(rodapePrecoDeCompraTotal.Text)

        'Custo Adicional Unitario de compra
        Dim CUSTO_ADICIONAL_unitario As Double = CDbl(rodapeCustoAdicionalUnitario.Text)
        ' Custo Adicional Total
        Dim CUSTO_ADICIONAL_Total As Double = CDbl(rodapeCustosGerais.Text)
        Dim FACTURA_DO_PRODUTO As String = textoNumeroDaFctura.Text

        'ARMAZÉM DE COMPRA
        Dim ARMAZEM_DE_COMPRA As Object = 0

        'CUSTO DE ARMAZEM DE COMPRA
        Dim CUSTO_DE_ARMAZEM_DE_COMPRA As Double = 0
        If IsNumeric(textoCustoDeArmazem.Text) Then
            CUSTO_DE_ARMAZEM_DE_COMPRA = CDbl(textoCustoDeArmazem.Text)
        End If

        Dim RESPOSTA_DE_ACTUALIZACAO_DO_LOTE As String = le.ACTUALIZAR_DADOS_DO_LOTE11(CODIGO_PRODUTO, LOTE, PRECO_UNITARIO_de_compra, DATA_EXPIRACAO, QUANTIDADE_TOTAL_de_produto, COMENTARIO, FORNECEDOR, PRECO_TOTAL_de_compra, CUSTO_ADICIONAL_unitario, CUSTO_ADICIONAL_Total, FACTURA_DO_PRODUTO, ARMAZEM_DE_COMPRA, CUSTO_DE_ARMAZEM_DE_COMPRA)
        ' The lot update answers with a string, which must convert to a Boolean for CBool to work.
        If CBool(RESPOSTA_DE_ACTUALIZACAO_DO_LOTE) Then
            MessageBox.Show("ESTOQUE ADICIONADO COM SUCESSO!", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' This runs only after the lot update reports success, and then the form closes. CBool
            ' needs ControlarStoque to be text it can convert, such as "True" or "False".
            ACTUALIZAR_O_PRECO_DE_VENDA(ControlarStoque)
            ' The form closes only after a successful save. On failure it stays open with the same
            ' lot code so the user can retry.
            Close()
        Else
            MessageBox.Show("Os dados não foram gravados!", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub LISTAR_CUSTOS()
        Dim lista As List(Of CustosAdicionaisDoLoteSuper)
        ' This local variable hides the form's le field. It is a costs object, not the lot object.
        Dim le As New CustosAdicionaisDoLoteSuper(dalbenia.String_de_Conexao)
        lista = New List(Of CustosAdicionaisDoLoteSuper)
        lista = le.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(rodapeCodigoLote.Text)
        Dim i As Integer = 0
        tabelaProdutos.Rows.Clear()
        For Each produto As CustosAdicionaisDoLoteSuper In lista

            i += 1
            ' The cost id goes into the fourth column (index 3), which adicionar_ou_excluir reads
            ' back to delete a cost.
            Dim idDoCusto As String = produto.CodigoCustoDoLote
            Dim nome As String = produto.Designacao
            Dim preco As Double = produto.Preco_Total


            tabelaProdutos.Rows.Add(i, nome, preco, idDoCusto)
        Next
        ' After every refresh no row is selected, so a deletion always needs a fresh, explicit
        ' selection.
        tabelaProdutos.ClearSelection()

    End Sub


    Private Sub LISTAR_FORNECEDORES()
        Dim c As New Cliente(dalbenia.String_de_Conexao, "Fornecedor")
        ' Clearing first means repeated calls, such as the two during load, do not duplicate
        ' supplier names.
        comboFornecedor.Items.Clear()

        Dim lista As New List(Of String)
        lista = c.LISTAR_NOMES_DE_CLINTES()
        For Each nome As String In lista
            comboFornecedor.Items.Add(nome)
        Next

    End Sub


    'AQUI FAZEMOS O ADD DO LOTE
    Private Sub INICIALIZAR_LOTE()

        Dim CIA As New CustosAdicionaisDoLoteSuper(dalbenia.String_de_Conexao)
        Dim CODIGO_DO_PRODUTO As String = rodapeCodigoProduto.Text

        ' Creates the lot for this product on the server and returns its code. Every cost list,
        ' cost total, update and deletion on this form uses that code.
        Dim CODIGO_DO_LOTE As String = CIA.INICIALIZAR_ESTOQUE11(CODIGO_DO_PRODUTO, USER_NAME, USER_NAME)
        rodapeCodigoLote.Text = CODIGO_DO_LOTE
        LISTAR_CUSTOS()
        ' This runs before BUSCAR_E_ESCREVER has filled the price and unit fields, so the first
        ' pass mostly yields zeros until those fields' change events recalculate.
        CALCULAR_PRECOS()

    End Sub

    Private Sub CALCULAR_PRECOS()
        'VERIFICAÇÃO DE DADOS PREENCHIDOS
        'A GENTE PODE IR ADICIONANDO CUSTOS

        Dim QUANTIDADE_TOTAL_de_produto As Double = 0

        Dim QUANTIDADE_DE_ITEM_COMPRADO As Integer = 0
        ' A non-numeric or empty quantity leaves the total quantity at 0, which zeroes the
        ' purchase total and the unit additional cost below.
        If (IsNumeric(textoQuantidade.Text)) Then
            QUANTIDADE_DE_ITEM_COMPRADO = CInt(textoQuantidade.Text)

            'Preço de compra Total
            Dim CONSTANTE_DA_QUANTIDADE_GROSISTA As Integer = 1

            Dim UNIDADE_INSERIDA As String = UCase(comboUnidades.Text)

            If UNIDADE_INSERIDA = "UN" Or UNIDADE_INSERIDA = "UNIDADE" Or UNIDADE_INSERIDA = "UNIDADES" Then
                CONSTANTE_DA_QUANTIDADE_GROSISTA = 1
            Else
                ' CDbl first accepts decimal text, and CInt then rounds it to a whole multiplier.
                CONSTANTE_DA_QUANTIDADE_GROSISTA = CInt(CDbl(rodapeQuantidadeGrassista.Text))
            End If

            QUANTIDADE_TOTAL_de_produto = QUANTIDADE_DE_ITEM_COMPRADO * CONSTANTE_DA_QUANTIDADE_GROSISTA

        End If

        'Custos gerais
        Dim CUSTOS_GERAIS As Double = 0

        If (IsNumeric(rodapeCustosGerais.Text)) Then
            CUSTOS_GERAIS = CDbl(rodapeCustosGerais.Text)
        End If

        Dim CUSTO_DE_ARMAZEM1 As Double = 0

        If (IsNumeric(textoCustoDeArmazem.Text)) Then
            CUSTO_DE_ARMAZEM1 = CDbl(textoCustoDeArmazem.Text)
        End If
        ' ESTABELECER O VALOR DO CUSTO ADICIONAL, E ESTABELECER O TOTAL DOS OUTROS PRODUTOS
        Dim CUSTO_ADICIONAL_TOTAL As Double = CUSTOS_GERAIS + CUSTO_DE_ARMAZEM1

        'Custo Adicional Unitario
        Dim CUSTO_ADICIONAL_Unitario As Double
        ' The guard avoids dividing by zero when no quantity is known. For example, 600 in costs
        ' over 120 units gives 5 per unit.
        If QUANTIDADE_TOTAL_de_produto > 0 Then
            CUSTO_ADICIONAL_Unitario = CUSTO_ADICIONAL_TOTAL / QUANTIDADE_TOTAL_de_produto
        Else
            CUSTO_ADICIONAL_Unitario = 0
        End If

        rodapeCustoAdicionalUnitario.Text = CUSTO_ADICIONAL_Unitario
        rodapeCustoAdicionalTotal.Text = CUSTO_ADICIONAL_TOTAL

        ' The "#,###.00" format prints values below 1 without a leading zero, for example .50. Any
        ' space used as a group separator by the culture is turned into a dot.
        legendaCustoAdicionalUintario.Text = CUSTO_ADICIONAL_Unitario.ToString("#,###.00").Replace(" ", ".")
        legendaCustoAdicionalTotal.Text = CUSTO_ADICIONAL_TOTAL.ToString("#,###.00").Replace(" ", ".")

        Dim PRECO_UNITARIO_de_compra As Double = 0

        If (IsNumeric(textoPrecoCompra.Text)) Then
            PRECO_UNITARIO_de_compra = CDbl(textoPrecoCompra.Text)
        End If

        ' For example, 2.00 per unit over 120 units gives 240.00.
        Dim PRECO_TOTAL_de_compra As Double = PRECO_UNITARIO_de_compra * QUANTIDADE_TOTAL_de_produto

        rodapePrecoDeCompraUnitario.Text = PRECO_UNITARIO_de_compra
        rodapePrecoDeCompraTotal.Text = PRECO_TOTAL_de_compra

        legendaPrecoDeCompraUnitario.Text = PRECO_UNITARIO_de_compra.ToString("#,###.00").Replace(" ", ".")
        legendaPrecoDeCompraTotal.Text = PRECO_TOTAL_de_compra.ToString("#,###.00").Replace(" ", ".")

        ' Despite its name, PRECO_TOTAL_de_CUSTO holds the per-unit cost (2.00 + 5.00 = 7.00), and
        ' PRECO_UNITÁRIO_de_CUSTO holds the total (240 + 600 = 840). Each is written to the
        ' matching unit or total field below.
        Dim PRECO_TOTAL_de_CUSTO As Double = (PRECO_UNITARIO_de_compra + CUSTO_ADICIONAL_Unitario)
        Dim PRECO_UNITÁRIO_de_CUSTO As Double = (PRECO_TOTAL_de_compra + CUSTO_ADICIONAL_TOTAL)

        rodapePrecoDeCustoUnitario.Text = PRECO_TOTAL_de_CUSTO
        rodapePrecoDeCustoTotal.Text = PRECO_UNITÁRIO_de_CUSTO

        legendaPrecoDeCustoUnitario.Text = PRECO_TOTAL_de_CUSTO.ToString("#,###.00").Replace(" ", ".")
        legendaPrecoDeCustoTotal.Text = PRECO_UNITÁRIO_de_CUSTO.ToString("#,###.00").Replace(" ", ".")

    End Sub

    Private Sub adicionar_ou_excluir(ByVal Sinal_mais_ou_menos50 As String)

        Dim CAD As New CustosAdicionaisDoLoteSuper(dalbenia.String_de_Conexao)

        If Sinal_mais_ou_menos50 = "+" Then
            ' A cost can only be added once a quantity exists, because the cost form receives that
            ' quantity along with the lot code.
            If Not textoQuantidade.Text = "" Then
                Dim ADD As New FrmCadastroCustosAdd17
                ADD.rodapeCodigoLote.Text = rodapeCodigoLote.Text
                ADD.rodapeQuantidadeNoLote.Text = textoQuantidade.Text
                ' The dialog is modal. The list, the cost total and the prices are refreshed only
                ' after it closes, whether or not a cost was added.
                ADD.ShowDialog()
                LISTAR_CUSTOS()
                ' The server's total for the lot replaces rodapeCustosGerais before recalculating,
                ' so the totals always reflect the stored costs.
                rodapeCustosGerais.Text = CAD.BUSCAR_CUSTO_ADICIONAL_TOTAL(rodapeCodigoLote.Text)
                CALCULAR_PRECOS()
            Else
                MessageBox.Show("Por favor informe a quantidade")
            End If

        ElseIf Sinal_mais_ou_menos50 = "-" Then
            If tabelaProdutos.SelectedRows.Count = 0 Then
                MessageBox.Show("Por favor seleccione um custo")
                Exit Sub
            End If
            ' The value is read from the hidden id column that LISTAR_CUSTOS fills, not from the
            ' row number in the first column.
            Dim idDoItem As String = tabelaProdutos.SelectedRows(0).Cells(3).Value 'ACESSO À CELULA "3" DA COLUNA
            Dim RESULTADO_DA_EXCLUSAO As Boolean = CAD.EXCLUIR_ITEM(idDoItem)

            If RESULTADO_DA_EXCLUSAO = True Then
                Dim RESPOSTA As String = "EXCLUÍDO COM SUCESSO!"
                MessageBox.Show(RESPOSTA, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                'ACTUALIZAR A LISTA E O VALOR 
                LISTAR_CUSTOS()
                rodapeCustosGerais.Text = CAD.BUSCAR_CUSTO_ADICIONAL_TOTAL(rodapeCodigoLote.Text)
                CALCULAR_PRECOS()
            Else
                Dim RESPOSTA As String = "Não foi possível excluir este custo!"
                MessageBox.Show(RESPOSTA, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            ' Only "+" and "-" are handled; the two menu handlers below pass nothing else.
            MessageBox.Show("Nenhum sinal definido!")

        End If

    End Sub

    Private Sub comboFornecedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboFornecedor.SelectedIndexChanged
        Dim cli = New Cliente(dalbenia.String_de_Conexao, "Fornecedor")
        ' The code is looked up by display name, so two suppliers with the same name would resolve
        ' to whichever the lookup returns.
        rodapeCodigoFornecedor.Text = cli.BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(comboFornecedor.Text)

    End Sub

    Private Sub comboUnidades_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboUnidades.SelectedIndexChanged
        ' A unit change switches the multiplier between 1 and the wholesale quantity.
        CALCULAR_PRECOS()
    End Sub

    Private Sub itemExcluir_Click(sender As Object, e As EventArgs) Handles itemExcluir.Click
        adicionar_ou_excluir("-")

    End Sub

    Private Sub itemAddCusto_Click(sender As Object, e As EventArgs) Handles itemAddCusto.Click
        adicionar_ou_excluir("+")
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        ' Because KeyPress blocks typing in this combo, non-empty text here means a supplier was
        ' picked from the list.
        If Not comboFornecedor.Text = "" Then
            If Not textoQuantidade.Text = "" Then
                If Not textoPrecoCompra.Text = "" Then

                    Dim valor As Boolean = False

                    ' Value is read from the picker directly, while ACTUALIZAR_DADOS_DO_LOTE
                    ' parses its Text.
                    Dim Data_de_Expiracao As Date = textoDataExpiracao.Value
                    Dim Hoje As Date = Now.Date
                    Dim Data_de_comparacao As Date = Hoje.Date

                    ' valor is still False when this is tested, so the branch is entered whatever
                    ' the date, and the real date check is the days comparison below.
                    If Date.Compare(Data_de_Expiracao, Data_de_comparacao) > 0 Or valor = False Then


                        Try
                            ' A conversion error is swallowed and leaves valor False.
                            valor = CBool(rodapeExpira.Text)
                        Catch ex As Exception
                        End Try

                        Dim DIAS_DE_ALERTA_PARA_NEGOCIOS As Integer = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento
                        Dim Dias_Restantes_Para_a_expiracao As Integer = Torvalor.Tempo.Dias_Restantes_desta_data_para_aquela_data(Data_de_comparacao, Data_de_Expiracao)
                        ' The lot is saved only when more days remain than the configured alert
                        ' threshold, whether or not rodapeExpira marks the product as expiring.
                        If Dias_Restantes_Para_a_expiracao > DIAS_DE_ALERTA_PARA_NEGOCIOS Then
                            ACTUALIZAR_DADOS_DO_LOTE()
                        Else
                            Dim RESPOSTA As String = "Produto prestes a expirar, já só faltam " & Dias_Restantes_Para_a_expiracao & " dias"
                            MessageBox.Show(RESPOSTA, "Validação de campos", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        End If

                    Else
                        Dim RESPOSTA As String = "A data de expiração deve ser superios à hoje"
                        MessageBox.Show(RESPOSTA, "Validação de campos", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If
                Else
                    MessageBox.Show("Por favor informe o preço de compra!", "Validação de campos", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            Else
                MessageBox.Show("Por favor informe a quantidade!", "Validação de campos", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If
        Else
            MessageBox.Show("Por favor informe o nome do fornecedor!", "Validação de campos", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub botaoSalvar_Click(sender As Object, e As EventArgs) Handles botaoSalvar.Click
        Dim LOTE As String = rodapeCodigoLote.Text
        ' Cancelling deletes the lot created in INICIALIZAR_LOTE. The form closes only if the
        ' deletion succeeds, so a failed cancel keeps the lot code available for another try.
        Dim RESULTADO_DE_ACTUALIZACAO_DO_ESTADO As Boolean = le.EXCLUIR_ESTE_LOTE(LOTE)
        If RESULTADO_DE_ACTUALIZACAO_DO_ESTADO Then
            Close()
        Else
            Dim SUCESSO As String = "Não foi possível calcelar a operação!"
            Dim INSUCESSO As String = "Tente novamente."
            Dim PARAGRAFO As String = SUCESSO & vbNewLine & INSUCESSO
            MessageBox.Show(PARAGRAFO, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The diagnostic footer panels are visible only when the test flag is set.
        Rodape2.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape3.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape4.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape5.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The lot must exist before BUSCAR_E_ESCREVER, because LISTAR_CUSTOS inside
        ' INICIALIZAR_LOTE needs the lot code. The later LISTAR_FORNECEDORES call repeats the one
        ' inside BUSCAR_E_ESCREVER, and the clear step keeps that harmless.
        INICIALIZAR_LOTE()
        BUSCAR_E_ESCREVER()
        LISTAR_FORNECEDORES()
    End Sub


    Private Sub textoCustoDeArmazem_TextChanged(sender As Object, e As EventArgs) Handles textoCustoDeArmazem.TextChanged
        Dim CUSTO_DE_ARMAZEM As Double = 0
        If IsNumeric(textoCustoDeArmazem.Text) Then
            CUSTO_DE_ARMAZEM = CDbl(textoCustoDeArmazem.Text)
        End If
        ' The numeric value, or 0 for non-numeric text, is mirrored into rodapeCustoDeArmazem,
        ' which ACTUALIZAR_O_PRECO_DE_VENDA reads as the warehouse cost.
        rodapeCustoDeArmazem.Text = CUSTO_DE_ARMAZEM
        CALCULAR_PRECOS()
    End Sub

    Private Sub textoQuantidade_TextChanged(sender As Object, e As EventArgs) Handles textoQuantidade.TextChanged
        CALCULAR_PRECOS()
    End Sub

    Private Sub textoPrecoCompra_TextChanged(sender As Object, e As EventArgs) Handles textoPrecoCompra.TextChanged
        CALCULAR_PRECOS()
    End Sub

    Private Sub comboFornecedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles comboFornecedor.KeyPress
        ' Marking every key press as handled stops typed characters, so the supplier can only be
        ' chosen from the list.
        e.Handled = True

    End Sub

    Private Sub botaoAddModelo_Click(sender As Object, e As EventArgs) Handles botaoAddModelo.Click

    End Sub
End Class
