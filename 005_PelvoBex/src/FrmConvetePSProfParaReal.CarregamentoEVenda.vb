' Loads the screen that turns a pro-forma into a real sale document (FR or FT), fills its combos,
' footer labels and product grid, and finalizes the sale. CARREGAMENTO_INICIAL runs the loading
' steps in a fixed order, ending with PREPARAR_AMBIENTE_AO_CARREGAR, which rewrites the date and
' sets the title, series and default currency. The footer labels are the shared state:
' BUSCAR_E_TETALHAR_CLIENTE and CARREGAR_TODOS_DETALHES_DA_VENDA write client data and totals into
' them, and CONTINUAR_COM_A_VENDA_NOVA reads them back to build a FinalizacaoDeVenda. Finalizing
' registers the document with the AGT first, then concludes the sale with the returned number,
' updates client statistics and, on success, signs the pro-forma, updates its project and prints
' copies.
Imports System.Reflection.Assembly 'ESTA LINHA E PARA PODER REFERENCIAR A VERSAO DESTE.
Imports PelvoBex.ConusmidorProfissional.EmpresaNossa
Imports PelvoBex.NAVEGANDO.NÓS_GOSTAMOS
Imports PelvoBex.NAVEGANDO.NÓS_A_NOSA_CAIXA
Imports PelvoBex.NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO
Imports Lanrobex.Cliente
Imports Torvalor.UniversalForms
Partial Public Class FrmConvetePSProfParaReal
    Inherits System.Windows.Forms.Form

    'PASSO 8
    Private Sub CARREGAMENTO_INICIAL()
        Dim INFORMACAO_ESTA_CORRETA As Boolean = False
        '=========================================================================================================================================================== esta funcao jaza aqui.
        tabelaProdutos.Visible = True
        CONTROLAR_GESTAO_DE_TROCO()
        LISTAR_CORES()
        ' This footer date includes the time of day; PREPARAR_AMBIENTE_AO_CARREGAR later
        ' overwrites it with today's date only, and that later value is what
        ' CONTINUAR_COM_A_VENDA_NOVA reads as the document date.
        Dim data As Date = Now
        rodapeData.Text = data

        ' Fills both the payment combo and the payment table; it runs before PREPARAR_PAGAMENTOS
        ' and MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO, which come last in this method.
        LISTAR_FORMA_DE_PAGAMENTO()

        ' Currencies are listed here and again inside PREPARAR_AMBIENTE_AO_CARREGAR; LISTAR_MOEDAS
        ' clears the combo before adding, so the second call does not duplicate entries.
        LISTAR_MOEDAS()

        ' Each of these footer labels and Panel5 is shown only in test mode; in normal runs they
        ' stay hidden, but their Text is still written and read by the other methods, so they keep
        ' working as hidden storage.
        Rodape0.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape1.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape3.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape4.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape5.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape6.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape7.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape8.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape9.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape10.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape11.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape12.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape13.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Panel5.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' Or evaluates both flags; either the screen setting or test mode switches the grid to
        ' size its columns to the cells currently displayed.
        If NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Or NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        ' This cash register code is later copied into CodigocaixaGeral of the finished sale.
        rodapeCodigoCaixa.Text = NÓS_A_NOSA_CAIXA.Codigo_Caixa

        ' Order matters: the environment (date, title, series, currency, CAE) is prepared before
        ' cadastrar_novo and the payment setup run.
        PREPARAR_AMBIENTE_AO_CARREGAR()
        cadastrar_novo()
        PREPARAR_PAGAMENTOS()
        MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO()


    End Sub
    ''' <summary>
    ''' Shows the lines and totals of the pro-forma being turned into this document (the lines the
    ''' load copies into the new sale), as FrmTelaDeVendaPS23 shows those of its own document.
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA()
        ' Totals are computed for the pro-forma code held in the footer, so that label must
        ' already be filled; rodapeTaxaCambio must hold a number or CDbl throws before anything is
        ' shown.
        Dim Codigo_Venda As String = rodapeCodigoProforma77.Text
        Dim Codigo_da_moeda As String = rodapeCodigoMoeda.Text
        ' "O" when the retention selector is checked, otherwise "D"; BUSCAR_E_TETALHAR_CLIENTE
        ' checks it only for clients whose accounting type is "CONTABILIDADE ORGANIZADA", so the
        ' client lookup decides which mode the totals use.
        Dim Contabilidade_Em As String = If(selectorRetencao.Checked, "O", "D")
        ' One totals object, built from the connection, the pro-forma code, the exchange rate and
        ' the accounting mode, supplies every footer total written below.
        Dim TOTAIS As New Lanrobex.VendaServRealizadoRESUMO2REAL_Copia23(dalbenia.String_de_Conexao, True, Codigo_Venda, CDbl(rodapeTaxaCambio.Text), Contabilidade_Em)
        rodapeTotalGeralCMV.Text = TOTAIS.Total_CMV
        rodapeTotalGeralDescontoComercial.Text = TOTAIS.DescontoComercial
        rodapeTotalGeralDescontoFinanceiro.Text = TOTAIS.DescontoFinanceiro
        rodapeTotalGeralSemDesconto.Text = TOTAIS.Total_Sem_Imposto_Sem_desconto
        rodapeTotalGeralComImposto.Text = TOTAIS.Total_Com_Imposto_Com_desconto
        ' No agreements and a zero advance are set here; these labels become AcordosXML and
        ' TotalAdiantamentos of the finished sale.
        rodapeAcordosXML.Text = "Vazio"
        rodapeTotalGeralDebitoOuCredito.Text = TOTAIS.ValorDebitoOuCredito11
        ' The same financial discount goes into both financial discount labels.
        rodapeTotalGeralComDescontoFinanceiro.Text = TOTAIS.DescontoFinanceiro
        rodapeValorAdiantado.Text = "0"
        rodapeTotalGeralaPagar.Text = TOTAIS.Total_a_Pagar_KZ
        rodapeTotalGeralaPagarUSD.Text = TOTAIS.Total_a_Pagar_USD
        rodapeTotalGeralIva.Text = TOTAIS.Total_Imposto
        rodapeTotalGeralTributavel.Text = TOTAIS.Total_Tributavel
        rodapeTotalRetencaoNaFonte.Text = TOTAIS.RetencaoNaFonte
        ' UCase makes the comparison case-insensitive, so "aoa" also picks the KZ total; any other
        ' currency shows the USD total in the legend.
        If UCase(Codigo_da_moeda) = "AOA" Then
            legendaTotalMaoDeObra.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.Total_a_Pagar_KZ, True, Codigo_da_moeda, 4)
        Else
            legendaTotalMaoDeObra.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TOTAIS.Total_a_Pagar_USD, True, Codigo_da_moeda, 4)
        End If

        ' Numbering restarts at 1 and the grid is cleared, so reloading replaces the rows instead
        ' of appending to them.
        Dim Item_numero As Integer = 0
        tabelaProdutos.Rows.Clear()
        ' Each line of the pro-forma becomes one grid row; unit and line prices are formatted as
        ' Kz regardless of the document currency, and column 6 is filled with "---".
        For Each im As Lanrobex.ServicosRealizadosDeUmaPSREAL23 In New Lanrobex.ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, True).LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda)
            Item_numero = Item_numero + 1
            ' Columns as in FrmTelaDeVendaPS23: 3 quantity, 5 item code, 7 service code.
            tabelaProdutos.Rows.Add(Item_numero, im.NomeDoProduto, Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(im.PU_Comm_Imposto, False, "Kz", 4), im.Quantidade,
                                    Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(im.PT_com_IMposto, False, "Kz", 4), im.CodigoItem, "---", im.CodigoProduto)
        Next
        ' Clears the default selection the grid applies after rows are added, so no line appears
        ' selected.
        tabelaProdutos.ClearSelection()
        ' For FR without change handling, the cash field starts at the full total.
        If NÓS_GOSTAMOS.DE_EXPOSICAO.Gerir_troco_na_tela_de_venda = False And UCase(rodapeCodigoTipoDocumento.Text) = "FR" Then
            textoValorCaixa.Text = TOTAIS.Total_a_Pagar_KZ
        Else
            ' In every other case (change handling on, or a type other than FR) the cash field
            ' starts empty for the user to fill.
            textoValorCaixa.Text = ""
        End If
    End Sub
    Private Sub LISTAR_MOEDAS()
        Dim ListaDeMoedas As New List(Of String)
        ListaDeMoedas = ddww.LISTAR_TODOS_CODIGOS
        ' Cleared first so repeated calls, as happen during loading, leave one entry per currency
        ' code.
        comboMoeda.Items.Clear()

        For Each Moeda In ListaDeMoedas
            comboMoeda.Items.Add(Moeda)
        Next
    End Sub
    Private Sub LISTAR_FORMA_DE_PAGAMENTO()
        Dim listaPagamento As New List(Of Lanrobex.FormasDePagamentoBD)

        ' Called with True; the returned list drives both the combo and the payment table below.
        listaPagamento = dd.LISTAR_TODAS_FORMAS(True)
        'COMO TAREFA IMPORTANTE DESTA FUNCAO TAMBEM FICA CARREGAR AS FORMAS DE PAGAMENTO DISPONIVEIS
        ComboFormaDePagamento.Items.Clear()
        TabelaPagamentos2.Rows.Clear()

        For Each FP As Lanrobex.FormasDePagamentoBD In listaPagamento
            ComboFormaDePagamento.Items.Add(FP.Designacao)
            ' Forms whose AGT code is "MF" still appear in the combo but get no row in the payment
            ' table.
            If FP.CodigoAGT <> "MF" Then
                With TabelaPagamentos2.Rows
                    .Add(FP.CodigoAGT, FP.Designacao, "", FP.ContaRelacionada)
                End With
            End If
        Next
        ' Added after the loop, so "Múltiplas Formas" is always the last combo entry.
        ComboFormaDePagamento.Items.Add("Múltiplas Formas")
        TabelaPagamentos2.Dock = DockStyle.Fill
        Dim QuantidadeDeFormasDePagamentos As Integer = TabelaPagamentos2.Rows.Count
        Dim AlturaDasOperacoes As Integer = 16
        Dim Altura_por_formaDePagamento As Integer = 24
        Dim AlturaDasFormasDePagamento = Altura_por_formaDePagamento * QuantidadeDeFormasDePagamentos
        Dim resultado As Integer = AlturaDasOperacoes + AlturaDasFormasDePagamento + 5
    End Sub
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(ByVal Codigo_do_Cliente50 As String)
        '---------------------------------------------------------------------------------------------------------------------------------------------------
        ' o proximo passo E CARREGAR O NOME DO CLIENTE, e tambem a coitadisse dele que vai ser carregada aqui
        Dim QuantoJaDeve As Double
        Dim TABELA As String = "Cliente"
        '---------------------------------------------------------------------------------------------------------------------------------------------------
        Dim ClienteBD As New Lanrobex.Cliente(dalbenia.String_de_Conexao, TABELA)
        Dim QueroClienteBD As New Lanrobex.Cliente(dalbenia.String_de_Conexao, TABELA)
        ' The lookup's result replaces the instance created on the line above; all fields below
        ' come from it.
        QueroClienteBD = ClienteBD.BUSCAR_UM_CLIENTE_POR_CODIGO(TABELA, Codigo_do_Cliente50)

        rodapeCodigoCliente.Text = QueroClienteBD.Codigo_Cliente
        rodapeApelido.Text = QueroClienteBD.Nome_Cliente
        textoApelido.Text = QueroClienteBD.Nome_Cliente
        rodapeNumeroDeCompras.Text = QueroClienteBD.NumeroTotalDeComprasDeServicos

        ' Current debt comes from kd, separate from the client record, and is shown next to the
        ' credit limit.
        QuantoJaDeve = kd.QUANTO_DEVE_ESTE_CLIENTE(QueroClienteBD.Codigo_Cliente)

        ' Available credit is limit minus debt; for example a limit of 500000 with 120000 owed
        ' gives 380000, and a client owing more than the limit gets a negative value.
        Dim Disponibilidade = QueroClienteBD.Limite_de_credito - QuantoJaDeve
        ' Enabled and Checked use the same test, so for other accounting types the selector is
        ' both off and locked; the comparison is uppercase, so any casing of the stored type
        ' matches.
        selectorRetencao.Enabled = UCase(QueroClienteBD.TipoContabilidade) = "CONTABILIDADE ORGANIZADA"
        selectorRetencao.Checked = UCase(QueroClienteBD.TipoContabilidade) = "CONTABILIDADE ORGANIZADA"
        rodapeMoradaDoClienteXML.Text = QueroClienteBD.MoradaDoClienteXML

        rodapeCreditoActual.Text = QuantoJaDeve
        rodapeVolumeCredito.Text = QueroClienteBD.Limite_de_credito
        rodapeCreditoClienteDisponivel.Text = Disponibilidade

        rodapeNIFCli.Text = QueroClienteBD.Contribuinte
        rodapeTelefoneCliente.Text = QueroClienteBD.Telefones_Todos
        ' The client's address XML doubles as the unloading address, which
        ' CONTINUAR_COM_A_VENDA_NOVA uses as ship-to when home delivery is checked.
        rodapeEnderecoDeDescargaXML.Text = QueroClienteBD.MoradaDoClienteXML
        ' A readable form of the same XML address is shown beside it.
        rodapeEnderecoLegivel.Text = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(QueroClienteBD.MoradaDoClienteXML)
    End Sub
    'PASSO 9
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()
        Dim Estamos_em_modo_de_teste As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        'PASSO 1 DESIGNAR A DATA POR VOLTA DA ORELHA

        Dim NossaData As Date = Now.Date.Date
        ' Now.Date drops the time, so the footer date holds midnight of today.
        rodapeData.Text = NossaData

        ' This test is case-sensitive and exact: only "VD" gives the cash-sale title, and
        ' everything else, including "FT", gets the invoice/receipt title.
        If comboTipoDocumento.Text = "VD" Then
            Me.Text = "EMISSÃO DE VENDA À DINHEIRO"
        Else
            Me.Text = "EMISSÃO DE FACTURA/RECIBO"
        End If
        'PASSO 3 DEFINIR A SERIE (AUTOMATICAMENTE)
        If UCase(comboTipoDocumento.Text) = "FR" Then
            ' Unlike the title test, this one uses UCase; "FR" in any casing gets the FR series
            ' and every other type gets the FT series.
            rodapeCodigoSerie.Text = Lanrobex.Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FR")
        Else
            rodapeCodigoSerie.Text = Lanrobex.Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FT")
        End If

        'PASSO 4 DEFINIR A MOEDA E TAXA DE CAMBIO SEMPRE PARA A DEFAULT QUE ESTA BACANA.
        LISTAR_MOEDAS()
        ' The currency combo, currency code and exchange rate always reset to the values in
        ' NÓS_MOEDAS, whatever was selected before.
        comboMoeda.Text = NÓS_MOEDAS.CodigoMoeda
        rodapeCodigoMoeda.Text = NÓS_MOEDAS.CodigoMoeda
        rodapeTaxaCambio.Text = NÓS_MOEDAS.TaxaDeCambio

        ' This CAE code is copied into CaeAGT of the finished sale.
        rodapeCAE.Text = NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE
    End Sub
    Private Sub LISTAR_CORES()
        ' Fills ComboBox1 with the names stored in the Tb00Cores table.
        TabelaUniversalmente.LISTAR_TODOS_NOMES_NO_COMBO_BOX(dalbenia.String_de_Conexao, "Tb00Cores", ComboBox1)
    End Sub
    ''' <summary>
    ''' Delegates to ww.ADICIONAR_VENDA24; the caller takes Quatro_caracteres and
    ''' Codigo_do_documentoAgt from the returned PreAssinatura to conclude the sale.
    ''' </summary>
    Private Function REGISTAR_DOCUMENTO_NA_AGT1(aa As Lanrobex.FinalizacaoDeVenda) As Lanrobex.PreAssinatura
        '=========================================================================================================================================================== esta funcao jaza aqui.
        Return ww.ADICIONAR_VENDA24(aa)

    End Function
    'PASSO 10
    Private Sub CONTINUAR_COM_A_VENDA_NOVA()
        Dim TotalDescontoFinanceiro As Double = 0.0
        ' A missing or non-numeric financial discount counts as 0 instead of throwing.
        If IsNumeric(rodapeTotalGeralDescontoFinanceiro.Text) Then
            TotalDescontoFinanceiro = CDbl(rodapeTotalGeralDescontoFinanceiro.Text)
        End If
        'Step 1 alimencar aVendaFinalizada
        Dim FacturaFinalizadaToShow_STEP_1 As Lanrobex.FinalizacaoDeVenda
        '-----------------------------------
        Dim DataEntregaFactura As Date
        '------------------------------------
        'VAMOS ALIMENTAR A LISTA DE REFERENCIA A DOCUMENTOS ANTERIORES DA AGT. 
        'LISTA VAZIA PRONTA A RECEBER
        Dim li_referencias_aos_documentos_agt As New List(Of Lanrobex.ReferenciaAoDocumentosAGT)
        Dim referencia_ao_documento_agt As New Lanrobex.ReferenciaAoDocumentosAGT

        Dim NSabiXML_offline30 As Object
        'aqui apenas utilizo estes objectos para gerar instancias vazias destas dimencoes
        NSabiXML_offline30 = "Vazio"
        ' Unlike the discount above, this total has no numeric check, so an empty label throws
        ' here, before anything is registered.
        Dim Total_Debito As Double = CDbl(rodapeTotalGeralDebitoOuCredito.Text)
        Dim calculo_do_Debito As Double = Lanrobex.ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(Total_Debito, 4)
        ' Debit stays 0 and the whole debit-or-credit total, after DEFINIR_PRECISAO_DECIMAL with
        ' 4, goes to Credito.
        Dim Debito_remanesceste As Double = 0
        Dim Credito_remanesceste As Double = calculo_do_Debito
        'remanesceste = debito - credito. Se for debito e positivo se for credito sera negativo.

        Dim sera_que_entrega_em_outro_lado As Boolean = selectorRetencao.Checked
        ' Ship-to defaults to this company's own address with the local delivery marker "Aqui".
        Dim Ship_to_address_detailed As String = NÓS_SOMOS.EnderecoXML 'LOCAL_DE_DESCARGA

        Dim Aqui_Ali As String = "Aqui"
        ' Home delivery switches ship-to to the client's unloading address and the marker to
        ' "Ali".
        If selectorEntregaAoDomicilio.Checked = True Then
            Ship_to_address_detailed = rodapeEnderecoDeDescargaXML.Text
            Aqui_Ali = "Ali"
        End If

        'LOCAL_DE_CARGA
        Dim FalsoAccount_id As Object 'aqui defino um num elemento falso pois a variavel vai ser ignorada
        FalsoAccount_id = "Vazio"
        '------------------------------------------------------------ERA PARA ATRIBUIR LINK_BASE_ID
        Dim data1 As Date = rodapeData.Text
        Dim Data_Para_abrir_documento = data1.Date
        Dim data_para_transportacao = Now
        Dim FormasDePagamentoJalnevan As String = rodapeFormasDePagamento.Text

        ' Payment forms are converted to AGT XML using the document date, from the footer text as
        ' it stands now.
        Dim Formas_de_Pagamento_XML = Lanrobex.ModoPgmtoConverter.DE_TEXTO_JALNEVAN_PARA_TEXTO_XML_AGT(FormasDePagamentoJalnevan, Data_Para_abrir_documento)

        Dim EhPrestacaoDeServico As Boolean = True

        'ATENCAO AQUI O UNICO REQUISITO FUNDAMENTAL E SO PREENCHER A INSTANCIA fINALIZACAO DE VENDA
        Dim Desconto_comercial As String = rodapeTotalGeralDescontoComercial.Text
        FacturaFinalizadaToShow_STEP_1 = New Lanrobex.FinalizacaoDeVenda
        'COMECAMOS A ALIMENTAR As PROPRIEDADES DA INSTANCIA FinalizacaoDeVenda
        FacturaFinalizadaToShow_STEP_1.CodigoVenda = rodapeCodigoVendaReal77.Text
        FacturaFinalizadaToShow_STEP_1.CodigoCliente = rodapeCodigoCliente.Text
        FacturaFinalizadaToShow_STEP_1.NomeCliente = textoApelido.Text
        'Step 2 alimenta o local de emissao e descarga da mercadoria.
        '-------------------------------------------------------
        FacturaFinalizadaToShow_STEP_1.EnderecoCargaXML = NÓS_SOMOS.EnderecoXML
        FacturaFinalizadaToShow_STEP_1.EnderecoDescargaXML = Ship_to_address_detailed
        FacturaFinalizadaToShow_STEP_1.MoradaDoClienteXML80 = rodapeMoradaDoClienteXML.Text
        FacturaFinalizadaToShow_STEP_1.CodigoTipoDoc = rodapeCodigoTipoDocumento.Text

        FacturaFinalizadaToShow_STEP_1.CaeAGT = rodapeCAE.Text

        'Step 3 alimenta a serie da factura
        'o ano passou a integra este numero de venda
        FacturaFinalizadaToShow_STEP_1.Serie = rodapeCodigoSerie.Text
        ' Always True on this screen, so every document is built as a service provision.
        FacturaFinalizadaToShow_STEP_1.EhPrestacaoDeServico50 = EhPrestacaoDeServico
        '------------------------------------------------------------------------------------------------
        FacturaFinalizadaToShow_STEP_1.Username = EU2.USER_NAME
        FacturaFinalizadaToShow_STEP_1.DataVenda = Data_Para_abrir_documento
        ' DataHoraVenda keeps the current date and time, while DataVenda keeps only the footer
        ' date.
        FacturaFinalizadaToShow_STEP_1.DataHoraVenda = data_para_transportacao
        FacturaFinalizadaToShow_STEP_1.DataDataEntrega = textoDataEnvioDaMercadoria.Value

        FacturaFinalizadaToShow_STEP_1.CodigoMoeda50 = rodapeCodigoMoeda.Text
        FacturaFinalizadaToShow_STEP_1.TaxaCambio50 = CDbl(rodapeTaxaCambio.Text)

        FacturaFinalizadaToShow_STEP_1.LocalDeEntregaDosProdutosJalnevan80 = Aqui_Ali
        FacturaFinalizadaToShow_STEP_1.FormasDePagamentoJalnevan = FormasDePagamentoJalnevan

        FacturaFinalizadaToShow_STEP_1.FormasDePagamentoAgtXML = (Formas_de_Pagamento_XML)

        FacturaFinalizadaToShow_STEP_1.MoedaXML = rodapeMoedaXML.Text
        FacturaFinalizadaToShow_STEP_1.AcordosXML = rodapeAcordosXML.Text

        ' Both reference fields receive the "Vazio" placeholder strings set earlier.
        FacturaFinalizadaToShow_STEP_1.OrderReferencesXML50 = NSabiXML_offline30
        FacturaFinalizadaToShow_STEP_1.ReferencesXML50 = FalsoAccount_id

        ' Not a pro-forma; the same flag is passed to the controller that concludes the sale.
        FacturaFinalizadaToShow_STEP_1.EhProForma50 = False
        FacturaFinalizadaToShow_STEP_1.TelefoneCliente = rodapeTelefoneCliente.Text
        FacturaFinalizadaToShow_STEP_1.NIF = rodapeNIFCli.Text
        FacturaFinalizadaToShow_STEP_1.Dalbenia_NsabiYeto50 = dalbenia.NsabiYamePrivada
        FacturaFinalizadaToShow_STEP_1.TotalBrutoSemDescontoComercial = CDbl(rodapeTotalGeralSemDesconto.Text)
        FacturaFinalizadaToShow_STEP_1.TotalDescontoComercial = CDbl(Desconto_comercial)
        ' Gross after commercial discount is computed here rather than read; for example 10000
        ' without discount and 500 of discount gives 9500.
        FacturaFinalizadaToShow_STEP_1.TotalBrutoComDescontoComercial = CDbl(rodapeTotalGeralSemDesconto.Text) - CDbl(Desconto_comercial)
        FacturaFinalizadaToShow_STEP_1.TotalIVA = CDbl(rodapeTotalGeralIva.Text)
        FacturaFinalizadaToShow_STEP_1.TotalBrutoComIVA = CDbl(rodapeTotalGeralComImposto.Text)
        '-----------------------------------------------------------------------FINAL
        FacturaFinalizadaToShow_STEP_1.TotalDescontoFinanceiro = TotalDescontoFinanceiro
        '-----------------------------------------------------------------------FINAL
        FacturaFinalizadaToShow_STEP_1.TotalAdiantamentos = CDbl(rodapeValorAdiantado.Text)
        FacturaFinalizadaToShow_STEP_1.TotalRetencaoNaFonte = CDbl(rodapeTotalRetencaoNaFonte.Text)
        ' Every CDbl and CInt here throws on empty or non-numeric footer text, and all of them run
        ' before the AGT registration, so a bad field stops the sale before anything is recorded.
        FacturaFinalizadaToShow_STEP_1.TotalPorPagar = CDbl(rodapeTotalGeralaPagar.Text)
        FacturaFinalizadaToShow_STEP_1.Debito = Debito_remanesceste
        FacturaFinalizadaToShow_STEP_1.Credito = Credito_remanesceste
        FacturaFinalizadaToShow_STEP_1.ValorCaixa = CDbl(rodapeValorCaixa.Text)
        FacturaFinalizadaToShow_STEP_1.ValorBanco = CDbl(rodapeValorBanco.Text)
        FacturaFinalizadaToShow_STEP_1.ValorCliente = CDbl(rodapeValorPrazo.Text)
        FacturaFinalizadaToShow_STEP_1.ValorEntregue = CDbl(rodapeValorEntregue.Text)
        'A TAXA DE JUROS DEVE SER PASSADA AQUI EM PERCENTAGEM.
        FacturaFinalizadaToShow_STEP_1.TaxaJuros = 0.0
        ' Default term comes from the pro-forma expiry setting; for FT documents it is replaced by
        ' the footer term below.
        FacturaFinalizadaToShow_STEP_1.PrazoEmDias = NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_Proforma
        FacturaFinalizadaToShow_STEP_1.NumeroPrestacoes = (CInt(rodapeNumeroPrestacoes.Text))

        FacturaFinalizadaToShow_STEP_1.CodigocaixaGeral = rodapeCodigoCaixa.Text
        FacturaFinalizadaToShow_STEP_1.CodigocaixaIndividual = NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
        FacturaFinalizadaToShow_STEP_1.CMV = CDbl(rodapeTotalGeralCMV.Text)                       ' Adc. em 06-05 
        FacturaFinalizadaToShow_STEP_1.Valortributavel = CDbl(rodapeTotalGeralTributavel.Text)
        Dim IVA_PAGO_EM_CASH As Double = FacturaFinalizadaToShow_STEP_1.ValorCaixa + FacturaFinalizadaToShow_STEP_1.ValorBanco
        '=========================================================================================================================================================== esta funcao jaza aqui.

        '=========================================================================================================================================================== esta funcao jaza aqui.
        'aki ja criamos um documento com todas as referencias necessa´rias e retorno da operacao'

        '=========================================================================================================================================================== esta funcao jaza aqui.

        Dim Controlador1 As New Lanrobex.VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, FacturaFinalizadaToShow_STEP_1.EhProForma50)

        Dim TipoDeDocumento As String = comboTipoDocumento.Text
        Dim NomeDoDocumentoXML As String = "Venda de mercadoria (Factura nº " & FacturaFinalizadaToShow_STEP_1.CodigoVenda & ")"
        Dim NIFCLIXML As String = rodapeNIFCli.Text
        Dim TelefoneCli As String = rodapeTelefoneCliente.Text

        ' Exact, case-sensitive "FT" test; the payment text becomes "Vazio", but the payment XML
        ' was already built from the original text and keeps it.
        If comboTipoDocumento.Text = "FT" Then
            FacturaFinalizadaToShow_STEP_1.FormasDePagamentoJalnevan = "Vazio"
            FacturaFinalizadaToShow_STEP_1.NumeroPrestacoes = CInt(rodapeNumeroPrestacoes.Text)
            FacturaFinalizadaToShow_STEP_1.PrazoEmDias = CInt(rodapePrazo.Text)
            FacturaFinalizadaToShow_STEP_1.TaxaJuros = 0.0
        End If

        '=========================================================================================================================================================== esta funcao jaza aqui.
        'STEP 9.2 Concluir-venda actualizando o estagio para 777 (venda concluida)
        Dim data_do_proforma_real As Date = textoDataEnvioDaMercadoria.Value
        Dim DATA_DE_HOJE = data_do_proforma_real.Date
        Dim Centro_de_custo_remoto_Agt As String = "mnta"
        ' Provisional values only; both are overwritten by the AGT result two lines after the
        ' registration call.
        Dim Tipo_de_documento_AGT As String = "FR "
        Dim NumeroDocumentoAgt1 As String = Tipo_de_documento_AGT & Now.Year & "/0"
        ' Never assigned, so the amount received locally passed to the client update is 0.
        Dim QUANTO_RECEBI_LOCALMENTE123 As Double

        '=========================================================================================================================================================== esta funcao jaza aqui.
        Dim resultado_do_processod_no_site_da_agt = REGISTAR_DOCUMENTO_NA_AGT1(FacturaFinalizadaToShow_STEP_1)
        Centro_de_custo_remoto_Agt = resultado_do_processod_no_site_da_agt.Quatro_caracteres
        NumeroDocumentoAgt1 = resultado_do_processod_no_site_da_agt.Codigo_do_documentoAgt
        '=========================================================================================================================================================== esta funcao jaza aqui.

        Dim AUTOMATIZAR_O_PROCESSO_TESOURARIAL As Boolean = NÓS_GOSTAMOS.DE_TESOURARIA.PS_Toda_Ps_sera_Registada_na_tesouraria

        Dim Debita0Credita1Nula2 As String = "P"
        '------------------------
        Dim QMoedePagT As String = rodapeCodigoMoeda.Text
        Dim TaxaCambio As Double = CDbl(rodapeTaxaCambio.Text)
        Dim CaeDaFactura As String = rodapeCAE.Text
        Dim AnoRecebimento As Integer = NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual
        Dim DoCliente As Boolean = selectorRetencao.Checked
        Dim Caixa As String = NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual


        '=========================================================================================================================================================== esta funcao jaza aqui.
        Dim VendaFoiConcluida As Boolean = Controlador1.ACTUALIZAR_CONCLUINDO_A_VENDA(FacturaFinalizadaToShow_STEP_1, NumeroDocumentoAgt1, Centro_de_custo_remoto_Agt)
        '=========================================================================================================================================================== esta funcao jaza aqui.

        Dim Descricao_do_documento_13 As String = "Conclusão de um Orçamento"
        'INCREMENTAR A QUANTIDADE DE COMPRAS SERVICOIS QUE SAO FEITAS POR ESTE CLIENTE..
        'CONCLUIR PROFORMA E INCREMENTAR PARA A VENDA.
        '=========================================================================================================================================================== esta funcao jaza aqui.
        Dim Fez_compra_a_vista1 As Boolean = (CInt(rodapeNumeroDeCompras.Text) = 0)
        Dim EntidadeCliente As Lanrobex.Cliente = New Lanrobex.Cliente(dalbenia.String_de_Conexao, "Cliente")
        ' Client statistics and movement are recorded with the total including IVA and type "V",
        ' whether or not the sale was concluded above.
        Dim Resultado_da_inclusao As Boolean = EntidadeCliente.ACTUALIZAESTATISTICA_e_REGISTAR_MOVIMENTO_DEPOIS_DA_VENDA8888888(FacturaFinalizadaToShow_STEP_1.CodigoCliente, FacturaFinalizadaToShow_STEP_1.TotalBrutoComIVA, QUANTO_RECEBI_LOCALMENTE123, Now.Date, Fez_compra_a_vista1, "V", EU2.USER_NAME, FacturaFinalizadaToShow_STEP_1.CodigoTipoDoc, NumeroDocumentoAgt1, Descricao_do_documento_13)

        If VendaFoiConcluida = True Then
            ' A second controller, built with True, works on the pro-forma records rather than the
            ' new sale.
            Dim Controlador_de_Servico_Pro_Forma_Nitendos As New Lanrobex.VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, True)
            Dim Nonsense As String = rodapeCodigoProforma77.Text
            ' Marks the pro-forma, found by its own code, as signed and turned into a sale.
            Dim OPERACAO As Boolean = Controlador_de_Servico_Pro_Forma_Nitendos.ASSINAR_PROFORMA_EFECTIVADA(Nonsense)
            ' The project whose pro-forma this is (a quote names none) records this invoice, so it reads as invoiced.
            Call New Lanrobex.Projecto(dalbenia.String_de_Conexao).ACTUALIZAR_DADOS_DA_VENDA_NESTE_PROJECTO1(Controlador_de_Servico_Pro_Forma_Nitendos.BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(Nonsense, "CodigoProjecto"), rodapeCodigoVendaReal77.Text, rodapeCodigoTipoDocumento.Text)
            Dim DeuErro As Boolean = False
            ' DeuErro is set to False just above, so the printing branch runs.
            If DeuErro = False Then
                ' Prints as many copies as FACTURA_Numero_De_Copias, passing the copy index i;
                ' with a count of 0 or less nothing prints, but the form still closes.
                For i = 1 To NÓS_GOSTAMOS.DE_FACTURAS_de_PS.FACTURA_Numero_De_Copias
                    ModuloFacturadorPS.AbreRelatorio_de_PS(rodapeCodigoVendaReal77.Text, 1, i, FacturaFinalizadaToShow_STEP_1.EhProForma50, rodapeCodigoTipoDocumento.Text)
                Next
                ' Closing after printing ends the conversion; the form is not reused for another
                ' sale.
                Me.Close()
            Else
                Dim Message = "A venda foi finalizada com sucesso!"
                MessageBox.Show(Message, Lanrobex.programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            End If
        Else
            'ERRO TESOURARIAL 03
            '====================================================
            MessageBox.Show("Algumas operações falharam!", "TORVALOR/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


End Class
