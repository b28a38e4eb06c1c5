' Runs a sales screen for one order: it creates a new order or reopens an open one, adds products
' to it by name, manual code or barcode, shows its lines and totals, works out payment and change,
' and finally registers the order with AGT and confirms it. The hidden footer controls (the rodape
' fields) hold the shared state, such as the order code, customer, chosen product, totals,
' currency and payment split. Most methods write to them and read from them as text. Load must run
' its steps in order: environment, product list, order, then payments. After any basket, payment
' or currency change the code reloads the lines, recomputes the payment split and change, and then
' calls VALIDAR_VENDA, which enables or disables confirmation.
Imports Lanrobex
Partial Public Class FrmTelaDeVenda2021_NE
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Dim EhVendaPadrao80 As Boolean = False

    ''' <summary>
    ''' Used to create the order at start, fetch an open one, delete an unconfirmed one on cancel
    ''' and confirm it at the end.
    ''' </summary>
    Dim vvvvv As New Encomenda444(dalbenia.String_de_Conexao)

    Dim pp As New Produto(dalbenia.String_de_Conexao)
Dim fm As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
    Dim dd1 As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
Dim ff1 As New EncomendaDetalhes444(dalbenia.String_de_Conexao)

    Dim ssa As New Encomenda444(dalbenia.String_de_Conexao)
    Dim kd As New KilapiDado(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Registers the finished order with AGT in CONTINUAR_COM_A_VENDA_NOVA and returns the
    ''' signature data that confirmation needs.
    ''' </summary>
    Dim gggg As New EncomendaAGT444(dalbenia.String_de_Conexao)
    Dim st As New LoteEstoque(dalbenia.String_de_Conexao)
    Dim dv As New EncomendaDetalhes444(dalbenia.String_de_Conexao)
Dim est As New Estoque(dalbenia.String_de_Conexao)
Dim xx1 As New Moeda(dalbenia.String_de_Conexao)

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it must run before Load reads or
    ''' writes any footer.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose itself even if disposing the component
        ' list throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' The callers set the document type ("NE"), the customer and the open order
    ''' (rodapeCodigoDaVendaAberta, "Vazio" for a new one) before showing the screen.
    ''' </summary>
    Private Sub FrmTelaDeVenda2021_NE_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' The permission is kept as text in a footer, and EDITAR_PRODUTO reads it back with CBool.
        Me.rodapeEhChefeDeVendas.Text = CStr(EUPOSSO.GERIR_PRODUTO)
        ' The footer text is converted implicitly to Boolean, so the caller must leave "True" or
        ' "False" in it.
        EhVendaPadrao80 = Me.rodapeEhVendaPadrao.Text
        ' Default-sale mode only changes colours and shows a legend; it does not change how the
        ' sale is computed.
        If EhVendaPadrao80 = True Then
            textoValorCaixa.BackColor = Color.Black
            textoValorCaixa.ForeColor = Color.White
            comboProduto.BackColor = Color.Black
            comboProduto.ForeColor = Color.White
            Me.legendaModoVendaPadrao.Visible = True
        End If
        ' Upper-casing makes the setting case-insensitive; both spellings put the panel on the
        ' left, and any other value docks it right.
        Dim LADO_PAINEL As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.LADO_DO_PAINEL_NA_TELA_DE_VENDAS)
        If LADO_PAINEL = "ESQUERDO" Or LADO_PAINEL = "ESQUERDA" Then
            ContentorEsquerda.Dock = DockStyle.Left
        Else
            ContentorEsquerda.Dock = DockStyle.Right
        End If
        ' DisplayedCells sizes columns to the visible rows, while None keeps the designer widths.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
        ' INICIALIZAR_VENDA and CONTINUAR_COM_A_VENDA_NOVA pass this code on, so it is set before
        ' they run.
        Me.rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        ' The order matters: this step sets the date, series, currency and rate that the order and
        ' its totals read, and PREPARAR_PAGAMENTOS runs last because SELECCIONAR_FORMA reads the
        ' total to pay that INICIALIZAR_VENDA has just loaded.
        PREPARAR_AMBIENTE_AO_CARREGAR()
        LISTAR_PRODUTOS_NO_BOMBO_BOX()
        INICIALIZAR_VENDA()
        PREPARAR_PAGAMENTOS()
    End Sub

    ' The minimum-stock indicator blinks while the timer runs.
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' Each tick flips visibility; nothing in this class starts or stops the timer.
        Me.indicadorMinimo.Visible = Not Me.indicadorMinimo.Visible
    End Sub

    ''' <summary>
    ''' The footers of the chosen method are refreshed first, then the cash/bank/credit split and
    ''' the change, then the state of the confirm button.
    ''' </summary>
    Private Sub ComboFormaDePagamento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        SELECCIONAR_FORMA()
        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    ''' <summary>
    ''' This runs on every keystroke, so a partly typed value is handled as 0 by the IsNumeric
    ''' checks until it becomes numeric.
    ''' </summary>
    Private Sub textoValorCaixa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoValorCaixa.TextChanged
        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    ' Any change in the table of several payment methods recomputes what was handed over.
    Private Sub TabelaPagamentos2_Mudou(sender As Object, e As EventArgs) Handles TabelaPagamentos2.CellValidated, TabelaPagamentos2.CellValidating, TabelaPagamentos2.CellValueChanged, TabelaPagamentos2.MouseLeave
        ' MouseLeave is among the handled events, so merely leaving the grid also recomputes the
        ' totals handed over.
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    Private Sub comboMoeda_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged
        ' DEFINIR_MOEDA runs first so that the currency code and rate are in the footers before
        ' the lines and totals are reloaded in that currency.
        DEFINIR_MOEDA()
        CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    ' Enter in the barcode box adds the product read.
    Private Sub TextBox8_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8.KeyPress
        ' Chr(13) is Enter; validation runs on every key, not only when a barcode is submitted.
        If e.KeyChar = Chr(13) Then ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS1()
        VALIDAR_VENDA()
    End Sub

    Private Sub comboProduto_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProduto.SelectedIndexChanged
        ' The name chosen is turned into a product code, then loaded with lookup type 1 (by code).
        Dim Codigo_do_produto As String = pp.BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(Me.comboProduto.Text)
        DETALHAR_UM_PRODUTO(Codigo_do_produto, 1)
    End Sub

    ' Enter in the code box looks the product up by its manual code.
    Private Sub textoPesquisaPorCodigo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textoPesquisaPorCodigo.KeyPress
        If e.KeyChar = Chr(13) Then
            ' The existence check keeps DETALHAR_UM_PRODUTO from being handed a code with no
            ' product behind it.
            If pp.EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_MANUAL(Me.textoPesquisaPorCodigo.Text) Then
                DETALHAR_UM_PRODUTO(Me.textoPesquisaPorCodigo.Text, 3)
            Else
                Me.textoDescricaoProduto.Text = "PRODUTO NÃO ENCONTRADO!"
            End If
        End If
    End Sub

    ' The product chosen goes into the basket with the quantity typed, at its price without
    ' discount and tax.
    Private Sub botaoAddProduto_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddProduto.Click
        ' "Vazio" in rodapeCodigoProduto means no product has been loaded yet; a manual code needs
        ' at least two characters to count as chosen.
        If Me.rodapeCodigoProduto.Text <> "Vazio" And (Me.comboProduto.Text.Length > 0 Or Me.textoPesquisaPorCodigo.Text.Length > 1) Then
            ' Only the numeric check is made here; a zero or negative quantity is rejected inside
            ' ADICIONAR_PRODUTO_NO_CESTO.
            If IsNumeric(Me.TextBox1.Text) Then
                Dim QUANT As Double = Me.TextBox1.Text
                ' The price comes from the footer that DETALHAR_UM_PRODUTO last filled.
                Dim NovoPreco As Double = Me.rodapePrecoSemDescontoSemImposto.Text
                ADICIONAR_PRODUTO_NO_CESTO(NovoPreco, QUANT)
            Else
                MessageBox.Show(EU2.Adjectivo & "POR FAVOR INDIQUE UMA QUANTIDADE VÁLIDA", "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Else
            MessageBox.Show(EU2.Adjectivo & "POR FAVOR SELECCIONE UM PRODUTO", "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
        ' These run even when nothing was added, so the payment footer follows the current total.
        SELECCIONAR_FORMA()
        VALIDAR_VENDA()
    End Sub

    ''' <summary>
    ''' Fires on any cell; EXCLUIR_OU_VER_LOTEAMENTO acts only on column 6.
    ''' </summary>
    Private Sub tabelaProdutos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        EXCLUIR_OU_VER_LOTEAMENTO()
    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        ALTERAR_PRECO_OU_QUANTIDADE()
    End Sub

    Private Sub textoPrecoUnitarioVisulizacao_Click(sender As System.Object, e As System.EventArgs) Handles textoPrecoUnitarioVisulizacao.Click
        EDITAR_PRODUTO()
    End Sub

    ' Cancelling deletes the order that was not confirmed, after asking.
    Private Sub botaoAnular_Click(sender As System.Object, e As System.EventArgs) Handles botaoAnular.Click
        Dim Pergunta As String = "Tem certeza de que deseja cancelar" & vbCrLf & "a emissão deste documento?"
        If MessageBox.Show(Pergunta, "Ango Gestão/Cancelando um documento", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ' The order deleted is the one in rodapeCodigoFactura, created or reopened by
            ' INICIALIZAR_VENDA; if deletion fails, the screen stays open.
            If vvvvv.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(rodapeCodigoFactura.Text) Then
                MessageBox.Show("A emissão do documento foi cancelada!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                MessageBox.Show("Falha: Não foi possívelmcancelar a venda!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Confirms the order when its date is not before the last document's, the basket holds
    ''' products and, for an invoice under the credit limit, the customer's credit covers what is
    ''' left to pay.
    ''' </summary>
    Private Sub botaoConfirmarSo_Click(sender As System.Object, e As System.EventArgs) Handles botaoConfirmarSo.Click
        ' For example, a last document dated today at 09:00 lets a sale at 10:00 go on, while a
        ' last document dated after the clock's current time opens FrmRecuouDataBisbilhotando
        ' instead.
        If CDate(Me.rodapeDataUltmoDocumento.Text) <= Now Then
            If Me.tabelaProdutos.Rows.Count > 0 Then
                Dim CreditoDisponivel As Double = Me.rodapeCreditoClienteDisponivel.Text
                Dim TotalAprazo As Double = Me.rodapeValorPrazo.Text
                Dim ImporLimiteCredito As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Impor_limite_de_credito
                ' Example: with 500 of credit available, 800 on credit and the limit imposed, an
                ' "FT" document is blocked; the same amounts on any other document type go on.
                If CreditoDisponivel >= TotalAprazo Or ImporLimiteCredito = False Or UCase(Me.rodapeCodigoTipoDocumento.Text) <> "FT" Then
                    CONTINUAR_COM_A_VENDA_NOVA()
                Else
                    Dim msg2 As String = "NÃO É POSSÍVEL CONTINUAR COM A VENDA!" & vbNewLine & "Porque excedeu o limite máximo de crédito do cliente."
                    MessageBox.Show(msg2, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End If
            Else
                Dim msg As String = EU2.Adjectivo & "Não existem produtos no cexto!" & vbNewLine & "Portanto, a venda não serã confirmada."
                MessageBox.Show(msg, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Else
            Dim janela As New FrmRecuouDataBisbilhotando
            janela.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Footer fields show only in test mode; the order's date, series (of its document type),
    ''' currency, activity and the date of the last document (which confirmation checks) are set.
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()
        ' The test flag decides whether the footers that carry the screen's state are shown.
        Dim EstamosEmTeste As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ContentorMeusRodape.Visible = EstamosEmTeste
        ' All seven status strips follow the same flag.
        For Each Rodape As StatusStrip In {Rodape1, Rodape2, Rodape3, Rodape4, Rodape5, Rodape6, Rodape7}
            Rodape.Visible = EstamosEmTeste
        Next
        ' Stored as text and read back with CDate when a line is added to the basket.
        rodapeData.Text = Now.Date
        ' The series depends on the document type, so the caller must set
        ' rodapeCodigoTipoDocumento before Load.
        rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, rodapeCodigoTipoDocumento.Text)
        ' The combo is filled after its text is set, so no currency change runs before the order exists.
        comboMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeCodigoMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeTaxaCambio.Text = NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio
        ' The codes are added after the combo's text has been set.
        For Each CodigoMoeda As String In xx1.LISTAR_TODOS_CODIGOS()
            comboMoeda.Items.Add(CodigoMoeda)
        Next
        rodapeCAE.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE
        ' botaoConfirmarSo_Click compares this date with the clock before confirming.
        rodapeDataUltmoDocumento.Text = MODULOSAFT.Data_do_Ultimo_documento
        ' Only "FT" gets a due term; for other types rodapePrazo keeps its text, and confirmation
        ' turns non-numeric text into 0.
        If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then rodapePrazo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura
    End Sub

    Private Sub LISTAR_PRODUTOS_NO_BOMBO_BOX()
        ' Clearing first keeps repeated calls from duplicating names.
        comboProduto.Items.Clear()
        For Each NomeProduto As String In pp.LISTAR_TODOS_NOMES_DOS_PRODUTOS(False)
            comboProduto.Items.Add(NomeProduto)
        Next
    End Sub

    ''' <summary>
    ''' A new order ("Vazio" in rodapeCodigoDaVendaAberta) is created for the customer in the footer
    ''' and its code goes to rodapeCodigoFactura; an open one is brought back with its customer and
    ''' its lines.
    ''' </summary>
    Private Sub INICIALIZAR_VENDA()
        ' Both "Vazio" in any case and an empty footer start a new order.
        If UCase(rodapeCodigoDaVendaAberta.Text) = "VAZIO" Or rodapeCodigoDaVendaAberta.Text = "" Then
            ' The customer is loaded first so that the name, tax number, phone and address footers
            ' are filled before the new order reads them.
            BUSCAR_E_TETALHAR_CLIENTE(rodapeCodigoCliente.Text)
            ' The code returned becomes the order code that every later read, write and deletion
            ' uses.
            rodapeCodigoFactura.Text = vvvvv.ADICIONAR_VENDA_INICIALIZADA(rodapeCodigoCaixa.Text, NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual,
                rodapeCodigoCliente.Text, rodapeApelido.Text, Now, rodapeCodigoTipoDocumento.Text, rodapeNIFCli.Text, rodapeTelefoneCliente.Text, "P",
                NAVEGANDO.NÓS_SOMOS.EnderecoXML, rodapeMoradaDoClienteXML.Text, EU2.USER_NAME, EU2.USER_NAME, EU2.NOME_COMPLETO, rodapeCAE.Text, "Aqui")
        Else
            ' A reopened order brings its own customer, which replaces the one in the footer.
            Dim EncomendaAberta As Encomenda444 = vvvvv.BUSCAR_UMA_ENCOMENDA(rodapeCodigoDaVendaAberta.Text)
            rodapeCodigoFactura.Text = rodapeCodigoDaVendaAberta.Text
            BUSCAR_E_TETALHAR_CLIENTE(EncomendaAberta.Codigo_Cliente)
        End If
        ' Both paths end with the lines and totals shown for rodapeCodigoFactura.
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    Private Sub BUSCAR_E_TETALHAR_CLIENTE(ByVal Codigo_do_Cliente50 As String)
        Dim Clientes As New Cliente(dalbenia.String_de_Conexao, "Cliente")
        Dim CLIE As Cliente = Clientes.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", Codigo_do_Cliente50)
        ' The debt is computed from the customer code that the lookup returned, not from the code
        ' passed in.
        Dim Divida As Double = kd.QUANTO_DEVE_ESTE_CLIENTE(CLIE.Codigo_Cliente)
        rodapeCodigoCliente.Text = CLIE.Codigo_Cliente
        rodapeApelido.Text = CLIE.Nome_Cliente
        rodapeApelido2.Text = CLIE.Nome_Cliente
        rodapeMoradaDoClienteXML.Text = CLIE.MoradaDoClienteXML
        ' The unload address starts as the customer's address and is sent as such when the order
        ' is registered and confirmed.
        rodapeEnderecoDeDescargaXML.Text = CLIE.MoradaDoClienteXML
        rodapeCreditoActual.Text = Divida
        ' Available credit is limit minus debt; for example, 1000 − 300 = 700, which confirmation
        ' compares with the amount on credit.
        rodapeVolumeCredito.Text = CLIE.Limite_de_credito
        ' Negative when the debt passes the limit.
        rodapeCreditoClienteDisponivel.Text = CLIE.Limite_de_credito - Divida
        rodapeNIFCli.Text = CLIE.Contribuinte
        rodapeTelefoneCliente.Text = CLIE.Telefones_Todos
        rodapeNumeroDeCompras.Text = CLIE.NumeroTotalDeComprasGERAL
    End Sub

    ''' <summary>
    ''' Loads one product (1 by its code, 2 by barcode, 3 by manual code) into the footer, which the
    ''' basket reads, with its price and the stock there is now.
    ''' </summary>
    Private Sub DETALHAR_UM_PRODUTO(ByVal Codigo_do_Produto_Informado50 As String, ByVal Tipo_1Codigo_2Barcode_3ManualCode50 As Integer)
        Dim produto As Produto
        ' Any type other than 2 or 3 falls through to lookup by product code.
        If Tipo_1Codigo_2Barcode_3ManualCode50 = 2 Then
            produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_DE_BARRAS(Codigo_do_Produto_Informado50, False)
        ElseIf Tipo_1Codigo_2Barcode_3ManualCode50 = 3 Then
            produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_MANUAL(Codigo_do_Produto_Informado50, False)
        Else
            produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_do_Produto_Informado50, False)
        End If
        ' The footers filled here hold every price, discount, tax and unit value that
        ' ADICIONAR_PRODUTO_NO_CESTO writes onto the order line.
        textoDescricaoProduto.Text = produto.Designacao
        rodapeCodigoProduto.Text = produto.CodigoProduto
        rodapePrecoSemDescontoSemImposto.Text = produto.Preco_de_Venda_sem_Desconto_Sem_Imposto
        rodapeDescontodeUmProduto.Text = produto.Desconto_Comercial_de_Promocao
        rodapeTaxaDesconto.Text = produto.TaxaDesconto_de_Promocao
        rodapePrecoComDescontoSemIVA.Text = produto.Preco_de_Venda_com_Desconto_Sem_Imposto
        rodapeTaxaDoIVA.Text = produto.Taxa_do_IVA
        rodapeIVA.Text = produto.Imposto_de_Consumo
        rodapePrecoComDescontoComIVA.Text = produto.Preco_de_Venda_Com_Desconto_Com_Imposto
        ' Only the displayed price is formatted; the footers keep the raw values, which later CDbl
        ' calls read.
        textoPrecoUnitarioVisulizacao.Text = produto.Preco_de_Venda_Com_Desconto_Com_Imposto.ToString("#,##0.00")
        rodapeValeIva.Text = produto.Vale_IVA
        rodapeCodigoMotivo.Text = produto.CodigoMotivo
        rodapeMotivo.Text = produto.Nome_motivo
        rodapeUnidade.Text = produto.Nome_Unidade
        rodapeTempodeGarantia.Text = produto.TempoDeGarantia
        rodapeCodigoImposto.Text = produto.CodigoDoImpostoAGT
        rodapeNomeImposto.Text = produto.NomeDoImposto
        rodapeCodigoCategoriaImposto.Text = produto.CodigoCategoriaImposto
        ' The stock is read afresh for each product loaded and is held as a whole number.
        Dim Existente As Integer = st.BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(produto.CodigoProduto)
        rodapeEstoque.Text = Existente
        rodapeEstoqueDisponivel.Text = Existente
        textoStockExistente.Text = "Stock: " & Existente
    End Sub

    ''' <summary>
    ''' The product in the footer goes on the order at the price given: a new line, or more of the
    ''' line it already has. An order takes no stock.
    ''' </summary>
    Private Sub ADICIONAR_PRODUTO_NO_CESTO(ByVal NovoPreco50 As Double, ByVal Quantidade50 As Double)
        ' A zero or negative quantity stops here, before anything is written.
        If Quantidade50 <= 0 Then
            MessageBox.Show("A quantidade deve ser maior que zero!")
            Exit Sub
        End If
        Dim CodigoEncomenda As String = rodapeCodigoFactura.Text
        Dim CodigoProduto As String = rodapeCodigoProduto.Text
        ' When the product already has a line, only its quantity grows; NovoPreco50 is not used on
        ' this path, so the line keeps its earlier price.
        If dv.JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(CodigoEncomenda, CodigoProduto) Then
            dv.INCREMENTAR_QUANTIDADE(dv.BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(CodigoEncomenda, CodigoProduto), CodigoEncomenda, CodigoProduto, Quantidade50)
        Else
            ' A product that carries no VAT goes with a rate of 0.
            Dim TaxaIva As Double = If(CBool(rodapeValeIva.Text), CDbl(rodapeTaxaDoIVA.Text), 0)
            ' The three empty strings are passed as literals, and the dispatch date comes from the
            ' date picker.
            dv.ADICIONAR1111(CodigoEncomenda, CodigoProduto, textoDescricaoProduto.Text, NovoPreco50, Quantidade50, CDbl(rodapeIVA.Text), TaxaIva, CDate(rodapeData.Text),
                             rodapeDescontodeUmProduto.Text, rodapeUnidade.Text, rodapeMotivo.Text, rodapeCodigoMotivo.Text, rodapeTempodeGarantia.Text, rodapeCodigoImposto.Text,
                             rodapeNomeImposto.Text, rodapeCodigoCategoriaImposto.Text, CDbl(rodapeTaxaDesconto.Text), "", "", "", textoDataEnvioDaMercadoria.Value)
        End If
        ' Every basket change clears the financial discount, which is then given again.
        rodapeTotalGeralDescontoFinanceiro.Text = "0"
        ' The totals are recomputed from the stored lines, replacing the "0" discount set above
        ' with the stored value.
        CARREGAR_TODOS_DETALHES_DA_VENDA(CodigoEncomenda)
        ' Reloading the product refreshes its footers and stock after the change.
        DETALHAR_UM_PRODUTO(CodigoProduto, 1)
    End Sub

    ' The barcode read in TextBox8 adds one unit of its product.
    Private Sub ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS1()
        ' An empty code back from the barcode lookup means no product was found.
        If pp.BUSCAR_CODIGO_DE_UM_PRODUTO_por_CODIGO_DE_BARRAS(TextBox8.Text) = "" Then
            textoDescricaoProduto.Text = "PRODUTO NÃO ENCONTRADO!"
        Else
            DETALHAR_UM_PRODUTO(TextBox8.Text, 2)
            ' Each scan adds one unit, so scanning the same barcode twice gives one line with
            ' quantity 2 through the existing-line path.
            ADICIONAR_PRODUTO_NO_CESTO(CDbl(rodapePrecoSemDescontoSemImposto.Text), 1)
            SELECCIONAR_FORMA()
        End If
        ' The box is cleared whether or not a product was found, ready for the next scan.
        TextBox8.Text = ""
    End Sub

    ''' <summary>
    ''' Shows the order's lines (0 number, 1 product, 2 unit price, 3 quantity, 4 total, 5 item, 8
    ''' product code) and its totals in the document's currency.
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(ByVal Codigo_Venda50 As String)
        Dim CodigoMoeda As String = rodapeCodigoMoeda.Text
        ' The totals summary is built from the order code, the currency and the exchange rate cut
        ' to 4 decimals.
        Dim Resumo As New EncoDetalheResumoGeral2444(dalbenia.String_de_Conexao, Codigo_Venda50, CodigoMoeda, Converter.DEFINIR_PRECISAO_DECIMAL(rodapeTaxaCambio.Text, 4))
        ' The grid is cleared before refilling so that lines are not shown twice.
        tabelaProdutos.Rows.Clear()
        Dim Numero As Integer = 0
        ' Numero numbers the rows from 1 and ends as the count of lines; column 6 is left empty
        ' and column 7 reads "Lotes".
        For Each Linha As EncomendaDetalhes444 In dv.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda50)
            Numero += 1
            tabelaProdutos.Rows.Add(Numero, Linha.NomeDoProduto, Converter.COLOCAR_NO_FORMATO_CLIENTE(Linha.PU_Comm_Imposto, False, CodigoMoeda, 4), Linha.Quantidade,
                                    Converter.COLOCAR_NO_FORMATO_CLIENTE(Linha.PT_com_IMposto, False, CodigoMoeda, 4), Linha.CodigoItem, Nothing, "Lotes", Linha.CodigoProduto)
        Next
        tabelaProdutos.ClearSelection()
        rodapeTotalDeItens.Text = Numero
        rodapeTotalGeralCMV.Text = Resumo.TotalCurstoDasExistencias
        rodapeTotalGeralSemDesconto.Text = Resumo.TotalSemDescontos
        rodapeTotalGeralDescontoComercial.Text = Resumo.TotalDescontoComercial
        rodapeTotalGeralDescontoFinanceiro.Text = Resumo.TotalDescontoFinanceiro
        rodapeTotalGeralComImposto.Text = Resumo.TotalComDescontoComercialComIva
        rodapeTotalGeralComDescontoFinanceiro.Text = Resumo.TotalComDescontoFinanceiro
        rodapeTotalGeralDebitoOuCredito.Text = Resumo.ValorDebitoOuCredito
        rodapeTotalGeralTributavel.Text = Resumo.TotalTributavel
        rodapeTotalGeralIva.Text = Resumo.TotalDoIva
        rodapeValorAdiantado.Text = Resumo.ValorAdiantado
        rodapeAcordosXML.Text = CStr(Resumo.AcordosXML)
        rodapeTotalGeralaPagar.Text = Resumo.TotalFinalaPagarAOA
        rodapeTotalGeralaPagarUSD.Text = Resumo.TotalFinalaPagarUSD
        legendaPrecoTotal.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Resumo.TotalSemDescontos, True, CodigoMoeda, 4)
        legendaDesconto.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Resumo.TotalDescontoComercial, True, CodigoMoeda, 4)
        legendaIVA.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Resumo.TotalDoIva, True, CodigoMoeda, 4)
        legendaDescontoGlobal.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Resumo.TotalDescontoFinanceiro, True, CodigoMoeda, 4)
        legendaAdiantamento.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Resumo.ValorAdiantado, True, "Kz", 4)
        ' "AOA" shows the AOA total; any other currency shows the USD total.
        legendaPrecoFinal2.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(If(UCase(CodigoMoeda) = "AOA", Resumo.TotalFinalaPagarAOA, Resumo.TotalFinalaPagarUSD), True, CodigoMoeda, 4)
        ' DEFINIR_MOEDA runs after the totals because its XML uses the new USD total, and the
        ' change is recomputed last against the new total to pay.
        DEFINIR_MOEDA()
        CALCULA_TROCO()
    End Sub

    Private Sub DEFINIR_MOEDA()
        ' An empty combo falls back to the currency already in the footer.
        Dim MoedaEscolhida As Moeda = xx1.BUSCAR_UM_IMPOSTO_POR_CODIGO(If(comboMoeda.Text = "", rodapeCodigoMoeda.Text, comboMoeda.Text))
        rodapeCodigoMoeda.Text = MoedaEscolhida.CodigoMoeda
        ' digitar_valor_da_caixa and the change read this rate.
        rodapeTaxaCambio.Text = MoedaEscolhida.TaxaDeCambio
        ' The currency XML is built from the code, the USD total cut to 4 decimals and the rate.
        rodapeMoedaXML.Text = MoedaAGT.CRIAR_MOEDA_XML(MoedaEscolhida.CodigoMoeda, Converter.DEFINIR_PRECISAO_DECIMAL(rodapeTotalGeralaPagarUSD.Text, 4), MoedaEscolhida.TaxaDeCambio)
    End Sub

    ''' <summary>
    ''' Column 6 of a line takes it off the order; the order's lines have no lots to show (column 7).
    ''' </summary>
    Private Sub EXCLUIR_OU_VER_LOTEAMENTO()
        ' Only the first selected cell is considered.
        If tabelaProdutos.SelectedCells.Count = 0 Then Exit Sub
        Dim Celula As DataGridViewCell = tabelaProdutos.SelectedCells(0)
        If Celula.ColumnIndex <> 6 Then Exit Sub
        Dim Linha As DataGridViewRow = tabelaProdutos.Rows(Celula.RowIndex)
        ' The line is removed by its product code (column 8) and item code (column 5).
        If ff1.EXCLUIR_ITEM1(CStr(Linha.Cells(8).Value), CStr(Linha.Cells(5).Value), EU2.USER_NAME, EU2.USER_NAME, False) Then
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
            ' The payment footer is refreshed so that it reflects the smaller total.
            SELECCIONAR_FORMA()
        Else
            MessageBox.Show("Não foi possível excluir este item!" & vbNewLine & "Por favor, tente novamente", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Column 1 opens the product to edit it (for those who manage products), column 3 asks for a
    ''' new quantity; the line is then written again at the product's price.
    ''' </summary>
    Private Sub ALTERAR_PRECO_OU_QUANTIDADE()
        If tabelaProdutos.SelectedCells.Count = 0 Then Exit Sub
        ' The action depends on the column of the first selected cell.
        Dim Coluna As Integer = tabelaProdutos.SelectedCells(0).ColumnIndex
        Dim Linha As DataGridViewRow = tabelaProdutos.Rows(tabelaProdutos.SelectedCells(0).RowIndex)
        Dim CodigoProduto As String = CStr(Linha.Cells(8).Value)
        ' The current quantity is kept so that the column 1 path writes the line back with the
        ' same quantity.
        Dim Quantidade As String = CStr(Linha.Cells(3).Value)
        If Coluna = 1 Then
            If Not EUPOSSO.GERIR_PRODUTO Then
                MessageBox.Show("Está tentando editar o produto!" & vbNewLine & "Mas, notamaos que não tem permissão para tal.", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
            Dim Editor As New F02ProdutosPro
            Editor.rodapeCodigoProduto.Text = CodigoProduto
            Editor.ShowDialog()
        ElseIf Coluna = 3 Then
            ' A cancelled InputBox returns empty text, which fails IsNumeric and leaves the line
            ' untouched; OrElse keeps CDbl from running on non-numeric text.
            Quantidade = InputBox("DIGITE A QUANTIDADE:", "Alterando a quantidade:")
            If Not IsNumeric(Quantidade) OrElse CDbl(Quantidade) <= 0 Then Exit Sub
        Else
            Exit Sub
        End If
        ' Deleting first makes the re-add take the new-line path, so the line is written at the
        ' product's current price; for example, a line of 2 at 100 whose price was edited to 120
        ' comes back as 2 at 120.
        If ff1.EXCLUIR_ITEM1(CodigoProduto, CStr(Linha.Cells(5).Value), EU2.USER_NAME, EU2.USER_NAME, False) Then
            DETALHAR_UM_PRODUTO(CodigoProduto, 1)
            ADICIONAR_PRODUTO_NO_CESTO(CDbl(rodapePrecoSemDescontoSemImposto.Text), CDbl(Quantidade))
            SELECCIONAR_FORMA()
        Else
            MessageBox.Show("Não foi possível actualiar os dados!" & vbNewLine & "Por favor, tente novamente", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ' A product that is in the basket is not edited.
    Private Sub EDITAR_PRODUTO()
        ' This reads the permission that Load stored as text in the footer.
        If Not CBool(rodapeEhChefeDeVendas.Text) Then
            MessageBox.Show("Está tentando Editar o produto!" & vbCrLf & "Mas, notamos que não tem permissão para isso.", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf tabelaProdutos.Rows.Cast(Of DataGridViewRow)().Any(Function(L) CStr(L.Cells(8).Value) = rodapeCodigoProduto.Text) Then
            MessageBox.Show("O produto que pretende editar está no cesto!" & vbCrLf & "Exclua ele do cesto e tente novamente.", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim Editor As New F02ProdutosPro
            Editor.rodapeCodigoProduto.Text = rodapeCodigoProduto.Text
            Editor.ShowDialog()
            ' The product is reloaded so that the footers show any values changed in the editor.
            DETALHAR_UM_PRODUTO(rodapeCodigoProduto.Text, 1)
        End If
    End Sub

    ''' <summary>
    ''' Fills the payment methods (the combo, and the table for several methods), takes the default one
    ''' and shows the choices only where there is more than one method or currency.
    ''' </summary>
    Private Sub PREPARAR_PAGAMENTOS()
        ' The list is filled first so that the default method's text can match one of its items.
        LISTAR_FORMA_DE_PAGAMENTO()
        ComboFormaDePagamento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO
        SELECCIONAR_FORMA()
        ' Both checks are negated: True means more than one method or more than one currency
        ' exists.
        Dim VariasFormas As Boolean = Not dd1.UNIFORMA_DE_PAGAMENTO()
        Dim VariasMoedas As Boolean = Not xx1.EH_SISTEMA_UNIMOEDA()
        ' For "FT" the combo stays hidden even when several methods exist.
        ComboFormaDePagamento.Visible = VariasFormas And rodapeCodigoTipoDocumento.Text <> "FT"
        comboMoeda.Visible = VariasMoedas
        ' The panel is hidden only when there is one method and one currency.
        PanelEsquerdaPagamentoeMoedas.Visible = VariasFormas Or VariasMoedas
    End Sub

    Private Sub LISTAR_FORMA_DE_PAGAMENTO()
        ' Both lists are cleared, so each call rebuilds the table with an empty amount column and
        ' drops amounts typed earlier.
        ComboFormaDePagamento.Items.Clear()
        TabelaPagamentos2.Rows.Clear()
        For Each forma As FormasDePagamentoBD In fm.LISTAR_TODAS_FORMAS(True)
            ComboFormaDePagamento.Items.Add(forma.Designacao)
            ' "MF" (several methods) has no row of its own in the table.
            If forma.CodigoAGT <> "MF" Then TabelaPagamentos2.Rows.Add(forma.CodigoAGT, forma.Designacao, "", forma.ContaRelacionada)
        Next
        ' "Múltiplas Formas" is added by hand after the stored methods.
        ComboFormaDePagamento.Items.Add("Múltiplas Formas")
        TabelaPagamentos2.Dock = DockStyle.Fill
        ' The height is 16 plus 24 per row plus 5; for example, 4 rows give 16 + 96 + 5 = 117.
        PanelMultiplosPagamentos.Height = 16 + 24 * TabelaPagamentos2.Rows.Count + 5
    End Sub

    ''' <summary>
    ''' One method (an empty choice is "Numerário") fills the footers from its record and takes the
    ''' cash typed; "Múltiplas Formas" shows the table of methods instead.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()
        ' The choice is recognised by exact text, the same text that LISTAR_FORMA_DE_PAGAMENTO
        ' adds.
        Dim Multiplas As Boolean = ComboFormaDePagamento.Text = "Múltiplas Formas"
        PanelMultiplosPagamentos.Visible = Multiplas
        PanelEsquerdaCaixa.Visible = Not Multiplas
        If Multiplas Then
            rodapeFormasDePagamento.Text = "Múltiplas"
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoForma.Text = "Múltiplas"
            ' Switching to several methods clears the cash box and rebuilds the table, so the
            ' amount handed over restarts at 0 until amounts are typed.
            textoValorCaixa.Text = ""
            LISTAR_FORMA_DE_PAGAMENTO()
            rodapeValorEntregue.Text = "0"
        Else
            ' A blank choice looks up "Numerário".
            Dim forma As FormasDePagamentoBD = dd1.BUSCAR_UMA_FORMA(If(Trim(ComboFormaDePagamento.Text) = "", "Numerário", ComboFormaDePagamento.Text))
            rodapeContaFormaPagamento.Text = forma.ContaRelacionada
            rodapeCodigoForma.Text = forma.CodigoAGT
            ' The payment text for a single method is built from that method and the current total
            ' to pay.
            rodapeFormasDePagamento.Text = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(forma.Designacao, forma.CodigoAGT, forma.ContaRelacionada, rodapeTotalGeralaPagar.Text).Texto
            ' The typed value is taken as is; when digitar_valor_da_caixa runs afterwards, it
            ' replaces it with that value times the exchange rate.
            rodapeValorEntregue.Text = If(IsNumeric(textoValorCaixa.Text), CDbl(textoValorCaixa.Text), 0)
        End If
    End Sub

    ' The amounts typed in the table of several methods give what was handed over, by kind.
    Private Sub calcular_total_ENTREGU_MULTIPLAMENTE()
        ' The grid's typed amounts are summed into a total and into cash, bank and credit parts.
        Dim Pagamentos As FormaDePgmtDaFacturaresumo = ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(TabelaPagamentos2)
        rodapeValorEntregue.Text = CStr(Pagamentos.Valor_Total)
        rodapeValorCaixa.Text = CStr(Pagamentos.Valor_Caixa)
        rodapeValorBanco.Text = CStr(Pagamentos.Valor_Banco)
        ' This credit part is what botaoConfirmarSo_Click checks against the customer's available
        ' credit.
        rodapeValorPrazo.Text = CStr(Pagamentos.Valor_a_prazo)
        rodapeFormasDePagamento.Text = Pagamentos.Texto
        ' The change is computed before validation because validation reads the amount handed over
        ' that the change also uses.
        CALCULA_TROCO()
        VALIDAR_VENDA()
    End Sub

    ''' <summary>
    ''' With one method, what the order costs goes to cash, bank or credit by the method's account, and
    ''' the cash typed (in the document's currency) is what was handed over.
    ''' </summary>
    Private Sub digitar_valor_da_caixa()
        ' With several methods, the split comes from the grid instead.
        If ComboFormaDePagamento.Text = "Múltiplas Formas" Then Exit Sub
        Dim Conta As String = UCase(rodapeContaFormaPagamento.Text)
        Dim Apagar As Double = If(IsNumeric(rodapeTotalGeralaPagar.Text), CDbl(rodapeTotalGeralaPagar.Text), 0)
        ' Example: account "CAIXA" and a total of 5000 give cash 5000, bank 0 and credit 0; an
        ' account that is neither "CAIXA" nor "BANCO" puts all 5000 on credit.
        rodapeValorCaixa.Text = If(Conta = "CAIXA", Apagar, 0)
        rodapeValorBanco.Text = If(Conta = "BANCO", Apagar, 0)
        rodapeValorPrazo.Text = If(Conta <> "CAIXA" And Conta <> "BANCO", Apagar, 0)
        ' The typed amount is multiplied by the rate so that it can be compared with the total to
        ' pay; for example, 10 × 850 = 8500.
        rodapeValorEntregue.Text = If(IsNumeric(textoValorCaixa.Text), CDbl(textoValorCaixa.Text) * CDbl(rodapeTaxaCambio.Text), 0)
        rodapeFormasDePagamento.Text = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(ComboFormaDePagamento.Text, rodapeCodigoForma.Text, rodapeContaFormaPagamento.Text, Apagar).Texto
        CALCULA_TROCO()
    End Sub

    ' The change is what was handed over less what is to pay, never below zero.
    Private Sub CALCULA_TROCO()
        Dim Entregue As Double = If(IsNumeric(rodapeValorEntregue.Text), CDbl(rodapeValorEntregue.Text), 0)
        Dim Apagar As Double = If(IsNumeric(rodapeTotalGeralaPagar.Text), CDbl(rodapeTotalGeralaPagar.Text), 0)
        ' Example: 10000 handed over against 8500 to pay gives 1500; 8000 handed over gives 0.
        Dim Troco As Double = Math.Max(Entregue - Apagar, 0)
        rodapeValorTroco.Text = Troco
        ' The change is divided by the rate for display in the document currency; for example,
        ' 1700 / 850 = 2.
        legendaTroco.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(Troco / CDbl(rodapeTaxaCambio.Text), True, rodapeCodigoMoeda.Text, 4)
    End Sub

    ''' <summary>
    ''' The order may be confirmed when the discount is not negative, what was handed over covers what
    ''' is to pay (an invoice, FT, is paid later) and it holds products.
    ''' </summary>
    Private Sub VALIDAR_VENDA()
        Dim Entregue As Double = If(IsNumeric(rodapeValorEntregue.Text), CDbl(rodapeValorEntregue.Text), 0)
        Dim Apagar As Double = If(IsNumeric(rodapeTotalGeralaPagar.Text), CDbl(rodapeTotalGeralaPagar.Text), 0)
        ' A non-numeric text in any of the three footers counts as 0.
        Dim Desconto As Double = If(IsNumeric(rodapeTotalGeralDescontoFinanceiro.Text), CDbl(rodapeTotalGeralDescontoFinanceiro.Text), 0)
        Dim Falta As String = ""
        ' The checks run in order and only the first failure is shown; an "FT" with nothing handed
        ' over passes the second check.
        If Desconto < 0 Then
            Falta = "O valor do desconto informado é negativo!"
        ElseIf Entregue < Apagar And UCase(rodapeCodigoTipoDocumento.Text) <> "FT" Then
            Falta = "O valor entregue é inferior ao Valor líquido!"
        ElseIf tabelaProdutos.Rows.Count = 0 Then
            Falta = "Não existe produtos no cexto!"
        End If
        legendaValidaPagamento.Text = If(Falta = "", "Correcto!", Falta)
        legendaValidaPagamento.ForeColor = If(Falta = "", Color.Green, Color.Red)
        legendaValidaPagamento.Visible = True
        ' The confirm button is enabled only when no failure message was set.
        botaoConfirmarSo.Enabled = Falta = ""
    End Sub

    ''' <summary>
    ''' The order goes to the AGT register, which numbers and signs it; it is then confirmed with that
    ''' number, its totals and its payments, and the screen closes.
    ''' </summary>
    Private Sub CONTINUAR_COM_A_VENDA_NOVA()
        ' Numero turns any non-numeric footer text into 0 before it is sent.
        Dim Numero = Function(Texto As String) If(IsNumeric(Texto), CDbl(Texto), 0)
        Dim CodigoEncomenda As String = rodapeCodigoFactura.Text
        Dim Tipo As String = rodapeCodigoTipoDocumento.Text
        Dim DataEnvio As Date = textoDataEnvioDaMercadoria.Value
        ' The registration returns the AGT document code and four characters, which the
        ' confirmation below needs.
        Dim Assinatura As PreAssinatura = gggg.ADICIONAR_VENDA(EU2.USER_NAME, EU2.USER_NAME, NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual, CStr(Now.Month), Tipo, 0,
            rodapeCodigoSerie.Text, rodapeCodigoSerie.Text, rodapeCAE.Text, CodigoEncomenda, Now.Date, Now, rodapeCodigoCliente.Text, NAVEGANDO.NÓS_SOMOS.EnderecoXML,
            rodapeEnderecoDeDescargaXML.Text, Numero(rodapeTotalGeralSemDesconto.Text), Numero(rodapeTotalGeralDescontoComercial.Text), Numero(rodapeTotalGeralIva.Text),
            0, Numero(rodapeTotalGeralDebitoOuCredito.Text), CStr(DataEnvio), rodapeFormasDePagamento.Text, "P", "", Now, NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste,
            rodapeMoedaXML.Text, rodapeAcordosXML.Text, True, "Vazio", "Vazio", False, dalbenia.NsabiYamePrivada)
        ' The order is confirmed under the AGT code, with the totals, payment split, currency and
        ' rate currently in the footers.
        Dim Confirmada As Boolean = vvvvv.CONFIRMAR_VENDA_ACTUALIZANDO_A2(rodapeCodigoCaixa.Text, NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, Assinatura.Codigo_do_documentoAgt,
            CodigoEncomenda, rodapeCodigoCliente.Text, rodapeApelido.Text, Numero(rodapeTotalGeralSemDesconto.Text), Numero(rodapeTotalGeralIva.Text), CInt(Numero(rodapePrazo.Text)),
            Numero(rodapeValorBanco.Text), Numero(rodapeValorCaixa.Text), Numero(rodapeValorPrazo.Text), Numero(rodapeValorEntregue.Text), 0, CInt(Numero(rodapeNumeroPrestacoes.Text)),
            Numero(rodapeTotalGeralCMV.Text), Numero(rodapeTotalGeralDescontoComercial.Text), Numero(rodapeTotalGeralDescontoFinanceiro.Text), Tipo, rodapeNIFCli.Text,
            rodapeTelefoneCliente.Text, Numero(rodapeTotalGeralTributavel.Text), Assinatura.Quatro_caracteres, DataEnvio, rodapeFormasDePagamento.Text,
            rodapeEnderecoDeDescargaXML.Text, rodapeMoradaDoClienteXML.Text, "P", EU2.USER_NAME, EU2.USER_NAME, NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_Toda_venda_sera_lancada_na_tesouraria,
            rodapeCodigoMoeda.Text, Numero(rodapeTaxaCambio.Text), "Vazio", "Vazio", rodapeCAE.Text, "Aqui", DataEnvio.Date)
        ' On success the screen closes; on failure it stays open with the order still unconfirmed.
        If Confirmada Then
            MessageBox.Show("Documento emitido: " & Assinatura.Codigo_do_documentoAgt, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show("Falha: Não foi possível concluir a encomenda!", "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
