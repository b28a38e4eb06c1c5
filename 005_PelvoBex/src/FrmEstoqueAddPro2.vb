''' <summary>
''' Registers a new stock lot for one product. On load it opens a lot for the product code already
''' in rodapeCodigoProduto, fills product data and supplier names, and lists the lot's additional
''' costs. Edits to quantity, unit, purchase price or storage cost each rerun CALCULAR_PRECOS, which
''' writes raw figures into footer labels and formatted copies into captions. botaoGravar validates
''' supplier, quantity, price and expiry, then ACTUALIZAR_DADOS_DO_LOTE reads those footer labels
''' back, saves the lot and recomputes the sale price. The footer labels are the state shared
''' between these steps, while botaoSalvar deletes the opened lot instead.
''' </summary>
Public Class FrmEstoqueAddPro2

    Dim pd As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Used for lot price statistics, for saving the lot and for deleting it on cancel.
    ''' </summary>
    Dim le As New Lanrobex.LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ss As New Lanrobex.LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Loads the product whose code sits in rodapeCodigoProduto and copies its data into captions
    ''' and footer labels that later steps read back instead of querying again.
    ''' </summary>
    Private Sub BUSCAR_E_ESCREVER()

        LISTAR_FORNECEDORES()

        Dim pd As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim codigoDeProduto As String

        codigoDeProduto = rodapeCodigoProduto.Text
        ' The lookup goes through the field Me.pd and its result replaces the local pd, so every
        ' line below reads the loaded product.
        pd = Me.pd.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(codigoDeProduto, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo)

        'PREENCHENDO AS LEGENDAS DO TOPO
        legendaProduto.Text = pd.Designacao

        'INICIALIZANDO AS LEGENDAS DO RODAPÉ
        rodapeCodigoCriterioPreco.Text = pd.Criterio_do_preco_CODIGO
        ' Kept as text with two decimals; ACTUALIZAR_O_PRECO_DE_VENDA converts it back to a
        ' percentage.
        rodapeTaxaDeLucro.Text = FormatNumber(pd.Margem_de_Lucro, 2)

        rodapePrecoDeCompraAntigo.Text = FormatNumber(pd.Preco_de_Compra, 2)
        rodapePrecoDeVendaAntigo.Text = FormatNumber(pd.Preco_de_Venda_Com_Desconto_Com_Imposto, 2)
        rodapePrecoArbitrario.Text = FormatNumber(pd.Preco_de_Venda_Com_Desconto_Com_Imposto, 2)
        ' Stored as "True" or "False" so ACTUALIZAR_O_PRECO_DE_VENDA and botaoGravar can convert
        ' the text back to a Boolean.
        rodapeAutoActualizacao.Text = pd.Auto_Actualizar_precos.ToString
        rodapeExpira.Text = pd.Este_produto_Expira.ToString
        rodapeCodigoUnidadeGrossista.Text = pd.Codigo_Unidade_Grossista
        rodapeQuantidadeGrassista.Text = pd.QuantidadeGrossista

        ' The combo always holds two entries: the literal "Unidades", which CALCULAR_PRECOS treats
        ' as single items, and the product's own unit name, which uses the bulk quantity as
        ' multiplier.
        comboUnidades.Items.Clear()
        comboUnidades.Items.Add("Unidades")
        comboUnidades.Items.Add(pd.Nome_Unidade)

        ' Setting this text raises TextChanged, so CALCULAR_PRECOS runs again with the product's
        ' current purchase price.
        textoPrecoCompra.Text = pd.Preco_de_Compra

        ' The date picker is shown only for expiring products; Label11 takes its place otherwise.
        textoDataExpiracao.Visible = pd.Este_produto_Expira
        Label11.Visible = Not pd.Este_produto_Expira

        ' Price statistics are shown only when the criterion is not EST, compared
        ' case-insensitively; with EST the three footer labels keep their designer text.
        If UCase(pd.Criterio_do_preco_CODIGO) <> "EST" Then
            Dim pmin, pmax, pme As Double
            ' FormatNumber returns text that converts back to Double, so each statistic is rounded
            ' to two decimals.
            pmin = FormatNumber(le.BUSCAR_PRECO_MAX_MIN_OU_MEDIO_DESTE_PRODUTO(codigoDeProduto, "Min"), 2)
            pme = FormatNumber(le.BUSCAR_PRECO_MAX_MIN_OU_MEDIO_DESTE_PRODUTO(codigoDeProduto, "Med"), 2)
            pmax = FormatNumber(le.BUSCAR_PRECO_MAX_MIN_OU_MEDIO_DESTE_PRODUTO(codigoDeProduto, "Max"), 2)
            rodapePrecoMinimo.Text = pmin
            rodapePrecoMedio.Text = pme
            rodapePrecoMaximo.Text = pmax
        End If

    End Sub
    ''' <summary>
    ''' Runs only when the product's auto-update flag is True: the lot statistic named by the
    ''' product's price criterion becomes the new purchase price and the margin percentage is added
    ''' to give the new sale price.
    ''' </summary>
    Private Sub ACTUALIZAR_O_PRECO_DE_VENDA(ByVal Controlar_data_de_expiracao50 As String)

        Dim Novo_preco_de_venda_normal, Margem_de_Lucro_normal, Valor_da_margem As Double
        Dim Codigo_Criterio_de_preco, codigo_do_produto As String
        Dim Preco_de_compra_actual, Preco_de_compra_antigo, Preco_de_Venda_actual As Double
        Dim Custo_Unitario As Double
        Dim custos_gerais As Double
        Dim Custos_adicionais_total As Double
        Dim ACTUALIZADO_COM_SUCESSO As Boolean
        Dim ss As Lanrobex.LoteEstoque

        ' Implicit conversion of the "True"/"False" text written by BUSCAR_E_ESCREVER; any other
        ' text raises a cast exception.
        Dim AUTO_ACTUALIZACAO As Boolean = rodapeAutoActualizacao.Text
        If AUTO_ACTUALIZACAO = True Then

            codigo_do_produto = rodapeCodigoProduto.Text
            Codigo_Criterio_de_preco = rodapeCodigoCriterioPreco.Text

            ' The criterion code itself selects the statistic, through the same method
            ' BUSCAR_E_ESCREVER calls with "Min", "Med" and "Max".
            Preco_de_compra_actual = le.BUSCAR_PRECO_MAX_MIN_OU_MEDIO_DESTE_PRODUTO(codigo_do_produto, Codigo_Criterio_de_preco)
            'COMEÇANDO A ACTUALIZAR OS PREÇOS

            'PRIMEIRO VEMOS QUAL É A MARGEM DE LUCRO,
            Margem_de_Lucro_normal = rodapeTaxaDeLucro.Text
            ' Example: purchase price 200 and margin 25 give a margin value of 50 and a new sale
            ' price of 250.
            Valor_da_margem = Preco_de_compra_actual * (Margem_de_Lucro_normal / 100)
            Novo_preco_de_venda_normal = Preco_de_compra_actual + Valor_da_margem

            Preco_de_compra_antigo = rodapePrecoDeCompraAntigo.Text
            Preco_de_Venda_actual = rodapePrecoDeVendaAntigo.Text
            Custo_Unitario = 0

            ' Nothing is saved when both prices match exactly; the old values were rounded to two
            ' decimals, so a new value with more decimals counts as a change.
            If Preco_de_compra_actual = Preco_de_compra_antigo And
                Preco_de_Venda_actual = Novo_preco_de_venda_normal Then
                MessageBox.Show("OS PREÇOS FORAM MANTIDOS")
            Else
                ' rodapeCustosGerais holds the lot's additional cost total and
                ' rodapeCustoDeArmazem the storage cost mirrored from textoCustoDeArmazem.
                custos_gerais = rodapeCustosGerais.Text
                Custos_adicionais_total = rodapeCustoDeArmazem.Text

                ' The unit cost argument is always passed as 0.
                ACTUALIZADO_COM_SUCESSO = pd.ACTUALIZAR_SO_PRECOS_DE_COMPRA_E_DE_VENDA_e_a_taxa(codigo_do_produto, Preco_de_compra_actual, custos_gerais, Custos_adicionais_total,
                                                   Novo_preco_de_venda_normal, Margem_de_Lucro_normal,
                                                   Custo_Unitario)
                If Controlar_data_de_expiracao50 = True Then
                    ss = New Lanrobex.LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                End If

                If ACTUALIZADO_COM_SUCESSO = True Then
                    MessageBox.Show("Os preços foram actualizados com sucesso!")

                Else : MessageBox.Show("Falha ao tentar actualizar os preços!")

                End If
            End If

        End If
        'END IF DA AUTO ACTUALIZAÇÃO
    End Sub
    ''' <summary>
    ''' Collects the lot's values, mostly from footer labels filled by CALCULAR_PRECOS, and saves
    ''' them onto the lot opened at load; on success it updates the sale price and closes the form.
    ''' </summary>
    Private Sub ACTUALIZAR_DADOS_DO_LOTE()

        Dim codigoDoLote, codigoDeProduto, Codigo_de_Fornecedor As String
        Dim data_de_expiracao As Date
        Dim Descricao_curta As String
        Dim Quantidade As Integer
        Dim Quantidade_retalhadas As Integer
        Dim Quantidade_Total As Integer
        Dim Preco_de_compra_unitario As Double
        Dim Preco_de_compra_total As Double
        Dim Custos_adicional_unitario As Double
        Dim Custos_adicional_total As Double

        Dim NUMERO_DA_FACTURA As String
        Dim Usuario_que_ultimo_actualizou As Object = 0
        Dim Custo_de_armazemamento As Double = 0

        'PRIMEIRO VAMOS PEGAR NO CODIGO DO LOTE
        codigoDoLote = rodapeCodigoLote.Text
        codigoDeProduto = rodapeCodigoProduto.Text

        'PRIMEIRO ESTAMOS A PEGAR NO CODIGO DO FORNECEDOR
        Codigo_de_Fornecedor = rodapeCodigoFornecedor.Text

        'PEGAMOS NA DATA DE EXPIRACAO
        data_de_expiracao = textoDataExpiracao.Text

        'PEGAMOS NA DESCRIÇÃO CURTA DESTE LOTE
        Descricao_curta = "Sem comentário"

        'PEGAMOS NA QUANTIDADE
        Dim Unidade_Escolhida As String

        Quantidade = textoQuantidade.Text
        ' The bulk quantity is the multiplier unless the chosen unit is UN, UNIDADE or UNIDADES; 3
        ' boxes of 20 store 60 items, while 3 "Unidades" store 3.
        Quantidade_retalhadas = rodapeQuantidadeGrassista.Text
        Unidade_Escolhida = UCase(comboUnidades.Text)
        If Unidade_Escolhida = "UN" Or Unidade_Escolhida = "UNIDADE" Or Unidade_Escolhida = "UNIDADES" Then
            Quantidade_retalhadas = 1
        End If

        Quantidade_Total = Quantidade * Quantidade_retalhadas
        'DEPOIS PEGAMOS NO PREÇO DE COMPRA POR UNIDADE
        Preco_de_compra_unitario = rodapePrecoDeCompraUnitario.Text

        'EM SEGUIDA PEGAMOS NO PREÇO DE COMPRA TOTAL
        Preco_de_compra_total = rodapePrecoDeCompraTotal.Text

        'CALMA... SILÊNCIO, AGORA VEJAMOS OS CUSTOS ADICONAIS TODOS...
        'CUSTOS ADICIONAIS REFEREM-SE AO QUE NÃO É PREÇO DE COMPRA PROPRIAMENTE

        'ENTÃO PRIMEIRAMENTE PEGAMOS O CUSTO ADICONAL POR UNIDADE
        Custos_adicional_unitario = rodapeCustoAdicionalUnitario.Text
        ' Taken from rodapeCustosGerais, which leaves out the storage cost that
        ' rodapeCustoAdicionalTotal includes.
        Custos_adicional_total = rodapeCustosGerais.Text

        'SILÊNCIO... AGORA VAMOS PEGAR NO NO ULTIMO CAMPO QUE É O NºDE FACTURA
        NUMERO_DA_FACTURA = textoNumeroDaFctura.Text

        'E POR FIM... PEGAMOS NO CUSTO DE ARMAZEMAMENTO.

        If IsNumeric(textoCustoDeArmazem.Text) Then
            ' A non-numeric storage cost is saved as 0.
            Custo_de_armazemamento = textoCustoDeArmazem.Text
        End If

        'CHEGOU A VEZ DE GRAVAR/ACTUALIZAR, AQUI SIM GRAVAR PORQUE JÁ PEGAMOS UM CODIGO DO LOTE

        Dim ACTUALIZADO_COM_SUCESSO As String
        ' The description is fixed text and the last-updating user is passed as 0.
        ACTUALIZADO_COM_SUCESSO = le.ACTUALIZAR_DADOS_DO_LOTE11(codigoDeProduto, codigoDoLote, Preco_de_compra_unitario, data_de_expiracao,
                                                                Quantidade_Total, Descricao_curta, Codigo_de_Fornecedor,
                                                                Preco_de_compra_total, Custos_adicional_unitario, Custos_adicional_total,
                                                                NUMERO_DA_FACTURA, Usuario_que_ultimo_actualizou, Custo_de_armazemamento)

        ' The result is held as String and converted to Boolean by the If, so "True" or "False"
        ' text is expected.
        If ACTUALIZADO_COM_SUCESSO Then
            MessageBox.Show("ESTOQUE ADICIONADO COM SUCESSO!", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The sale price update runs only after the lot is saved, and the form closes whatever
            ' that update reports.
            ACTUALIZAR_O_PRECO_DE_VENDA(ControlarStoque)
            Me.Close()
        Else
            MessageBox.Show("Os dados não foram gravados!", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the costs stored for the current lot: column 0 is a running number
    ''' starting at 1 and column 3 the cost code that deletion reads.
    ''' </summary>
    Private Sub LISTAR_CUSTOS()
        Dim p As New Lanrobex.CustosAdicionaisDoLote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim OProduto As New List(Of Lanrobex.CustosAdicionaisDoLote)
        OProduto = p.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(rodapeCodigoLote.Text)
        Dim contador As Integer
        contador = 0

        tabelaProdutos.Rows.Clear()
        For Each custo As Lanrobex.CustosAdicionaisDoLote In OProduto

            Dim id1, Designacao1 As String
            Dim Preco_Total1 As Double
            contador = contador + 1
            id1 = custo.CodigoCustoDoLote
            Designacao1 = custo.Designacao
            Preco_Total1 = custo.Preco_Total
            tabelaProdutos.Rows.Add(contador, Designacao1, Preco_Total1, id1)

        Next
        ' Leaves no row selected, so deleting does nothing until the user picks a row.
        tabelaProdutos.ClearSelection()


    End Sub
    ''' <summary>
    ''' Clears the combo first, so the repeated calls from Form1_Load, BUSCAR_E_ESCREVER and
    ''' botaoAddModelo_Click do not duplicate names.
    ''' </summary>
    Private Sub LISTAR_FORNECEDORES()
        Dim c As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")

        comboFornecedor.Items.Clear()
        Dim Nomes As New List(Of String)
        Nomes = c.LISTAR_NOMES_DE_CLINTES()

        For Each n As String In Nomes

            comboFornecedor.Items.Add(n)

        Next

    End Sub

    ''' <summary>
    ''' Opens a lot for the product and stores its code in rodapeCodigoLote, which every later cost,
    ''' save and delete call keys on, so it must run before them.
    ''' </summary>
    Private Sub INICIALIZAR_LOTE()

        Dim pl As New Lanrobex.CustosAdicionaisDoLote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim codigoDoProduto, codigoDoLote As String

        codigoDoProduto = rodapeCodigoProduto.Text
        codigoDoLote = pl.INICIALIZAR_ESTOQUE(codigoDoProduto, EU2.USER_NAME, EU2.USER_NAME)
        rodapeCodigoLote.Text = codigoDoLote

        'AGORA PARA CADA CUSTO ACRESCENTADO VAMOS ACTUALIZANDO A LISTA
        LISTAR_CUSTOS()

        CALCULAR_PRECOS()

    End Sub

    ''' <summary>
    ''' Turns quantity, unit, purchase price and costs into item count, per-item and total figures.
    ''' Example: 3 boxes of 20 at 100, general costs 50 and storage 10 give 60 items, additional
    ''' total 60, additional unit 1, purchase total 6000, unit cost 101 and total cost 6060.
    ''' </summary>
    Private Sub CALCULAR_PRECOS()
        'VAMOS FAZER UM CALCULO APROPRIADO E PRECISO(LEIAM A MENSAGEM ABAIXO)
        'A SEPARAÇÃO ENTRE ESTOQUE AVERIGUADO E CRONOLOGICO, AQUI JÁ NÃO TEM NADA A VER, 
        'AQUI ESTAMOS A PREÇISAR OS PREÇOSA PARTIR DAS UNIDADES, SABENDO DAS QUANTIDADES 
        'GRASSISTAS QUE É UM FACTA PRA QUE OS PREÇOS SEJAM PRECISOS
        'ENTÃO, PARA MIM, É MELHHOR JÁ CALCULAR DIRECTAMENTE AS UNIDADES QUE SAITES DO GRASSISTÃO
        'EX:/SUPONHA QUE UM CAIXOTE TEM 20 GARRAFAS, ENTÃO UMA QUANTIDADE DE 3 DE ESTOQUE
        'PODE SER QUALQUER NUMERO, SEJA EM CAIXAS, GARRAFAS OU EROS... SÓ INTERESSA O VALOR seguinte:

        Dim Custos_Totais As Double

        Dim Custo_total_de_armazem As Double
        Dim Quantidade_de_itens As Integer = 0

        Dim Numeros_de_garrafas As Double = 0
        Dim Preco_de_compra_por_caixa As Double
        Dim Preco_de_compra_total As Double
        Dim Quantidade_grassista As Integer

        Dim Custo_adicional_total_do_lote As Double
        Dim Custo_adicional_unitario As Double
        Dim Preco_de_custo_total As Double
        Dim Preco_de_custo_unitario As Double
        Dim Unidadade_escolhida As String
        'PRIMEIR PEGAMOS NA QUANTIDADE TOTAL

        If IsNumeric(textoQuantidade.Text) Then

            ' Numeric text with decimals is rounded to a whole number by the implicit Integer
            ' conversion.
            Quantidade_de_itens = textoQuantidade.Text
            Quantidade_grassista = 1
            Unidadade_escolhida = UCase(comboUnidades.Text)

            If Unidadade_escolhida = "UN" Or Unidadade_escolhida = "UNIDADE" Or Unidadade_escolhida = "UNIDADES" Then
                Quantidade_grassista = 1
            Else
                ' Parsing as Double first lets decimal text through before CInt rounds it.
                Quantidade_grassista = CInt(CDbl(rodapeQuantidadeGrassista.Text))
            End If

            Numeros_de_garrafas = Quantidade_de_itens * Quantidade_grassista

        End If
        'AGORA PEGAMOS NOS CUSTOS TOTAIS DO RODAPÉ
        Custos_Totais = 0

        If IsNumeric(rodapeCustosGerais.Text) Then
            Custos_Totais = rodapeCustosGerais.Text
        End If

        'AGORA PEGAMOS NO CUSTO TOTAL DE ARMAZEM
        Custo_total_de_armazem = 0

        If IsNumeric(textoCustoDeArmazem.Text) Then
            Custo_total_de_armazem = textoCustoDeArmazem.Text
        End If
        'PRIMEIRINHO PEGAMOS O CUSTO TOTAL DO LOTE QUE É CALCULADO COM BASE NOS DADOS DOS TEXTOS
        Custo_adicional_total_do_lote = Custos_Totais + Custo_total_de_armazem

        ' Avoids dividing by zero when the quantity is empty, non-numeric or 0.
        If Numeros_de_garrafas > 0 Then
            Custo_adicional_unitario = Custo_adicional_total_do_lote / Numeros_de_garrafas
        Else
            Custo_adicional_unitario = 0
        End If

        'O CUSTO ADICONAL UNITARIO É CALCULADO EM FUNÇÃO DOS DADOS QUE TIRAMOS ACIMA
        rodapeCustoAdicionalUnitario.Text = Custo_adicional_unitario
        rodapeCustoAdicionalTotal.Text = Custo_adicional_total_do_lote

        ' "#,###.00" groups thousands with the current culture's separator and Replace turns a
        ' space separator into a dot; values below 1 show no leading digit, as in ".50".
        legendaCustoAdicionalUintario.Text = Custo_adicional_unitario.ToString("#,###.00").Replace(" ", ".")
        legendaCustoAdicionalTotal.Text = Custo_adicional_total_do_lote.ToString("#,###.00").Replace(" ", ".")

        'PEGAMOS AGORA NO PREÇO DE COMPRA UNITARIO
        Preco_de_compra_por_caixa = 0
        If IsNumeric(textoPrecoCompra.Text) Then
            Preco_de_compra_por_caixa = textoPrecoCompra.Text
        End If

        Preco_de_compra_total = Preco_de_compra_por_caixa * Numeros_de_garrafas

        rodapePrecoDeCompraUnitario.Text = Preco_de_compra_por_caixa
        rodapePrecoDeCompraTotal.Text = Preco_de_compra_total

        legendaPrecoDeCompraUnitario.Text = Preco_de_compra_por_caixa.ToString("#,###.00").Replace(" ", ".")
        legendaPrecoDeCompraTotal.Text = Preco_de_compra_total.ToString("#,###.00").Replace(" ", ".")

        'PRIMEIRO PREÇO UNITIRIO
        Preco_de_custo_unitario = Preco_de_compra_por_caixa + Custo_adicional_unitario
        Preco_de_custo_total = Preco_de_compra_total + Custo_adicional_total_do_lote

        rodapePrecoDeCustoUnitario.Text = Preco_de_custo_unitario
        rodapePrecoDeCustoTotal.Text = Preco_de_custo_total
        legendaPrecoDeCustoUnitario.Text = Preco_de_custo_unitario.ToString("#,###.00").Replace(" ", ".")
        legendaPrecoDeCustoTotal.Text = Preco_de_custo_total.ToString("#,###.00").Replace(" ", ".")

    End Sub

    ''' <summary>
    ''' "+" opens the cost form for this lot, "-" deletes the selected cost; both then reload the
    ''' list, refetch the stored total and recalculate.
    ''' </summary>
    Private Sub adicionar_ou_excluir(ByVal Sinal_mais_ou_menos50 As String)

        Dim CustoDoLote As New Lanrobex.CustosAdicionaisDoLote(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        'PRIMEIRO PEGAR NO SINAL
        If Sinal_mais_ou_menos50 = "+" Then

            ' The quantity is required because the cost form receives it with the lot code.
            If textoQuantidade.Text <> "" Then

                Dim FORM1 As New FrmCadastroCustosAdd
                FORM1.rodapeCodigoLote.Text = rodapeCodigoLote.Text
                FORM1.rodapeQuantidadeNoLote.Text = textoQuantidade.Text
                FORM1.ShowDialog()
                LISTAR_CUSTOS()
                'AQUI TODOS OS CUSTOS SÃO ADICIONADO COM SUCESSO
                'SÓ FALTA CALCULAR AGORA OS TOTAIS

                rodapeCustosGerais.Text = CustoDoLote.BUSCAR_CUSTO_ADICIONAL_TOTAL(rodapeCodigoLote.Text)
                CALCULAR_PRECOS()

            Else

                MessageBox.Show("Por favor informe a quantidade")

            End If

        ElseIf Sinal_mais_ou_menos50 = "-" Then

            'ESTAMOS PEGAR NO CÓDIGO DO EX-ITEM DA LISTA
            Dim Codigo_de_custo_de_item_excluido, Mensagem As String
            Dim Item_excluido_Com_Sucesso As Boolean

            If tabelaProdutos.SelectedRows.Count = 0 Then
                Exit Sub
            End If

            ' Column 3 holds the cost code written by LISTAR_CUSTOS.
            Codigo_de_custo_de_item_excluido = tabelaProdutos.SelectedRows(0).Cells(3).Value
            Item_excluido_Com_Sucesso = CustoDoLote.EXCLUIR_ITEM(Codigo_de_custo_de_item_excluido)

            If Item_excluido_Com_Sucesso Then

                Mensagem = "EXCLUÍDO COM SUCESSO!"
                MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LISTAR_CUSTOS()
                rodapeCustosGerais.Text = CustoDoLote.BUSCAR_CUSTO_ADICIONAL_TOTAL(rodapeCodigoLote.Text)
                CALCULAR_PRECOS()

            Else

                Mensagem = "Não foi possível excluir este custo!"
                MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else

            MessageBox.Show("Nenhum sinal definido!")

        End If

    End Sub


    ''' <summary>
    ''' Checks in order: supplier, numeric quantity, non-empty purchase price, then expiry; only a
    ''' full pass reaches ACTUALIZAR_DADOS_DO_LOTE.
    ''' </summary>
    Private Sub botaoGravar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoGravar.Click


        If comboFornecedor.Text <> "" Then

            If IsNumeric(textoQuantidade.Text) Then
                If textoPrecoCompra.Text <> "" Then
                    Dim Esta_expirado As Boolean
                    Dim data_expiracao, data_hoje As Date
                    ' If the text does not parse, the flag stays False and the product is treated
                    ' as non-expiring.
                    Boolean.TryParse(rodapeExpira.Text, Esta_expirado)

                    data_expiracao = textoDataExpiracao.Value
                    data_hoje = Now.Date.Date

                    ' Expiring products need a date after today; non-expiring ones pass whatever
                    ' the picker holds.
                    If data_expiracao > data_hoje Or Esta_expirado = False Then

                        'VALIDAÇÃO NO ESQUECER(AKA VALIDAÇÃO NA OMECECIDEIREDADE)

                        Try
                            ' Rereads the flag; a conversion error is swallowed and the TryParse
                            ' value remains.
                            Esta_expirado = rodapeExpira.Text
                        Catch ex As Exception
                        End Try

                        Dim DIAS_DE_ALERTA_DE_VENCIMENTO As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_dias_de_alerta_de_vencimento
                        Dim DIAS_DE_VENCIMENTO_DESTE_PRODUTO As Integer

                        ' With an alert window of 30, a result of 45 days saves the lot, while 20
                        ' or exactly 30 shows the warning for expiring products.
                        DIAS_DE_VENCIMENTO_DESTE_PRODUTO = Torvalor.Tempo.Dias_Restantes_desta_data_para_aquela_data(data_hoje, data_expiracao)

                        If DIAS_DE_VENCIMENTO_DESTE_PRODUTO > DIAS_DE_ALERTA_DE_VENCIMENTO Or Esta_expirado = False Then
                            ACTUALIZAR_DADOS_DO_LOTE()
                        Else
                            Dim Mensagem As String = "Produto prestes a expirar, já só faltam " & DIAS_DE_VENCIMENTO_DESTE_PRODUTO & " dias"
                            MessageBox.Show(Mensagem, "Validação de campos", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                        'FIM DA PARTE PARA ADICIONAR O LOTE
                    Else
                        Dim Mensagem As String = "A data de expiração deve ser superios à hoje"
                        MessageBox.Show(Mensagem, "Validação de campos", MessageBoxButtons.OK, MessageBoxIcon.Error)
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

    ''' <summary>
    ''' Maps the chosen supplier name to its code, which ACTUALIZAR_DADOS_DO_LOTE saves with the
    ''' lot.
    ''' </summary>
    Private Sub comboFornecedor_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboFornecedor.SelectedIndexChanged

        Dim f As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Fornecedor")

        'ESTÁ LIGANDO APENAS O CODIGO DO FORNECEDOR AO CODIGO DO PRODUTO

        rodapeCodigoFornecedor.Text = f.BUSCAR_CODIGO_DE_UM_CLIENTE_POR_NOME(comboFornecedor.Text)

    End Sub

    ''' <summary>
    ''' The unit decides whether the bulk quantity multiplies the item count.
    ''' </summary>
    Private Sub comboUnidades_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboUnidades.SelectedIndexChanged
        CALCULAR_PRECOS()
    End Sub

    Private Sub itemExcluir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemExcluir.Click

        adicionar_ou_excluir("-")

    End Sub

    Private Sub itemAddCusto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemAddCusto.Click
        adicionar_ou_excluir("+")
    End Sub

    ''' <summary>
    ''' Cancels by deleting the lot opened at load; if deletion fails the form stays open.
    ''' </summary>
    Private Sub botaoSalvar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoSalvar.Click

        Dim lote1 As String = rodapeCodigoLote.Text
        Dim EXCLUIDO As Boolean = le.EXCLUIR_ESTE_LOTE(lote1)

        If EXCLUIDO = True Then
            Me.Close()
        Else
            Dim Mensagem1 As String = "Não foi possível calcelar a operação!"
            Dim Mensagem2 As String = "Tente novamente."

            Dim Mensagem3 As String = Mensagem1 & vbNewLine & Mensagem2
            MessageBox.Show(Mensagem3, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub

    ''' <summary>
    ''' The footer panels show only in test mode; the lot is opened before the product is loaded so
    ''' LISTAR_CUSTOS has a lot code.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape3.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape5.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        INICIALIZAR_LOTE()
        BUSCAR_E_ESCREVER()
        LISTAR_FORNECEDORES()
    End Sub

    ''' <summary>
    ''' Mirrors the storage cost into rodapeCustoDeArmazem, 0 for non-numeric text, where
    ''' ACTUALIZAR_O_PRECO_DE_VENDA reads it.
    ''' </summary>
    Private Sub textoCustoDeArmazem_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoCustoDeArmazem.TextChanged
        Dim custo_De_armazem As Double = 0

        If IsNumeric(textoCustoDeArmazem.Text) Then
            custo_De_armazem = textoCustoDeArmazem.Text

        End If

        rodapeCustoDeArmazem.Text = custo_De_armazem
        CALCULAR_PRECOS()
    End Sub

    Private Sub textoQuantidade_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoQuantidade.TextChanged
        CALCULAR_PRECOS()

    End Sub

    Private Sub textoPrecoCompra_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoPrecoCompra.TextChanged
        CALCULAR_PRECOS()
    End Sub

    Private Sub comboFornecedor_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles comboFornecedor.KeyPress
        ' Blocks typing, so the supplier text comes from list selection or from
        ' botaoAddModelo_Click.
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Opens the supplier form on a new record; both shared values are reset to "Vazio" first, so
    ''' the new supplier is selected only if the dialog changed both.
    ''' </summary>
    Private Sub botaoAddModelo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAddModelo.Click

        Dim F001 As New F001CliForne

        F001.rodapeCodigoCliente.Text = "Novo"
        F001.rodapeEntidade.Text = "Fornecedor"

        String_do_momento = "Vazio"
        Codigo_do_momento = "Vazio"

        F001.ShowDialog()

        If UCase(String_do_momento) <> "VAZIO" And UCase(Codigo_do_momento) <> "VAZIO" Then

            LISTAR_FORNECEDORES()
            comboFornecedor.Text = String_do_momento
            rodapeCodigoFornecedor.Text = Codigo_do_momento

        End If

    End Sub

    Private Sub textoNumeroDaFctura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoNumeroDaFctura.TextChanged

    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

    End Sub
End Class
