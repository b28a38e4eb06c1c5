' Lets the user add one product to a sale by hand: product names load into the combo box, choosing
' one fills the footer labels with its prices, tax data and current stock, and editing price,
' discount, VAT or quantity recomputes the figures locally. On confirmation the product's stock is
' reduced, the cost of goods sold (CMV) is worked out from the lots taken, and the sale either
' gets a new detail line or has its existing line incremented. The footer labels (rodape*) carry
' state between these steps: the database write reads every value back from them, including the
' sale code in rodapeCodigoVenda.
Imports Lanrobex
Public Class FrmDetalhesDeVendaManual1
    Private pp As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private lo As New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private dv As New VendasDetalhes(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private idd As New ItemDetalhe(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Private est As New Estoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    ''' <summary>
    ''' Fills the combo box with product names, adding each to both the item list and the
    ''' AutoCompleteCustomSource so typed text can match a name.
    ''' </summary>
    Private Sub LISTAR_PRODUTOS_NO_BOMBO_BOX()
        comboProduto.Items.Clear()
        Dim Lista_categorias As New List(Of String)
        '--- os produtos sao ordenados em ordem decrescent '--- eles sao inseridos em ordem invertida
        '--- quanto mais recente o produto mais ficara no topo da lista
        '--- isto eh verdade para os produtos da mesma categoria
        '--- a organizacao por categoria eh dada na ordena a qual 
        '--- eh definida pela ordem alfabetica da categoria
        '--- é normal que depois de aydo o usuário nao encontre no topo o proprio produto 
        '--- porque o textobox esta com uma selecao que esconde os itens deferentes das letras inseridas 
        Lista_categorias = pp.LISTAR_TODOS_NOMES_DOS_PRODUTOS(False)
        comboProduto.Items.Clear()
        For Each categoria As String In Lista_categorias
            comboProduto.Items.Add(categoria)
            comboProduto.AutoCompleteCustomSource.Add(categoria)

        Next
    End Sub

    ''' <summary>
    ''' Loads the product by code and copies its price, tax, reason, unit and warranty fields into
    ''' the text boxes and footer labels, then shows the current stock quantity.
    ''' </summary>
    Private Sub DETALHAR_UM_PRODUTO(ByVal Codigo_do_Produto50 As String)
        Dim Ps As New Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Ps = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_do_Produto50, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo)

        rodapeCodigoProduto.Text = Ps.CodigoProduto
        ' Setting these text boxes fires their TextChanged handlers, which run
        ' CALCULAR_DADOS_LOCALMENTE and write to the footer. The assignments that follow then
        ' overwrite the footer with the stored values, so until the user edits a box the footer
        ' holds the product's own figures.
        textoPrecoSemDescontoSemIVA.Text = Ps.Preco_de_Venda_sem_Desconto_Sem_Imposto
        textoTaxaDoIva.Text = Ps.Taxa_do_IVA
        textoDescontoComercialUnitario.Text = Ps.Desconto_Comercial_de_Promocao

        rodapePrecoSemDescontoSemImposto.Text = Ps.Preco_de_Venda_sem_Desconto_Sem_Imposto
        rodapeDescontodeUmProduto.Text = Ps.Desconto_Comercial_de_Promocao
        rodapePrecoComDescontoSemImposto.Text = Ps.Preco_de_Venda_com_Desconto_Sem_Imposto
        rodapeTaxaIva.Text = Ps.Taxa_do_IVA
        rodapeIvaUnitario.Text = Ps.Imposto_de_Consumo
        rodapePrecoComDescontoComIVA.Text = Ps.Preco_de_Venda_Com_Desconto_Com_Imposto
        rodapeValeIva.Text = Ps.Vale_IVA

        rodapeGarantia.Text = Ps.TempoDeGarantia
        rodapeCodigoImposto.Text = Ps.CodigoDoImpostoAGT
        rodapeCodigoCategoriaImposto.Text = Ps.CodigoCategoriaImposto
        rodapeNomeImposto.Text = Ps.NomeDoImposto


        rodapeCodigoMotivo.Text = Ps.CodigoMotivo
        rodapeMotivo.Text = Ps.Nome_motivo
        rodapeCodigoUnidade.Text = Ps.Codigo_Unidade_Grossista

        '--- obtendo o estoque
        Dim Quantidade As Integer
        ' Stock comes from the lot records at this moment. ADICIONAR_PRODUTO_NO_CESTO later reads
        ' it back from rodapeEstoque.
        Quantidade = lo.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Codigo_do_Produto50)

        Dim Excesso_de_stock As Integer
        Excesso_de_stock = Quantidade - Ps.StockMinimo
        rodapeEstoque.Text = Quantidade

    End Sub

    ''' <summary>
    ''' Writes the product into the sale whose code is in rodapeCodigoVenda. Unit price, unit tax
    ''' and the other detail fields are read from the footer labels. Each of those reads is an
    ''' implicit conversion that throws if a label is not numeric.
    ''' </summary>
    Private Sub ADICIONAR_PRODUTO_NoO_BANCO(ByVal Codigo_Produto50 As String, ByVal Nome_do_produto50 As String, ByVal Quantidade50 As Integer)
        Dim Venda_Em_Branco As String
        Dim nomeDoImposto As String
        Venda_Em_Branco = rodapeCodigoVenda.Text
        Dim Imposto_Un As Double = rodapeIvaUnitario.Text
        Dim produtoja_foi_inserido_na_venda As Boolean
        Dim Preco_bruto_Un As Double = rodapePrecoSemDescontoSemImposto.Text
        Dim Preco_Bruto_Total As Double = Preco_bruto_Un * Quantidade50


        ' Decides between the two branches below: a new detail line, or an increment of the line
        ' already holding this product in this sale.
        produtoja_foi_inserido_na_venda = dv.JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(Venda_Em_Branco, Codigo_Produto50)
        '--- independentemente dos erro que sairam antes do fim desta rotina esta motivacao deve ficar
        Dim Motivo As String = "Na emissão de uma venda (REF. " & Venda_Em_Branco & ")"
        ' A product not yet in the sale has its stock reduced, its CMV computed from the lots
        ' taken and a new detail line written. A product already present has its stock reduced
        ' again and its existing detail line incremented.
        If produtoja_foi_inserido_na_venda = False Then
            '''' O PRODUTO AINDA NAO FOI INSERIDO 
            Dim custo_de_mercadoria_Vendida As Double
            Dim Lista_de_itens_lotes_adicionados_para_venda As New List(Of ItemDetalhe)
            ' The returned list holds the lot items the quantity was taken from. It is used twice:
            ' LoteamentoCALC derives the CMV from it, and ADICIONAR1 receives it with the detail
            ' line.
            Lista_de_itens_lotes_adicionados_para_venda = est.REDUZIR_PRODUTOS_NO_STOCK(Codigo_Produto50, Quantidade50, USER_NAME, Motivo, False, ControlarStoque)
            '--- o drive esta retornando esta lista para ser exibida
            Dim Calculo_do_CMV_para_obejto_vendido As New LoteamentoCALC(Lista_de_itens_lotes_adicionados_para_venda)
            custo_de_mercadoria_Vendida = Calculo_do_CMV_para_obejto_vendido.CMV

            '============================================================================================================================
            '==- Os detelhes de venda 
            Dim Data_de_venda_em_branco As Date = rodapeDataRegisto.Text
            Dim Taxa_de_iva As Double = rodapeTaxaIva.Text
            ' When the text in rodapeValeIva converts to False, the detail line is stored with a
            ' VAT rate of 0. Imposto_Un still carries the unit tax from the footer.
            If rodapeValeIva.Text = False Then
                Taxa_de_iva = 0
            End If
            Dim Garantia As Integer = rodapeGarantia.Text
            Dim Codigo_de_imposto As String = rodapeCodigoImposto.Text
            nomeDoImposto = rodapeNomeImposto.Text
            Dim Desconto_por_Produto_em_branco As Double = rodapeDescontodeUmProduto.Text
            Dim Codigo_do_Codigo_de_unidade As String = rodapeCodigoUnidade.Text
            Dim motivo_em_branco As String = rodapeMotivo.Text
            Dim codigo_do_motivo_em_branco As String = rodapeCodigoMotivo.Text
            Dim Categoria_de_imposto As String = rodapeCodigoCategoriaImposto.Text
            dv.ADICIONAR1(Venda_Em_Branco, Codigo_Produto50, Nome_do_produto50, Preco_bruto_Un, Quantidade50, custo_de_mercadoria_Vendida, Imposto_Un, Taxa_de_iva, Data_de_venda_em_branco, Desconto_por_Produto_em_branco,
                          Codigo_do_Codigo_de_unidade, motivo_em_branco, codigo_do_motivo_em_branco, Garantia, Codigo_de_imposto, nomeDoImposto, Categoria_de_imposto, Lista_de_itens_lotes_adicionados_para_venda, 0)

        Else

            '=====================================================================================================================================================
            '' CASO O PRODUTO JA FOI INSERIDO TIMOS
            '--- operacoes cujo resultado deve ser final ao fim desta rotina

            Dim Lista_de_itens_lotes_adicionados_para_venda_caso_incrementar_vendas As New List(Of ItemDetalhe)
            Dim CMV_Em_Branco As Double
            ' Same stock reduction and CMV calculation as the new-line path. Here only the added
            ' quantity's lots and CMV are passed on, to be added to the existing line.
            Lista_de_itens_lotes_adicionados_para_venda_caso_incrementar_vendas = est.REDUZIR_PRODUTOS_NO_STOCK(Codigo_Produto50, Quantidade50, USER_NAME, Motivo, False, ControlarStoque)
            '--- Obtendo o caclulo do CMV dos itens adicionados na venda
            Dim CMV As New LoteamentoCALC(Lista_de_itens_lotes_adicionados_para_venda_caso_incrementar_vendas)
            CMV_Em_Branco = CMV.CMV
            '============================================================================================================================

            Dim Codigo_do_detelhe_de_venda As String
            ' Finds the code of the existing detail line so INCREMENTAR_QUANTIDADE updates that
            ' row.
            Codigo_do_detelhe_de_venda = dv.BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(rodapeCodigoVenda.Text, Codigo_Produto50)

            dv.INCREMENTAR_QUANTIDADE(Codigo_do_detelhe_de_venda, Venda_Em_Branco, Codigo_Produto50, Quantidade50, CMV_Em_Branco, Lista_de_itens_lotes_adicionados_para_venda_caso_incrementar_vendas)

        End If

    End Sub

    ''' <summary>
    ''' Checks in order that a product name is entered, a quantity is entered and stock is above
    ''' zero, showing a message at the first failure. Only when all three pass does it write to the
    ''' database, after which the form closes.
    ''' </summary>
    Private Sub ADICIONAR_PRODUTO_NO_CESTO()
        Dim Quantidade As Integer
        Dim Estoque As Integer
        ' Converted before any check, so a non-numeric rodapeEstoque throws even when the other
        ' fields are empty.
        Estoque = rodapeEstoque.Text
        If comboProduto.Text <> "" Then
            If textoQuantidade.Text <> "" Then
                Quantidade = textoQuantidade.Text
                If Estoque > 0 Then
                    ADICIONAR_PRODUTO_NoO_BANCO(rodapeCodigoProduto.Text, comboProduto.Text, Quantidade)
                    Me.Close()
                Else
                    MessageBox.Show("Não existe estoque disponível!")
                End If
            Else
                MessageBox.Show("Por favor informe a quantidade!")
            End If
        Else
            MessageBox.Show("Por favor informe o nome do produto!")
        End If

    End Sub

    ''' <summary>
    ''' The footer panels are shown only when the test flag is set. Their labels are filled and read
    ''' either way.
    ''' </summary>
    Private Sub Form5_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        RODAPE1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape6.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' Date only, with no time part. ADICIONAR_PRODUTO_NoO_BANCO uses it as the sale date of a
        ' new detail line.
        rodapeDataRegisto.Text = Now.Date.Date
        '--- Lista todos os produtos
        LISTAR_PRODUTOS_NO_BOMBO_BOX()
    End Sub

    ''' <summary>
    ''' Resolves the selected name to a product code and refreshes all details from it, so every
    ''' selection reloads prices and stock from the database.
    ''' </summary>
    Private Sub comboProduto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboProduto.SelectedIndexChanged
        '--- buscando o codigo do produto selecionado
        Dim CODIGO_DO_PRODUTO As String
        CODIGO_DO_PRODUTO = pp.BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(comboProduto.Text)
        '--- detalhando o produto no rodapé
        DETALHAR_UM_PRODUTO(CODIGO_DO_PRODUTO)

    End Sub

    Private Sub botaoConfirmarSo_Click(sender As Object, e As EventArgs) Handles botaoConfirmarSo.Click
        ' Requires both a loaded product code, meaning the footer no longer shows the "Vazio"
        ' marker, and non-empty combo text. "And" evaluates both sides.
        If rodapeCodigoProduto.Text <> "Vazio" And comboProduto.Text.Length > 0 Then
            ADICIONAR_PRODUTO_NO_CESTO()
        Else
            Dim mensagem As String = Adjectivo & "POR FAVOR SELECCIONE UM PRODUTO"
            MessageBox.Show(mensagem, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes unit and total figures from the four text boxes. For example, price 1000,
    ''' discount 100, VAT 14 and quantity 3 give a discounted unit of 900, unit VAT 126, unit with
    ''' VAT 1026, a discounted total of 2700, a total with VAT of 3078 and total VAT 378.
    ''' </summary>
    Private Sub CALCULAR_DADOS_LOCALMENTE()
        Try
            Dim Preco_un_bruto As Double
            Preco_un_bruto = textoPrecoSemDescontoSemIVA.Text

            Dim Desconto_un As Double
            Desconto_un = textoDescontoComercialUnitario.Text

            Dim Preco_un_com_desconto As Double
            Preco_un_com_desconto = Preco_un_bruto - Desconto_un
            '---taxa de iva 
            Dim Taxa_de_iva As Double
            Taxa_de_iva = textoTaxaDoIva.Text
            '--- iva unitario

            Dim Iva_unitario As Double
            ' The VAT rate is a percentage, so it is divided by 100. It applies to the price after
            ' the discount, not the gross price.
            Iva_unitario = Preco_un_com_desconto * (Taxa_de_iva / 100)
            '--- Preco un com iva
            Dim Preco_un_com_iva As Double
            Preco_un_com_iva = Preco_un_com_desconto + Iva_unitario

            Dim quantidade As Integer
            ' If the quantity box is empty or not a number, this conversion throws and the Catch
            ' ends the method before any legend or footer label is written. The earlier values
            ' stay visible.
            quantidade = textoQuantidade.Text
            Dim Desconto_total As Double
            Desconto_total = Desconto_un * quantidade
            '--- Preco Total bruto
            Dim Preco_total_bruto As Double
            Preco_total_bruto = Preco_un_bruto * quantidade

            Dim Preco_total_com_desconto As Double
            Preco_total_com_desconto = Preco_un_com_desconto * quantidade
            '--- para o preco com iva
            Dim Preco_total_com_iva As Double
            Preco_total_com_iva = Preco_un_com_iva * quantidade
            '--- total do iva
            Dim Iva_total As Double
            Iva_total = Iva_unitario * quantidade

            '--- legendas
            legendaPrecoComDescontoSemIVA.Text = Preco_un_com_desconto.ToString("#,###.00 KZ")
            legendaTotalComDescontoSemIVA.Text = Preco_total_com_desconto.ToString("#,###.00 KZ")
            legendaTotalComDescontoComIVA.Text = Preco_total_com_iva.ToString("#,###.00 KZ")
            legendaIvaUnitario.Text = Iva_unitario.ToString("#,###.00 KZ")
            legendaIvaTotal.Text = Iva_total.ToString("#,###.00 KZ")


            '--- rodapes 
            rodapePrecoSemDescontoSemImposto.Text = Preco_un_bruto
            rodapeDescontodeUmProduto.Text = Desconto_un
            rodapePrecoComDescontoSemImposto.Text = Preco_un_com_desconto
            rodapeTaxaIva.Text = Taxa_de_iva
            rodapeIvaUnitario.Text = Iva_unitario
            rodapePrecoComDescontoComIVA.Text = Preco_un_com_iva

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Each of the four input boxes calls the same recomputation on every change, so the displayed
    ''' totals follow each keystroke.
    ''' </summary>
    Private Sub textoPrecoUnitario_TextChanged(sender As Object, e As EventArgs) Handles textoPrecoSemDescontoSemIVA.TextChanged
        CALCULAR_DADOS_LOCALMENTE()
    End Sub

    Private Sub textoDescontoComercialUnitario_TextChanged(sender As Object, e As EventArgs) Handles textoDescontoComercialUnitario.TextChanged
        CALCULAR_DADOS_LOCALMENTE()
    End Sub

    Private Sub textoQuantidade_TextChanged(sender As Object, e As EventArgs) Handles textoQuantidade.TextChanged
        CALCULAR_DADOS_LOCALMENTE()
    End Sub

    Private Sub textoTaxaDoIva_TextChanged(sender As Object, e As EventArgs) Handles textoTaxaDoIva.TextChanged
        CALCULAR_DADOS_LOCALMENTE()
    End Sub


    ''' <summary>
    ''' Closes without touching stock or the sale.
    ''' </summary>
    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub

    Private Sub textoIvaUnitario_Click(sender As Object, e As EventArgs) Handles legendaIvaUnitario.Click

    End Sub
End Class
