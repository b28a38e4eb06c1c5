' Runs a sales screen for services: it fills footer text fields ("rodape...") with client,
' service, series and currency data, creates or reopens the sale record, and splits the amount
' tendered into cash, bank and deferred parts. Those footer fields are the state the methods
' share. Lookups write into them, and later steps read them back through CBool or CDbl, so fields
' such as rodapeEhProforma and rodapeTaxaCambio must hold convertible text. On load, the payment
' forms and the title are prepared. Picking a payment form runs SELECCIONAR_FORMA, picking a
' currency runs DEFINIR_MOEDA, and typing an amount or editing the payment grid re-runs
' ENTREGAR_VALOR, which also enables or disables the confirm button. Deleting an item, editing a
' price and applying a financial discount all act on the sale code in rodapeCodigoFactura, then
' reload that sale.
Imports Lanrobex
Partial Public Class FrmTelaDeVendaQuartoNN
    Inherits Form

#Region "01. Import do documento"

    ''' <summary>
    ''' Fills the payment-form combo and the multi-payment grid from one list. The combo gets every
    ''' form plus a final "Múltiplas Formas" entry. The grid gets one row per form except code "MF",
    ''' with columns AGT code, designation, an empty third cell and related account. The grid is
    ''' cleared first, so calling this again does not duplicate rows.
    ''' </summary>
    Private Sub LISTAR_FORMA_DE_PAGAMENTO()
        Dim TabelliFormas As New List(Of FormasDePagamentoBD)
        TabelliFormas = dd.LISTAR_TODAS_FORMAS(True)
        Me.ComboFormaDePagamento.Items.Clear()

        'limpar tabelapagamento e adicionar as formas de pagamento
        Me.TabelaPagamentos2.Rows.Clear()

        Dim Forma As FormasDePagamentoBD
        For Each Forma In TabelliFormas
            Me.ComboFormaDePagamento.Items.Add(Forma.Designacao)
            'CARREGAR AS FORMAS DE PAGAMENTO NA TABELA

            If Not Forma.CodigoAGT = "MF" Then
                Me.TabelaPagamentos2.Rows.Add(Forma.CodigoAGT, Forma.Designacao, "", Forma.ContaRelacionada)
            End If
        Next
        Me.ComboFormaDePagamento.Items.Add("Múltiplas Formas")
        Me.TabelaPagamentos2.Dock = DockStyle.Fill
        Dim Numero_de_Formas As Integer = Me.TabelaPagamentos2.Rows.Count

        Dim cabacho As Integer = 16
        Dim Corpo As Integer = 24

        Dim CorpoTotal As Integer = Corpo * Numero_de_Formas

        Dim rodape As Integer = cabacho + CorpoTotal + 5

    End Sub

    ''' <summary>
    ''' Loads a client by code and writes its details to the footer. Available credit is the credit
    ''' limit minus the current debt. For example, a limit of 5000 with 1200 owed gives 3800. Note
    ''' that rodapeCreditoActual receives the debt itself, not the available amount.
    ''' </summary>
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_Cliente50 As String)
        Dim EstaColuna As String = "Cliente"
        Dim NossoCliente As Cliente = New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EstaColuna)
        Dim ReservaDotCliente As Cliente = New Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EstaColuna)

        ' NossoCliente only serves to run the lookup; the object built on the line above is
        ' replaced by the returned client.
        ReservaDotCliente = NossoCliente.BUSCAR_UM_CLIENTE_POR_CODIGO(EstaColuna, Codigo_do_Cliente50)

        Me.rodapeCodigoCliente.Text = ReservaDotCliente.Codigo_Cliente

        Me.rodapeApelido.Text = ReservaDotCliente.Nome_Cliente
        Me.textoApelido2.Text = ReservaDotCliente.Nome_Cliente

        Me.rodapeNumeroDeVendas1.Text = ReservaDotCliente.NumeroTotalDeComprasGERAL

        Dim SaldoDevedor80 As Double = esteKilapiDado80.QUANTO_DEVE_ESTE_CLIENTE(ReservaDotCliente.Codigo_Cliente)
        Dim CreditoActual As Double = ReservaDotCliente.Limite_de_credito - SaldoDevedor80

        Me.rodapeMoradaDoClienteXML.Text = ReservaDotCliente.MoradaDoClienteXML
        Me.rodapeCreditoActual.Text = SaldoDevedor80
        Me.rodapeVolumeCredito.Text = ReservaDotCliente.Limite_de_credito
        Me.rodapeCreditoClienteDisponivel.Text = CreditoActual
        Me.rodapeNIFCli.Text = ReservaDotCliente.Contribuinte

        Me.rodapeTelefoneCliente.Text = ReservaDotCliente.Telefones_Todos

        ' Retention is both enabled and pre-checked only for clients whose accounting type,
        ' compared in upper case, is exactly "CONTABILIDADE ORGANIZADA"; every other value
        ' disables and unchecks it.
        selectorRetencao.Enabled = (UCase(ReservaDotCliente.TipoContabilidade) = "CONTABILIDADE ORGANIZADA")
        selectorRetencao.Checked = (UCase(ReservaDotCliente.TipoContabilidade) = "CONTABILIDADE ORGANIZADA")

        ' The delivery address is taken from the client's own address XML, and a readable form of
        ' it is shown beside it.
        Me.rodapeEnderecoDeDescargaXML.Text = ReservaDotCliente.MoradaDoClienteXML
        Me.rodapeEnderecoLegivel.Text = EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(ReservaDotCliente.MoradaDoClienteXML)
    End Sub

    ''' <summary>
    ''' Stamps today's date and sets the window title and document series from the document-type
    ''' combo. Any type other than "FR", including "VD", uses the "FT" series.
    ''' DEFINIR_TITULO_DO_RELATORIO also writes Me.Text, so whichever of the two runs last sets the
    ''' title.
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()
        Dim estamos_em_teste As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        Dim Hoje As Date = Now.Date.Date

        Me.rodapeData.Text = Hoje

        If comboTipoDocumento.Text = "VD" Then
            Me.Text = "EMISSÃO DE VENDA À DINHEIRO"
        Else
            Me.Text = "EMISSÃO DE FACTURA/RECIBO"
        End If

        If UCase(Me.comboTipoDocumento.Text) = "FR" Then
            Me.rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "FR")
        Else
            Me.rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "FT")
        End If

        comboMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeCodigoMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeTaxaCambio.Text = NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio



        LISTAR_MOEDAS()
        rodapeCAE.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE

    End Sub

