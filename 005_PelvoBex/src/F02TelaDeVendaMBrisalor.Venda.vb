' Runs a point-of-sale screen that opens a pending sale when it loads, lets the user fill its
' basket by product name or by scanned barcode, and finishes it as a cash sale. Each basket change
' is written straight to the stored sale through vv, dv and the stock classes.
' CARREGAR_factura_de_venda then rebuilds the grid and the hidden footer fields from the stored
' lines. Those footer text boxes are the shared state: CALCULAR_VALORES_FINAIS derives what is to
' pay and the change from them, and CONFIRMAR_PAGAMENTO and CONTINUAR_COM_A_VENDA_NOVA read them
' back to build the final sale.
Imports Lanrobex
Imports Bunifu.Framework.UI
Imports System.Data.SqlClient
Imports System.Math


Partial Public Class F02TelaDeVendaMBrisalor
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The load steps must keep their order. INICIALIZAR_VENDA reads the till code set here and the
    ''' activity code set by PREPARAR_AMBIENTE_AO_CARREGAR. CARREGAR_factura_de_venda needs the sale
    ''' code that INICIALIZAR_VENDA leaves in rodapeCodigoFactura.
    ''' </summary>
    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' With this preference on, the basket columns size themselves to the rows on screen.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
        ' The type is compared in upper case, so "fr" also matches. Any other type, including an
        ' empty one, gets the VD series and is rewritten as VD, so the sale opens with FT, FR or
        ' VD.
        If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "FT")
        ElseIf UCase(rodapeCodigoTipoDocumento.Text) = "FR" Then
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "FR")
        Else
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "VD")
            rodapeCodigoTipoDocumento.Text = "VD"
        End If
        ContraRelatorio.Dock = DockStyle.Fill
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        PREPARAR_AMBIENTE_AO_CARREGAR()
        LISTAR_PRODUTOS_NO_BOMBO_BOX()
        INICIALIZAR_VENDA()
        CARREGAR_factura_de_venda()

    End Sub

    Private Function REGISTAR_DOCUMENTO_NA_AGT1(Codigo_da_Venda50 As String, Codigo_Cli80 As String, TotalSemDesconto50 As Double, TotalDeconto50 As Double,
                                                TotalImposto50 As Double, Valor_Debito80 As Double, Valor_Credito80 As Double, Data_Envio50 As DateTime, Formas_de_Pagamento50 As String) As Lanrobex.PreAssinatura
    End Function


    ''' <summary>
    ''' Finishes the sale, paid in cash: its footers go to the AGT register, which numbers and signs
    ''' the document; the sale is confirmed with them and its receipt is shown.
    ''' </summary>
    Private Sub CONTINUAR_COM_A_VENDA_NOVA()

        ' rodapeDebitoOuCredito holds the basket total without VAT, as CARREGAR_factura_de_venda
        ' leaves it. That total fills the debit, credit and taxable fields of the sale below.
        Dim CodigoConstaEDebito As Double = CDbl(rodapeDebitoOuCredito.Text)
        Dim Valor_Credito As Double = 0
        Dim Valor_Debito As Double = CodigoConstaEDebito

        Dim vc = "P"
        ' This is what is to pay after the financial discount, as CALCULAR_VALORES_FINAIS left it.
        ' The same amount is the single cash payment line, the amount to pay and the till amount.
        Dim Apagar As Double = CDbl(rodapeValorApagar.Text)
        ' The one payment text built here serves as both the program's own payment record and the
        ' AGT payment XML.
        Dim Formas As String = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS("Numerário", "NU", "Caixa", Apagar).Texto
        Dim Venda As New FinalizacaoDeVenda With {
            .CodigoVenda = rodapeCodigoFactura.Text, .CodigoCliente = rodapeCodigoCliente.Text, .NomeCliente = rodapeApelido.Text, .NIF = rodapeNIFCli.Text,
            .TelefoneCliente = rodapeTelefoneCliente.Text, .CodigoTipoDoc = rodapeCodigoTipoDocumento.Text, .CaeAGT = rodapeCAE.Text, .Serie = rodapeCodigoSerie.Text,
            .Username = EU2.USER_NAME, .DataVenda = Now.Date, .DataHoraVenda = Now, .DataDataEntrega = Now.Date, .LocalDeEntregaDosProdutosJalnevan80 = "Aqui",
            .EnderecoCargaXML = NAVEGANDO.NÓS_SOMOS.EnderecoXML, .EnderecoDescargaXML = NAVEGANDO.NÓS_SOMOS.EnderecoXML, .MoradaDoClienteXML80 = NAVEGANDO.NÓS_SOMOS.EnderecoXML,
            .FormasDePagamentoJalnevan = Formas, .FormasDePagamentoAgtXML = Formas, .MoedaXML = MoedaAGT.CRIAR_MOEDA_XML("AOA", 0, 1), .AcordosXML = "Vazio",
            .OrderReferencesXML50 = "Vazio", .ReferencesXML50 = "Vazio", .Dalbenia_NsabiYeto50 = VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada,
            .TotalBrutoSemDescontoComercial = CDbl(rodapeTotalBrutoSemIVA.Text), .TotalDescontoComercial = CDbl(rodapeDescontoComercial.Text),
            .TotalBrutoComDescontoComercial = CodigoConstaEDebito, .Credito = CodigoConstaEDebito, .Valortributavel = CodigoConstaEDebito,
            .TotalDescontoFinanceiro = CDbl(rodapeDescontoFinanceiro.Text), .TotalIVA = CDbl(rodapeIVATotal.Text), .TotalBrutoComIVA = CDbl(rodapeTotalBrutoComIVA.Text),
            .TotalPorPagar = Apagar, .ValorCaixa = Apagar, .ValorEntregue = CDbl(rodapeValorEntregue.Text), .CMV = CDbl(rodapeCMVTotal.Text),
            .CodigocaixaGeral = rodapeCodigoCaixa.Text, .CodigocaixaIndividual = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, .CodigoMoeda50 = "AOA", .TaxaCambio50 = "1"}

        ' The sale is first added to the AGT register. The document code and the four characters
        ' returned with the pre-signature are stored when the sale is confirmed.
        Dim Assinatura As PreAssinatura = New VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).ADICIONAR_VENDA24(Venda)
        If vv.CONFIRMAR_VENDA_ACTUALIZANDO_A2(Venda, Assinatura.Codigo_do_documentoAgt, Assinatura.Quatro_caracteres) Then
            ' The receipt is loaded with the size and model set in the invoice preferences, and
            ' the screen then closes. If the confirmation fails, the screen stays open with the
            ' basket as it was.
            ModuloFACTURINHA.CARREGAR_FACTURA("VD", Venda.CodigoTipoDoc, Venda.CodigoVenda, 1, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA,
                                              NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA, 1)
            Me.Close()
        Else
            MessageBox.Show("Falha: Não foi possível concluir a venda!", "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ' The sale goes on when the cash handed over covers what is to pay (the change is not negative).
    Private Sub CONFIRMAR_PAGAMENTO()
        ' rodapeValorTroco is what CALCULAR_VALORES_FINAIS left there. For example, with 1,100 to
        ' pay, handing over 1,100 gives change 0 and the sale goes on, while handing over 1,000
        ' gives -100 and only the message is shown.
        If CDbl(rodapeValorTroco.Text) >= 0 Then
            CONTINUAR_COM_A_VENDA_NOVA()
        Else
            MessageBox.Show("O VALOR ENTREGUE É INFERIOR" & vbCrLf & vbCrLf & "O preço a pagar é: " & textoPrecoAPagarlVisualizacao.Text & vbCrLf &
                            "Portanto, deve informar um valor igual ou superior", "Validaçao", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub


    Private Sub botaoAddProduto_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddProduto.Click

        ' textoCodigoProduto holds "Vazio" until DETALHAR_UM_PRODUTO fills it from a chosen
        ' product.
        If textoCodigoProduto.Text <> "Vazio" And comboProduto.Text.Length > 0 Then 'para evitar que botao de adicao seja accionado estando vazio
            ADICIONAR_PRODUTO_NO_CESTO()
        Else
            Dim Combinador As String = EU2.Adjectivo + "POR FAVOR SELECCIONE UM PRODUTO"
            MessageBox.Show(Combinador, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub textoCodigoScanneado_KeyPress(sender As Object, e As KeyPressEventArgs) Handles textoCodigoScanneado.KeyPress

        If e.KeyChar = ChrW(13) Then 'considerando recebe a tecla enter 
            ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS()
        End If

    End Sub

    Private Sub comboProduto_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProduto.SelectedIndexChanged

        ' The product is found by the name shown in the list, so the details follow whatever name
        ' is picked or typed into the list.
        Dim Codigo_produto As String = pp.BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(comboProduto.Text)
        DETALHAR_UM_PRODUTO(Codigo_produto)

    End Sub

    Private Sub ExcluirEsteProdutoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExcluirEsteProdutoToolStripMenuItem.Click

        ' Following the column order set in CARREGAR_factura_de_venda, cell 1 holds the product
        ' name, not its code. ECLUIR_ITEM_DA_LISTA looks the code up from that name. Cell 3 is the
        ' quantity, which goes only into the stock history text.
        Dim CODIGO As String = tabelaProdutos.SelectedRows(0).Cells(1).Value
        Dim QTD1 As String = tabelaProdutos.SelectedRows(0).Cells(3).Value
        ECLUIR_ITEM_DA_LISTA(CODIGO, CInt(QTD1))

    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick

        ' Each tick flips the indicator, so it blinks for as long as DETALHAR_UM_PRODUTO leaves
        ' the timer on.
        If indicadorMinimo.Visible Then
            indicadorMinimo.Visible = False
        Else
            indicadorMinimo.Visible = True
        End If
    End Sub

    Private Sub textoNome_OnValueChanged(sender As System.Object, e As System.EventArgs) Handles textoNome.OnValueChanged

        ' rodapeApelido already went into the sale when it was opened at load. A name typed later
        ' reaches the sale only through the final confirmation.
        rodapeApelido.Text = textoNome.Text
    End Sub


    Private Sub botaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoImprimir.Click

        Relatorio.PrintDialog()

        Me.Close()
    End Sub

    Private Sub botaoVender_Click(sender As System.Object, e As System.EventArgs) Handles botaoVender.Click

        CONFIRMAR_PAGAMENTO()

    End Sub

    Private Sub botaoNaoImprimir_Click(sender As System.Object, e As System.EventArgs) Handles botaoNaoImprimir.Click

        Me.Close()

    End Sub

    Private Sub botaoCancelarVenda_Click(sender As System.Object, e As System.EventArgs) Handles botaoCancelarVenda.Click

        ' The screen may be left only once the basket is empty. Each basket line took stock out,
        ' and that stock goes back only when the line is removed.
        If tabelaProdutos.RowCount > 0 Then
            MessageBox.Show("Não é possível sair desta tela, porque existem produtos no sexto" + vbNewLine +
                            "Remova primeiro os produtos do cesto e tente novamente",
                            "Confrmação de saída", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Else

            Dim Codigo_Fact = rodapeCodigoFactura.Text
            ' The pending sale opened at load is deleted, so an abandoned screen leaves no
            ' unconfirmed sale behind.
            vv.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(Codigo_Fact)
            Me.Close()
        End If

    End Sub

    Private Sub botaoVerLotes_Click(sender As System.Object, e As System.EventArgs) Handles botaoVerLotes.Click


    End Sub


    Private Sub CALCULAR_VALORES_FINAIS()


        'OPERACOES NECESSARIAS PARA O RODAPE
        Dim Desconto = 0.0
        ' Double.TryParse sets the value to 0 when the text cannot be read, so a bad discount
        ' counts as no discount.
        If rodapeDescontoFinanceiro.Text <> "" Then Double.TryParse(rodapeDescontoFinanceiro.Text, Desconto) 'quando não ha desconto
        Dim ValorDoCaixa = 0.0
        If textoValorCaixa.Text <> "" Then Double.TryParse(textoValorCaixa.Text, ValorDoCaixa) 'quando não foi digitado valor no preço a pagar
        Dim PrecoComIVAOriginal = CDbl(rodapeTotalBrutoComIVA.Text)
        ' For example, a total with VAT of 1,140, a discount of 40 and 1,200 handed over give
        ' 1,100 to pay and 100 of change.
        Dim PrecoAPagar As Double = PrecoComIVAOriginal - Desconto 'redefinir o valor total a apagar apos desconto

        ' A discount above the total lowers what is to pay only to 0. With 2,000 off 1,140, the
        ' amount to pay is 0 and all the cash handed over shows as change.
        If Desconto > PrecoComIVAOriginal Then
            PrecoAPagar = 0
        End If

        Dim ValorDoTroco = ValorDoCaixa - PrecoAPagar

        ' The footer takes back the discount as read, which the confirmation stores: an empty or
        ' unreadable discount counts as 0.
        rodapeDescontoFinanceiro.Text = Desconto
        ' CONFIRMAR_PAGAMENTO reads rodapeValorTroco, and CONTINUAR_COM_A_VENDA_NOVA reads
        ' rodapeValorApagar and rodapeValorEntregue. These fields must stay in step with the
        ' visible labels.
        rodapeValorEntregue.Text = ValorDoCaixa
        rodapeValorTroco.Text = ValorDoTroco 'carrega o valor que resultou da conta para troco
        rodapeValorCaixa.Text = PrecoAPagar 'carrega o valor que resultou da conta para valor total a apagar
        legendaTroco.Text = ValorDoTroco.ToString("#,###.00 KZ")

        rodapeValorApagar.Text = PrecoAPagar
        textoPrecoAPagarlVisualizacao.Text = PrecoAPagar.ToString("#,###.00 KZ")
    End Sub

    Private Sub textoValorCaixa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoValorCaixa.TextChanged
        CALCULAR_VALORES_FINAIS()

    End Sub

    Private Sub textoDesconto_OnValueChanged(sender As System.Object, e As System.EventArgs) Handles textoDesconto.OnValueChanged

        ' The typed discount is copied to the footer first, because CALCULAR_VALORES_FINAIS reads
        ' the discount from the footer and not from this box.
        rodapeDescontoFinanceiro.Text = textoDesconto.Text
        CALCULAR_VALORES_FINAIS()
    End Sub

    ''' <summary>
    ''' The footers are shown only in test mode; the sale is dated today with the company's activity.
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()
        Dim ESTAMOS_EM_TESTE As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape1.Visible = ESTAMOS_EM_TESTE
        rodape2.Visible = ESTAMOS_EM_TESTE
        Rodape3.Visible = ESTAMOS_EM_TESTE
        Rodape4.Visible = ESTAMOS_EM_TESTE
        Rodape5.Visible = ESTAMOS_EM_TESTE
        Rodape6.Visible = ESTAMOS_EM_TESTE
        Rodape7.Visible = ESTAMOS_EM_TESTE
        ' This date is replaced by INICIALIZAR_VENDA with the exact time of the sale.
        rodapeData.Text = Now.Date
        ' The activity code must be in place before INICIALIZAR_VENDA, which stores it on the new
        ' sale.
        rodapeCAE.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE
    End Sub

    Private Sub LISTAR_PRODUTOS_NO_BOMBO_BOX()
        ' Clearing the list first keeps it from holding a name twice when it is filled again. Each
        ' name also feeds the list's autocomplete.
        comboProduto.Items.Clear()
        For Each Nome_do_produto As String In pp.LISTAR_TODOS_NOMES_DOS_PRODUTOS(False)
            comboProduto.Items.Add(Nome_do_produto)
            comboProduto.AutoCompleteCustomSource.Add(Nome_do_produto)
        Next
    End Sub

    ''' <summary>
    ''' Opens the sale of this screen (state "P") for the customer in the footer; every basket line
    ''' goes to the code it leaves in rodapeCodigoFactura.
    ''' </summary>
    Private Sub INICIALIZAR_VENDA()
        ' One timestamp serves both the stored sale and rodapeData. ADICIONAR_PRODUTO_NO_CESTO
        ' converts rodapeData back with CDate as the date of each line.
        Dim dataActual As Date = Now
        rodapeCodigoFactura.Text = vv.ADICIONAR_VENDA_INICIALIZADA(rodapeCodigoCaixa.Text, NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual,
                                    NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual, rodapeCodigoCliente.Text, rodapeApelido.Text, dataActual,
                                    rodapeCodigoTipoDocumento.Text, rodapeNIFCli.Text, rodapeTelefoneCliente.Text, "P", NAVEGANDO.NÓS_SOMOS.EnderecoXML,
                                    NAVEGANDO.NÓS_SOMOS.EnderecoXML, EU2.USER_NAME, EU2.USER_NAME, EU2.NOME_COMPLETO, rodapeCAE.Text, "Aqui", "Vazio", "Vazio")
        rodapeData.Text = dataActual
    End Sub

    ''' <summary>
    ''' Lists the lines of the sale in the basket (number, product, unit price, quantity, total,
    ''' code) and puts its totals in the footers, which CALCULAR_VALORES_FINAIS turns into what is
    ''' to pay and the change.
    ''' </summary>
    Private Sub CARREGAR_factura_de_venda()
        Dim Item_numero As Integer = 0
        ' The totals start at 0, so an empty sale shows zero totals and no items.
        Dim Total_sem_IVA, Total_IVA, Total_com_IVA, Total_CMV As Double
        ' The grid is rebuilt from the stored lines on each call, so clearing it keeps rows from
        ' doubling.
        tabelaProdutos.Rows.Clear()
        For Each Linha As VendasDetalhes In dv.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(rodapeCodigoFactura.Text)
            Item_numero = Item_numero + 1
            ' Lines are numbered from 1 in the order the stored lines come back. The final count
            ' is the number of lines, not the number of units.
            tabelaProdutos.Rows.Add(Item_numero, Linha.NomeDoProduto, Linha.PU_Comm_Imposto, Linha.Quantidade, Linha.PT_com_IMposto, Linha.CodigoProduto)
            Total_sem_IVA = Total_sem_IVA + Linha.PT_sem_IMPOSTO
            Total_IVA = Total_IVA + Linha.Iva_Total
            Total_com_IVA = Total_com_IVA + Linha.PT_com_IMposto
            Total_CMV = Total_CMV + Linha.CMV
        Next
        ' No row is left selected after a reload. Removing a line therefore needs the user to pick
        ' a row again.
        tabelaProdutos.ClearSelection()
        rodapeTotalDeItens.Text = Item_numero
        rodapeCMVTotal.Text = Total_CMV
        rodapeTotalBrutoSemIVA.Text = Total_sem_IVA
        rodapeIVATotal.Text = Total_IVA
        rodapeTotalBrutoComIVA.Text = Total_com_IVA
        ' What the sale is worth without VAT, which the register takes as its credit.
        rodapeDebitoOuCredito.Text = Total_sem_IVA
        ' For example, lines of 570 and 1,140 with VAT show "1,710.00 KZ".
        textoPrecoTotalVisualizacao.Text = Total_com_IVA.ToString("#,##0.00 KZ")
        ' Recomputing here keeps what is to pay and the change in step with each change to the
        ' basket.
        CALCULAR_VALORES_FINAIS()
    End Sub

    ''' <summary>
    ''' Shows the product's price, tax and stock; the minimum-stock indicator blinks when what is
    ''' in stock does not pass the product's minimum.
    ''' </summary>
    Private Sub DETALHAR_UM_PRODUTO(ByVal Codigo_do_Produto50 As String)
        Dim Ps As Produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_do_Produto50, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo)
        ' The stock shown is read now from the product's lots, apart from the product record.
        Dim Quantidade As Integer = New LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Codigo_do_Produto50)

        textoCodigoProduto.Text = Ps.CodigoProduto
        textoDescricaoProduto.Text = Ps.Designacao
        textoPrecoUnitarioVisulizacao.Text = Ps.Preco_de_Venda_Com_Desconto_Com_Imposto.ToString("#,##0.00 KZ")
        textoStockExistente.Text = Quantidade
        rodapePrecoSemImposto.Text = Ps.Preco_de_Venda_sem_Desconto_Sem_Imposto
        rodapePrecoComIVA.Text = Ps.Preco_de_Venda_Com_Desconto_Com_Imposto
        rodapeIVA.Text = Ps.Imposto_de_Consumo
        rodapeTaxaIxaDesteProduto.Text = Ps.Taxa_do_IVA
        rodapeValeIva.Text = Ps.Vale_IVA
        rodapeDescontoDeUmProduto.Text = Ps.Desconto_Comercial_de_Promocao
        rodapeCodigoMotivo.Text = Ps.CodigoMotivo
        rodapeMotivo.Text = Ps.Nome_motivo
        rodapeUnidade.Text = Ps.Nome_Unidade
        rodapeEstoque.Text = Quantidade
        rodapeEstoqueMinimo.Text = Ps.StockMinimo
        ' This can go negative when the stock is already below the minimum.
        rodapeEstoqueDisponivel.Text = Quantidade - Ps.StockMinimo
        ' For example, with 5 in stock and a minimum of 5 the timer runs and the indicator blinks,
        ' while with 6 it stops.
        Timer1.Enabled = Quantidade <= Ps.StockMinimo
        ' The indicator starts visible when blinking begins and is hidden when it stops, so no
        ' earlier toggle leaves it showing.
        indicadorMinimo.Visible = Timer1.Enabled
    End Sub

    ''' <summary>
    ''' Takes the quantity typed out of stock and writes it on the sale: a new line, or more of the
    ''' line that already holds the product. The basket is then reloaded.
    ''' </summary>
    Private Sub ADICIONAR_PRODUTO_NO_CESTO()
        Dim Codigo_Venda As String = rodapeCodigoFactura.Text
        Dim Codigo_Produto As String = textoCodigoProduto.Text
        ' The quantity box must hold a whole number for CInt to convert.
        Dim Quantidade As Integer = CInt(textoQuantidade.Text)
        ' The sale code goes into the stock history, so each stock movement points back to this
        ' sale.
        Dim Motivo As String = "Na emissão de uma venda (REF. " & Codigo_Venda & ")"
        Dim Ps As Produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_Produto, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo)
        ' Stock is taken out before the line is written. The lots it was taken from give the cost
        ' of goods sold below and are stored with the line.
        Dim Lotes As List(Of ItemDetalhe) = New Estoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).REDUZIR_PRODUTOS_NO_STOCK(Codigo_Produto, Quantidade, EU2.USER_NAME, Motivo, False, ControlarStoque)
        Dim CMV As Double = New LoteamentoCALC(Lotes).CMV

        ' A product already in the basket is not added twice. Its existing line grows by the new
        ' quantity, cost and lots.
        If dv.JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(Codigo_Venda, Codigo_Produto) = False Then
            ' A product whose price carries no VAT goes in at rate 0.
            Dim Taxa_de_iva As Double = If(Ps.Vale_IVA, Ps.Taxa_do_IVA, 0)
            ' The line gets the price before discount and tax, with the promotional discount, the
            ' tax codes and the date passed on their own.
            dv.ADICIONAR1(Codigo_Venda, Codigo_Produto, Ps.Designacao, Ps.Preco_de_Venda_sem_Desconto_Sem_Imposto, Quantidade, CMV, Ps.Imposto_de_Consumo, Taxa_de_iva,
                          CDate(rodapeData.Text), Ps.Desconto_Comercial_de_Promocao, Ps.Nome_Unidade, Ps.Nome_motivo, Ps.CodigoMotivo, Ps.TempoDeGarantia,
                          Ps.CodigoDoImpostoAGT, Ps.NomeDoImposto, Ps.CodigoCategoriaImposto, Lotes, 0)
        Else
            Dim Codigo_Item As String = dv.BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(Codigo_Venda, Codigo_Produto)
            dv.INCREMENTAR_QUANTIDADE(Codigo_Item, Codigo_Venda, Codigo_Produto, Quantidade, CMV, Lotes)
        End If
        CARREGAR_factura_de_venda()
    End Sub

    ' The scanner's code names the product, which goes into the basket at the quantity typed.
    Private Sub ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS()
        ' The scanned text is trimmed before the lookup, and the box is emptied so the next scan
        ' starts clean.
        Dim Codigo_produto As String = pp.BUSCAR_CODIGO_DE_UM_PRODUTO_por_CODIGO_DE_BARRAS(Trim(textoCodigoScanneado.Text))
        textoCodigoScanneado.Text = ""
        ' An empty code, or "VAZIO" in any case, means no product carries that barcode.
        If Codigo_produto <> "" And UCase(Codigo_produto) <> "VAZIO" Then
            ' DETALHAR_UM_PRODUTO must run first, because ADICIONAR_PRODUTO_NO_CESTO reads the
            ' product code it writes into textoCodigoProduto.
            DETALHAR_UM_PRODUTO(Codigo_produto)
            ADICIONAR_PRODUTO_NO_CESTO()
        Else
            textoDescricaoProduto.Text = "PRODUTO NÃO ENCONTRADO!"
        End If
    End Sub

    ''' <summary>
    ''' Removes the basket line of the product named (its stock goes back) and reloads the basket.
    ''' </summary>
    Private Sub ECLUIR_ITEM_DA_LISTA(ByVal Nome_do_Produto50 As String, ByVal Quantidade50 As Integer)
        Dim Codigo_Produto As String = pp.BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(Nome_do_Produto50)
        ' The basket line is found by sale and product, so a product has one line per sale.
        Dim Codigo_Item As String = dv.BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(rodapeCodigoFactura.Text, Codigo_Produto)
        Dim Historico As String = "Excluído de uma venda (REF. " & rodapeCodigoFactura.Text & ", " & Quantidade50 & " un.)"
        ' If the removal fails, only a message is shown, and the basket is still reloaded from
        ' what is stored.
        If Not dv.EXCLUIR_ITEM1(Codigo_Produto, Codigo_Item, EU2.USER_NAME, ControlarStoque, Historico) Then
            MessageBox.Show("Falha: Não foi possível concluír a acçaõ!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        CARREGAR_factura_de_venda()
    End Sub

End Class