#End Region

    ''' <summary>
    ''' Resolves a room-service id in two steps: first the room service, then the general service it
    ''' points to. Tax, exemption and category fields come from the general service; name and price
    ''' come from the room service. Both the gross and the discounted unit price start at the sale
    ''' price, and the promotional discount goes in a separate field before CALCULAR runs.
    ''' </summary>
    Private Sub DETALHAR_UM_PRODUTO17(IdServicoQuarto50 As String)

        Dim ReservaDeServicoDoQuarto As New ServicosDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ReservaDeServicoDoQuarto = esteServicoDoQuarto80.BUSCAR_UM_SERVICO_DO_QUARTO_POR_CODIGO(IdServicoQuarto50)

        Dim CodigoServicoGeral As String = ReservaDeServicoDoQuarto.CodigoServicoGeral

        Dim ReservaDoServico2 As New Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ReservaDoServico2 = esteServicoGeral80.BUSCAR_UM_SERVICO_POR_CODIGO(CodigoServicoGeral)

        Me.rodapeCodigoServico.Text = ReservaDoServico2.Codigo_Servico
        Me.rodapeTaxaDoIVA.Text = ReservaDoServico2.TaxaDoImposto
        Me.rodapeIVA.Text = ReservaDoServico2.Valor_Iva
        Me.rodapeCodigoCategoriaImposto.Text = ReservaDoServico2.CodigoCategoriaDoImposto
        Me.rodapeCodigoImposto.Text = ReservaDoServico2.CodigoDoImpostoAGT
        Me.rodapeNomeImposto.Text = ReservaDoServico2.NomeDoImposto
        Me.rodapeMotivoDeIsencao.Text = ReservaDoServico2.MotivoDeIsencaoDoImposto
        Me.rodapeCodigoMotivoDeIsencao.Text = ReservaDoServico2.CodigoMotivoDeIsencao
        Me.rodapeCategoriaServico.Text = ReservaDoServico2.Codigo_Categoria

        Me.legendaNomeServico.Text = ReservaDeServicoDoQuarto.NomServicoDoQuarto

        Me.rodapePrecoBruto.Text = ReservaDeServicoDoQuarto.PrecoDeVenda
        Me.rodapePrecoUnitarioComDesconto.Text = ReservaDeServicoDoQuarto.PrecoDeVenda
        Me.legendaPreco.Text = ReservaDeServicoDoQuarto.PrecoDeVenda
        Me.rodapeDescontoUnitario.Text = ReservaDoServico2.DescontoDePromocao
        CALCULAR()

    End Sub

    Private Sub ADICIONAR_ITEM_NO_CEXTO()

    End Sub

    Private Sub CONTINUAR_COM_A_VENDA_NOVA()
    End Sub


    ''' <summary>
    ''' Chooses between three paths. If no open sale code is recorded ("VAZIO" or empty) and the
    ''' invoice code is "NOVO", a new initialised sale is created. If the invoice code is anything
    ''' else, that invoice is reloaded. Otherwise the open sale is reloaded. In every path the
    ''' client is refreshed afterwards so the debt shown includes this sale.
    ''' </summary>
    Private Sub cadastrar_novo()
        If UCase(Me.rodapeCodigoDaVendaAberta.Text) = "VAZIO" Or UCase(Me.rodapeCodigoDaVendaAberta.Text) = "" Then
            'ENTAO NUNCA REGISTAMOS UMA VENDA INICIALIZADA, ELA SÉ ESTÁ PRONTA PORQUE  HÁ PRODUTOS LISTADOS

            Dim Codigo_Cli80 As String = Me.rodapeCodigoCliente.Text

            If UCase(Me.rodapeCodigoFactura.Text) = "NOVO" Then
                'daqui pra baixo e caso novo, é novo registro inicializado vazio
                Dim datadoUltimoDocumento As Date = Now.Date
                Me.rodapeDataUltmoDocumento.Text = datadoUltimoDocumento

                ' rodapeEhProforma must hold text CBool accepts, such as "True" or "False";
                ' otherwise the conversion throws before anything is saved.
                Dim estaProforma = CBool(Me.rodapeEhProforma.Text)
                Dim NossoServicosx As New VendaServicoMecanico013REAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, estaProforma)

                Dim EhVendaPadrao As String = CStr(CBool(Me.rodapeEhVendaPadrao.Text))

                Dim NovoDocumento As String = NossoServicosx.ADICIONAR_VENDA_INICIALIZADA(
                            Me.rodapeCodigoCaixa.Text,
                            NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual,
                            Codigo_Cli80, Me.textoApelido2.Text,
                            0, datadoUltimoDocumento, EU2.USER_NAME, EU2.USER_NAME, Me.rodapeCategoriaServico.Text,
                            "", "", "", "",
                            NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual,
                            Me.rodapeNIFCli.Text, Me.rodapeTelefoneCliente.Text,
                            Me.comboTipoDocumento.Text, EU2.NOME_COMPLETO, Me.rodapeCAE.Text, "GRL",
                            "P",
                            CStr(NAVEGANDO.NÓS_SOMOS.EnderecoXML),
                            Me.rodapeMoradaDoClienteXML.Text, "Aqui", "0", "0", "0"
                            )

                ' A returned Nothing compares equal to "" in Visual Basic, so both an empty code
                ' and a null code take the failure branch and leave rodapeCodigoFactura as "NOVO".
                If NovoDocumento <> "" And NovoDocumento <> String.Empty Then
                    Me.rodapeCodigoFactura.Text = NovoDocumento
                    ' The new code is written to rodapeCodigoFactura first, because later actions
                    ' on this screen read the sale code from that field.
                    CARREGAR_TODOS_DETALHES_DA_VENDA(NovoDocumento)

                    'agora  recarrega detalhes do cliente para ter o saldo devedor 
                    BUSCAR_E_TETALHAR_CLIENTE(Codigo_Cli80)
                Else
                    Dim Mensagem63 As String = EU2.Adjectivo & "Não foi possível registar o servíço!" & vbNewLine &
                        "Verifique oa dados e tente novamente"
                    MessageBox.Show(Mensagem63, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If

            Else
                'faz apenas actualizacao dos dados
                CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
                'agora  recarrega detalhes do cliente para ter o saldo devedor 
                BUSCAR_E_TETALHAR_CLIENTE(Codigo_Cli80)
            End If

        Else
            'carregar esta venda enquanto é possiel squeceçendo de categoria de produtos
            CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoDaVendaAberta.Text)
            ' The open-sale branch refreshes the client by the code already in the footer.
            BUSCAR_E_TETALHAR_CLIENTE(Me.rodapeCodigoCliente.Text)

        End If


    End Sub

    ''' <summary>
    ''' Removes the selected grid row's service from the current sale. With no row selected it warns
    ''' and stops. The item is identified by cell index 5 and the sale by rodapeCodigoFactura, and
    ''' the sale is reloaded only when the delete reports success.
    ''' </summary>
    Private Sub ECLUIR_ITEM_DA_LISTA()
        If Me.tabelaProdutos.SelectedRows.Count = 0 Then
            MessageBox.Show("pOR FAVOR, SELECCIONE UM SERVIÇO!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim codigo_produto As String = Me.tabelaProdutos.SelectedRows.Item(0).Cells(5).Value
        Dim Codigo_venda As String = Me.rodapeCodigoFactura.Text

        Dim estaProforma As String = CBool(Me.rodapeEhProforma.Text)

        Dim NossoServicosx As New ServicosRealizadosDeUmaPSREAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, CBool(Me.rodapeEhProforma.Text))
        Dim Vamos_eliminar As Boolean = NossoServicosx.EXCLUIR_ITEM(Codigo_venda, codigo_produto)

        If Vamos_eliminar Then
            MessageBox.Show("O SERVÍÇO FOI REMOVIDO DA LISTA", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
        Else
            MessageBox.Show("Falha: Não foi possível concluír a acçaõ!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    ''' <summary>
    ''' Needs exactly one selected row; zero or several rows show the same warning. Cells 3, 5 and 7
    ''' supply the quantity, item code and service code, which are passed to a modal edit form.
    ''' After that form closes, whatever the outcome, the sale is reloaded and ENTREGAR_VALOR
    ''' recomputes the payment split against the new total.
    ''' </summary>
    Private Sub EDITAR_SOMENTE_O_PRECO()
        If Me.tabelaProdutos.SelectedRows.Count = 1 Then
            Dim quantidade As String = Me.tabelaProdutos.SelectedRows.Item(0).Cells(3).Value
            Dim CodigoItem As String = Me.tabelaProdutos.SelectedRows.Item(0).Cells(5).Value
            Dim Codigo_do_Producto As String = Me.tabelaProdutos.SelectedRows.Item(0).Cells(7).Value
            Dim Codigo_da_Venda As String = Me.rodapeCodigoFactura.Text

            ' CBool turns the footer text into a Boolean, and assigning it to a String yields
            ' "True" or "False", which is the text passed on to the edit form.
            Dim eh_proforma As String = CBool(Me.rodapeEhProforma.Text)

            Dim RetalhistaActualizadorDeVenda As New F02ServicosEdicaoNaVenda
            RetalhistaActualizadorDeVenda.rodapeEhProforma.Text = eh_proforma.ToString

            RetalhistaActualizadorDeVenda.rodapeCodigoServico.Text = Codigo_do_Producto
            RetalhistaActualizadorDeVenda.rodapeCodigoVenda.Text = Codigo_da_Venda

            RetalhistaActualizadorDeVenda.rodapeCodigoItem.Text = CodigoItem

            RetalhistaActualizadorDeVenda.rodapeQuantidade.Text = quantidade

            RetalhistaActualizadorDeVenda.ShowDialog()

            CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
            ENTREGAR_VALOR()
        Else
            MessageBox.Show("pOR FAVOR, SELECCIONE UM SERVIÇO!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub


    Private Function REGISTAR_DOCUMENTO_NA_AGT1(ByVal Codigo_da_Venda50 As String, _
    ByVal Codigo_Cli80 As String, _
    ByVal TotalSemDesconto50 As Double, ByVal TotalDesconto50 As Double, ByVal TotalImposto80 As Double, _
    ByVal Valor_Debito80 As Double, ByVal Valor_Credito80 As Double, _
    ByVal Data_Envio50 As Date, ByVal Formas_de_Pagamento_SML_SIGENATICA50 As String _
    , ByVal MoedaXML50 As Object, ByVal Order_referenceXML50 As Object _
    , ByVal ReferencesXML50 As Object _
    , ByVal EnderecoDeCarga80 As Object _
    , EnderecoDeDescargaCliente80 As Object) As PreAssinatura
    End Function


    ''' <summary>
    ''' Lists the payment forms, selects the configured default and applies it. The combo and its
    ''' label show only when the uniform-payment check returns False and the document type is
    ''' neither "FT" nor "PP". The currency combo shows only when the system is not single-currency.
    ''' The left panel is hidden only when both are hidden.
    ''' </summary>
    Private Sub PREPARAR_PAGAMENTOS()
        LISTAR_FORMA_DE_PAGAMENTO()
        Me.ComboFormaDePagamento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO

        Me.TabelaPagamentos2.Dock = DockStyle.Fill

        SELECCIONAR_FORMA()

        Dim EH_UNIFORME As Boolean = Not dd.UNIFORMA_DE_PAGAMENTO
        Dim EH_UNIMOEDA As Boolean = Not estaMoeda80.EH_SISTEMA_UNIMOEDA


        Dim SIM_PODE_ESCOLHER_FORMA As Boolean = EH_UNIFORME And _
                         ((UCase(Me.rodapeCodigoTipoDocumento.Text) <> "FT") _
                                            And _
                         (UCase(Me.rodapeCodigoTipoDocumento.Text) <> "PP"))

        ComboFormaDePagamento.Visible = SIM_PODE_ESCOLHER_FORMA
        Label16.Visible = SIM_PODE_ESCOLHER_FORMA
        comboMoeda.Visible = EH_UNIMOEDA
        Label3.Visible = EH_UNIMOEDA

        Me.PanelEsquerdaPagamentoeMoedas.Visible = (EH_UNIFORME Or EH_UNIMOEDA)

    End Sub

    ''' <summary>
    ''' Looks up the currency chosen in comboMoeda and builds the currency XML from its code, the
    ''' total in rodapeTotalGeralaPagarUSD (passed with precision 4) and its exchange rate. The code
    ''' and rate are then copied to the footer, where ENTREGAR_VALOR reads the rate.
    ''' </summary>
    Private Sub DEFINIR_MOEDA()

        Dim Moeda As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Moeda = estaMoeda80.BUSCAR_UM_IMPOSTO_POR_CODIGO(comboMoeda.Text)

        Dim TotalGeral4 As Double = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(CDbl(rodapeTotalGeralaPagarUSD.Text), 4)
        Dim MOEDA_DATAG As Object = MoedaAGT.CRIAR_MOEDA_XML(Moeda.CodigoMoeda, TotalGeral4, Moeda.TaxaDeCambio)

        Me.rodapeCodigoMoeda.Text = Moeda.CodigoMoeda
        Me.rodapeTaxaCambio.Text = Moeda.TaxaDeCambio
        Me.rodapeMoedaXML.Text = MOEDA_DATAG


    End Sub


    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(Codigo_Venda50 As String)

    End Sub

    ''' <summary>
    ''' Computes how the document total is covered and what change is due. It writes the caixa,
    ''' banco and prazo (deferred) values to the footer and enables confirm only when the amount
    ''' tendered covers the total, or when the document type is FT, PP or OR. A non-numeric total
    ''' counts as 0.
    ''' </summary>
    Private Sub ENTREGAR_VALOR()

        Dim TotalFacturadoDocumento As Double = 0

        If IsNumeric(rodapeTotalGeralaPagar.Text) Then TotalFacturadoDocumento = CDbl(rodapeTotalGeralaPagar.Text)

        Dim TotalEntregue As Double = 0
        Dim Valor_Caixa As Double = 0
        Dim Valor_Banco As Double = 0
        Dim Valor_a_prazo As Double = 0

        Dim Valor_de_Troco As Double = 0
        Dim TextoXML As String = CStr(0)


        ' Compared in upper case, so this matches the "Múltiplas Formas" entry added by
        ' LISTAR_FORMA_DE_PAGAMENTO.
        Dim ESTA_MULTIPLASFORMAS As Boolean = UCase(Me.ComboFormaDePagamento.Text) = "MÚLTIPLAS FORMAS"
        Me.rodapeMultipagamento.Text = ESTA_MULTIPLASFORMAS

        If ESTA_MULTIPLASFORMAS Then
            Dim TotalPagamento As New FormaDePgmtDaFacturaresumo
            TotalPagamento = ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(Me.TabelaPagamentos2)

            ' In the multi-form path, Valor_de_Troco holds the total tendered across all grid
            ' rows; later it is compared with the total and used to compute change.
            Valor_de_Troco = TotalPagamento.Valor_Total
            Valor_Caixa = TotalPagamento.Valor_Caixa
            Valor_Banco = TotalPagamento.Valor_Banco
            Valor_a_prazo = TotalPagamento.Valor_a_prazo
            TextoXML = TotalPagamento.Texto

            ' Cash is applied first, then bank, then the rest is deferred. With a total of 1000:
            ' caixa 1200 gives caixa 1000 and banco 0; caixa 600 with banco 500 gives caixa 600
            ' and banco 400; caixa 600 with banco 300 gives a deferred amount of 100.
            If (Valor_Caixa + Valor_Banco) >= TotalFacturadoDocumento Then
                Valor_a_prazo = 0
                If Valor_Caixa >= TotalFacturadoDocumento Then
                    Valor_Banco = 0
                    Valor_Caixa = TotalFacturadoDocumento
                Else
                    Valor_Caixa = TotalPagamento.Valor_Caixa
                    Valor_Banco = TotalFacturadoDocumento - Valor_Caixa
                End If
            Else
                Valor_Caixa = TotalPagamento.Valor_Caixa
                Valor_Banco = TotalPagamento.Valor_Banco
                Valor_a_prazo = TotalFacturadoDocumento - (Valor_Caixa + Valor_Banco)
            End If

        Else
            'diponsar o troco do valor entregue na forma de puigamento seleccionada
            Dim Conta_relacionada As String = Me.rodapeContaFormaPagamento.Text
            ' The typed amount is in the chosen currency and is multiplied by the rate to reach
            ' the document currency. For example, 10 at rate 100 gives 1000.
            If IsNumeric(Me.textoValorCaixa.Text) Then Valor_de_Troco = CDbl(Me.textoValorCaixa.Text) * CDbl(Me.rodapeTaxaCambio.Text)

            Dim Valor_entregue As Double
            'Determinando o valor que sdeve ser creditado na forma de pagamento seleccionada
            'Se o valor total for menoar ou igual a limitar so valor a total
            If Valor_de_Troco >= TotalFacturadoDocumento Then
                Valor_entregue = TotalFacturadoDocumento
            Else
                Valor_entregue = Valor_de_Troco
            End If

            If UCase(Conta_relacionada) = "CAIXA" Then
                Valor_Caixa = Valor_entregue
                Valor_Banco = 0
                Valor_a_prazo = 0
            ElseIf UCase(Conta_relacionada) = "BANCO" Then
                Valor_Caixa = 0
                Valor_Banco = Valor_entregue
                Valor_a_prazo = 0
            Else
                Valor_Caixa = 0
                Valor_Banco = 0
                Valor_a_prazo = TotalFacturadoDocumento
            End If


            Dim Diferenca_de_saldo As Double = TotalFacturadoDocumento - Valor_entregue

            ' This overwrites the prazo value from every branch above with the uncovered
            ' remainder. For example, 500 tendered in cash against 800 leaves 300 deferred.
            Valor_a_prazo = Diferenca_de_saldo


            'Nova Funcao para detectar o recebimento
            Dim Forma_de_Pagamento As String = Me.ComboFormaDePagamento.Text
            Dim CodigoAGTDaForma As String = Me.rodapeCodigoForma.Text


            Dim FormaDePagamentoXMll As New FormaDePgmtDaFacturaresumo
            ' The payment XML is rebuilt with the credited amount, replacing the version
            ' SELECCIONAR_FORMA built from the full total.
            FormaDePagamentoXMll = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(Me.ComboFormaDePagamento.Text, CodigoAGTDaForma, Conta_relacionada, Valor_entregue)
            Me.rodapeFormasDePagamento.Text = FormaDePagamentoXMll.Texto

        End If

        Dim MyTaxaDeCambio As Double = 1

        Dim ValorDeTroco As Double = 0
        Dim textodetroco As String = CStr(0)
        Dim TextoRetudo As String = CStr(1)

        Dim totalvalorEntregueUSD As Double = Valor_de_Troco
        Dim TotalEntregueMZN As Double

        ' Change in the document currency is tendered minus total. For example, 1000 − 800 = 200,
        ' and dividing by rate 100 later gives 2 in the chosen currency. A negative result means
        ' underpayment, and both change texts are then zeroed.
        TotalEntregueMZN = (totalvalorEntregueUSD - TotalFacturadoDocumento)


        'COLOCANDO TEXTUAL DO TROCO

        'PASSANDO O TROCO PARA USD
        If IsNumeric(Me.rodapeTaxaCambio.Text) Then MyTaxaDeCambio = CDbl(Me.rodapeTaxaCambio.Text)
        textodetroco = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TotalEntregueMZN, True, Me.rodapeCodigoMoeda.Text, 4)

        If (TotalEntregueMZN >= 0) Then
            ValorDeTroco = TotalEntregueMZN / MyTaxaDeCambio
            TextoRetudo = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ValorDeTroco, True, Me.rodapeCodigoMoeda.Text, 4)
        Else
            textodetroco = CStr(0)
            TextoRetudo = "0.00 " & Me.rodapeCodigoMoeda.Text
        End If

        Me.rodapeValorEntregue.Text = Valor_de_Troco
        Me.rodapeValorCaixa.Text = Valor_Caixa
        Me.rodapeValorBanco.Text = Valor_Banco
        Me.rodapeValorPrazo.Text = Valor_a_prazo
        Me.rodapeValorTroco.Text = textodetroco
        Me.textoTroco.Text = TextoRetudo

        Dim EstoTipoDocumento = UCase(Me.comboTipoDocumento.Text)

        ' FT, PP and OR documents may be confirmed without full payment, because the uncovered
        ' part is left as deferred.
        If (Valor_de_Troco >= TotalFacturadoDocumento) Or (EstoTipoDocumento = "FT") Or (EstoTipoDocumento = "PP") Or (EstoTipoDocumento = "OR") Then
            botaoConfirmarSo.Enabled = True
            ValidacaoValorCaixa.Text = "O valo informado é suficiente!"
            Me.ValidacaoValorCaixa.Visible = False
        Else
            'quando o valor for menor que o valor total
            botaoConfirmarSo.Enabled = False
            ValidacaoValorCaixa.Text = "O valor entregue não pode ser menor que o valor total!"
            Me.ValidacaoValorCaixa.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Opens the agreements form modally with the sale code and the total including tax, then
    ''' reloads the sale so any discount applied there is reflected.
    ''' </summary>
    Private Sub EFECTUAR_DESCONTO_FINANCEIRO()
        Dim Acordosrr As New FrmAcordos()
        Acordosrr.rodapeCodigoVenda.Text = Me.rodapeCodigoFactura.Text
        Acordosrr.rodapeValorDaVenda.Text = Me.rodapeTotalGeralComImposto.Text
        Acordosrr.ShowDialog()

        CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
    End Sub


    Private Sub CALCULAR()

    End Sub

    ''' <summary>
    ''' Applies the payment form chosen in the combo. It first disables confirm and resets the
    ''' tendered amount. A single form shows the cash panel, and a blank name falls back to
    ''' "Numerário". That form's designation, account and AGT code go to the footer, and its XML is
    ''' built against the full total. "Múltiplas Formas" shows the grid panel instead and writes
    ''' "Múltiplas" into the three form fields.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()

        botaoConfirmarSo.Enabled = False
        Me.rodapeValorEntregue.Text = "0"
        If Me.ComboFormaDePagamento.Text <> "Múltiplas Formas" Then
            PanelMultiplosPagamentos.Visible = False
            PanelEsquerdaCaixa.Visible = True

            Dim ForasDaKui As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            Dim NomeDaForad As String = Me.ComboFormaDePagamento.Text

            If (Me.ComboFormaDePagamento.Text = "") Or (Me.ComboFormaDePagamento.Text = " ") Then NomeDaForad = "Numerário"

            ForasDaKui = dd.BUSCAR_UMA_FORMA(NomeDaForad)

            Me.rodapeFormasDePagamento.Text = ForasDaKui.Designacao
            Me.rodapeContaFormaPagamento.Text = ForasDaKui.ContaRelacionada
            Me.rodapeCodigoForma.Text = ForasDaKui.CodigoAGT
            Dim FormaDePagamentoXMll As New FormaDePgmtDaFacturaresumo
            ' rodapeTotalGeralaPagar must be numeric here, because CDbl is applied without the
            ' IsNumeric check that ENTREGAR_VALOR uses.
            FormaDePagamentoXMll = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(ForasDaKui.Designacao, ForasDaKui.CodigoAGT _
                                                                                   , ForasDaKui.ContaRelacionada, CDbl(Me.rodapeTotalGeralaPagar.Text))
            Me.rodapeFormasDePagamento.Text = FormaDePagamentoXMll.Texto


            Dim Valor_digitado_na_venda As Double = 0
            If IsNumeric(Me.textoValorCaixa.Text) Then Valor_digitado_na_venda = CDbl(Me.textoValorCaixa.Text)
            Me.rodapeValorEntregue.Text = Valor_digitado_na_venda
        Else

            PanelMultiplosPagamentos.Visible = True
            PanelEsquerdaCaixa.Visible = False
            Me.rodapeFormasDePagamento.Text = "Múltiplas"
            Me.rodapeContaFormaPagamento.Text = "Múltiplas"
            Me.rodapeCodigoForma.Text = "Múltiplas"
            ' Clearing the single-form amount keeps a value typed before switching from being read
            ' as cash.
            Me.textoValorCaixa.Text = ""
            Me.rodapeValorEntregue.Text = "0"
        End If

        'CARREGAR TODOS DETALHES DA VENDA
        CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)

        CONTROLAR_VISIBILIDADE()
    End Sub

    ''' <summary>
    ''' Sets the window title from the footer document type, compared in upper case: FT gives
    ''' FACTURA, FR gives FACTURA RECIBO, PP gives the configured proforma name in upper case, and
    ''' anything else gives DOCUMENTO. For example, "fr" produces the label [FACTURA RECIBO].
    ''' </summary>
    Private Sub DEFINIR_TITULO_DO_RELATORIO()

        Dim TIPO_DOCUMENTO1 As String = rodapeCodigoTipoDocumento.Text
        Dim TIPO_DOCUMENTO2 As String = "DOCUMENTO"

        If UCase(TIPO_DOCUMENTO1) = "FT" Then
            TIPO_DOCUMENTO2 = "FACTURA"

        ElseIf UCase(TIPO_DOCUMENTO1) = "FR" Then
            TIPO_DOCUMENTO2 = "FACTURA RECIBO"

        ElseIf UCase(TIPO_DOCUMENTO1) = "PP" Then
            TIPO_DOCUMENTO2 = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma)
        End If

        Dim TEXTO_DO_TITULO As String = "ANGO GESTÃO/EMITINDO  [" & TIPO_DOCUMENTO2 & "]"

        Me.Text = TEXTO_DO_TITULO
    End Sub

    ''' <summary>
    ''' Order matters: payment forms and the default form are set up before the title is set and the
    ''' item is added.
    ''' </summary>
    Private Sub FrmTelaDeVendaQuartoNN_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CARREGAMENTO_INICIAL()

        PREPARAR_PAGAMENTOS()

        DEFINIR_TITULO_DO_RELATORIO()

        adicionar_item_de_facto()

    End Sub

    Private Sub ExcluirEsteProdutoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExcluirEsteProdutoToolStripMenuItem.Click
        ECLUIR_ITEM_DA_LISTA()
    End Sub

    Private Sub ComboFormaDePagamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        SELECCIONAR_FORMA()
    End Sub

    ''' <summary>
    ''' The currency is applied to the footer first, so the reload that follows uses the new code
    ''' and rate.
    ''' </summary>
    Private Sub comboMoeda_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboMoeda.SelectedIndexChanged
        DEFINIR_MOEDA()
        CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)

    End Sub

    ''' <summary>
    ''' Every keystroke re-runs the split, so the change shown and the confirm button track the
    ''' typed amount.
    ''' </summary>
    Private Sub textoValorCaixa_TextChanged(sender As Object, e As EventArgs) Handles textoValorCaixa.TextChanged
        ENTREGAR_VALOR()
    End Sub

    ''' <summary>
    ''' ENTREGAR_VALOR only reads the current controls and rewrites the footer, so running it from
    ''' several grid events is harmless.
    ''' </summary>
    Private Sub TabelaPagamentos2_MouseLeave(sender As Object, e As System.EventArgs) Handles TabelaPagamentos2.MouseLeave
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValueChanged
        ENTREGAR_VALOR()
    End Sub

    ''' <summary>
    ''' CellValidating fires before the edited value is committed, so this pass sees the old cell
    ''' value; CellValueChanged and CellValidated recompute with the new one.
    ''' </summary>
    Private Sub TabelaPagamentos2_CellValidating(sender As System.Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles TabelaPagamentos2.CellValidating
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValidated(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValidated
        ENTREGAR_VALOR()
    End Sub

End Class
