' Runs the service-sale screen. It fills the payment-form, service, colour and currency controls,
' creates or reopens a sale record, adds service lines to it, and finally registers and completes
' the document. The hidden footer labels (the rodape* controls) are the shared state between the
' methods. BUSCAR_E_TETALHAR_CLIENTE and DETALHAR_UM_PRODUTO write them, and ADICIONAR_ITEM and
' CONTINUAR_COM_A_VENDA_NOVA read them back, often converting their text to numbers or Booleans.
' The calls depend on order: cadastrar_novo must put a sale code into rodapeCodigoFactura, and a
' product must be detailed so that rodapeCodigoServico is no longer "Vazio", before any item can
' be added. Only after that can CONTINUAR_COM_A_VENDA_NOVA register, complete, record the client
' movement, print and close.
Imports System.Data.SqlClient
Imports System.Drawing.Drawing2D
Imports Lanrobex
Imports Torvalor.Privilegios
Imports Torvalor
Imports Torvalor.UniversalForms

Partial Public Class FrmTelaDeVendaPS23
   Inherits System.Windows.Forms.Form

   ''' <summary>
   ''' Fills two controls from the same list of payment forms. The combo gets every designation plus
   ''' a final "Múltiplas Formas" entry. The grid gets one row per form except the one whose AGT
   ''' code is "MF", with columns for code, designation, an empty amount cell and the related
   ''' account.
   ''' </summary>
   Private Sub LISTAR_FORMA_DE_PAGAMENTO()
      Dim ListaPagamento As New List(Of FormasDePagamentoBD)

      ' The new list created above is replaced by the returned one, so the loop sees only the
      ' forms from the database.
      ListaPagamento = dd.LISTAR_TODAS_FORMAS(True)

      ' Both controls are cleared first, so calling this again rebuilds them instead of appending
      ' duplicate entries.
      ComboFormaDePagamento.Items.Clear()
      TabelaPagamentos2.Rows.Clear()

      For Each Forma As FormasDePagamentoBD In ListaPagamento

         ComboFormaDePagamento.Items.Add(Forma.Designacao)

         If Not Forma.CodigoAGT = "MF" Then
            Me.TabelaPagamentos2.Rows.Add(Forma.CodigoAGT, Forma.Designacao, "", Forma.ContaRelacionada)
         End If

      Next

      ComboFormaDePagamento.Items.Add("Múltiplas Formas")
      TabelaPagamentos2.Dock = DockStyle.Fill

      Dim Linhas_da_tabela_formas As Integer = Me.TabelaPagamentos2.Rows.Count
      Dim UMA_LINHA As Integer = 16
      Dim LARGURA_DE_UMA_LINHA As Integer = 24
      Dim DIMENCAO_TOTAL_DAS_LINHAS As Integer = LARGURA_DE_UMA_LINHA * Linhas_da_tabela_formas
      Dim ALTURA_TOTAL_DA_TABELA_FORMAS_PAGAMENTO As Integer = UMA_LINHA + DIMENCAO_TOTAL_DAS_LINHAS + 5

   End Sub

   ''' <summary>
   ''' Loads one client by code and copies its identity, contact, address, credit and
   ''' accounting-type data into the footer labels. CONTINUAR_COM_A_VENDA_NOVA later reads those
   ''' labels to build the document.
   ''' </summary>
   Private Sub BUSCAR_E_TETALHAR_CLIENTE(ByVal Codigo_do_Cliente50 As String)

      Dim LogicaCliente As New Cliente(dalbenia.String_de_Conexao, "Cliente")
      Dim Cliente0 As New Cliente(dalbenia.String_de_Conexao, "Cliente")

      ' LogicaCliente only performs the lookup. Cliente0 is overwritten with the object the lookup
      ' returns.
      Cliente0 = LogicaCliente.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", Codigo_do_Cliente50)

      rodapeCodigoCliente.Text = Cliente0.Codigo_Cliente
      rodapeApelido.Text = Cliente0.Nome_Cliente
      textoApelido.Text = Cliente0.Nome_Cliente
      rodapeNumeroDeVendas1.Text = Cliente0.NumeroTotalDeComprasGERAL
      Dim DIVIDA_ACTUAL_CLIENTE As Double = kd.QUANTO_DEVE_ESTE_CLIENTE(Cliente0.Codigo_Cliente)
      ' Available credit is the credit limit minus the current debt. For example, a limit of
      ' 100000 with a debt of 30000 leaves 70000. The result goes negative when the debt exceeds
      ' the limit.
      Dim VOLUME_DE_CREDITO_DISPONIVEL As Double = Cliente0.Limite_de_credito - DIVIDA_ACTUAL_CLIENTE
      rodapeMoradaDoClienteXML.Text = Cliente0.MoradaDoClienteXML
      rodapeCreditoActual.Text = DIVIDA_ACTUAL_CLIENTE
      rodapeVolumeCredito.Text = Cliente0.Limite_de_credito
      rodapeCreditoClienteDisponivel.Text = VOLUME_DE_CREDITO_DISPONIVEL

      rodapeNIFCli.Text = Cliente0.Contribuinte
      rodapeTelefoneCliente.Text = Cliente0.Telefones_Todos

      ' Reduces the client's accounting type to one letter. After upper-casing, "Contabilidade
      ' Organizada", "organizada" or "o" give "O", and any other value, including an empty one,
      ' gives "D".
      Dim Organizado_Desorganizado As String = UCase(Cliente0.TipoContabilidade)
      Dim ResponseString As String = "D"
      If Organizado_Desorganizado = "CONTABILIDADE ORGANIZADA" Or Organizado_Desorganizado = "ORGANIZADA" Or Organizado_Desorganizado = "O" Then ResponseString = "O"
      rodapeTipoContabilidade.Text = ResponseString
      rodapeEnderecoDeDescargaXML.Text = Cliente0.MoradaDoClienteXML
      ' The same XML address is kept raw for the unloading address and also converted into
      ' readable text for display.
      rodapeEnderecoLegivel.Text = EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(Cliente0.MoradaDoClienteXML)

   End Sub

   ''' <summary>
   ''' Sets up the form on load: today's date, a window title, the local series, the currency and
   ''' rate, the currency list and the company CAE code.
   ''' </summary>
   Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()
      Dim EstamosEmTeste As Boolean = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

      Dim DATA_DE_HOJE As DateTime = Now.Date.Date
      rodapeData.Text = DATA_DE_HOJE

      ' Only the exact text "VD" gives the cash-sale title. Every other document type, in any
      ' letter case, gets the invoice/receipt title.
      If comboTipoDocumento.Text = "VD" Then
         Me.Text = "EMISSÃO DE VENDA À DINHEIRO"
      Else
         Me.Text = "EMISSÃO DE FACTURA/RECIBO"
      End If

      'Buscar a serie aqui

      If UCase(comboTipoDocumento.Text) = "FR" Then
         ' "FR" in any case asks for the local FR series. Every other type, VD included, uses the
         ' FT series.
         rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FR")
      Else
         rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FT")
      End If

      'fim
      comboMoeda.Text = NÓS_MOEDAS.CodigoMoeda
      rodapeCodigoMoeda.Text = NÓS_MOEDAS.CodigoMoeda
      rodapeTaxaCambio.Text = NÓS_MOEDAS.TaxaDeCambio

      ' The currency code and rate are written to the labels before the currency list is loaded.
      LISTAR_MOEDAS()
      rodapeCAE.Text = NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE
   End Sub

   ''' <summary>
   ''' Fills the product combo and its autocomplete source with service names only. The service code
   ''' is looked up again by name later, in DETALHAR_UM_PRODUTO.
   ''' </summary>
   Private Sub LISTAR_SERVICOS()
      comboProduto.Items.Clear()
      Dim LISTA_De_Servicos As New List(Of String)

      'Buscando os nomes pois eles é que interessam

      LISTA_De_Servicos = hh.LISTAR_TODOS_NOMES_DO_SERVICOS

      For Each SERVICO As String In LISTA_De_Servicos
         comboProduto.Items.Add(SERVICO)
         comboProduto.AutoCompleteCustomSource.Add(SERVICO)
      Next

   End Sub

   Private Sub LISTAR_CORES()
      ' The colour names loaded into ComboBox1 are what ADICIONAR_ITEM stores as the colour of
      ' each line.
      TabelaUniversalmente.LISTAR_TODOS_NOMES_NO_COMBO_BOX(dalbenia.String_de_Conexao, "Tb00Cores", ComboBox1)
   End Sub

   ''' <summary>
   ''' Resolves the service typed or chosen in comboProduto to its code, then loads that service. It
   ''' copies the prices, tax, exemption, category and warranty into the footer labels, where
   ''' ADICIONAR_ITEM reads them.
   ''' </summary>
   Private Sub DETALHAR_UM_PRODUTO()
      Dim Codigo_do_servico As String = hh.BUSCAR_CODIGO_DE_UM_SERVICO_POR_NOME(comboProduto.Text)

      Dim um_servico As New Servico(dalbenia.String_de_Conexao)
      um_servico = hh.BUSCAR_UM_SERVICO_POR_CODIGO(Codigo_do_servico)

      rodapeCodigoServico.Text = um_servico.Codigo_Servico
      rodapePrecoBruto.Text = um_servico.Preco_Sem_Desconto
      rodapePrecoUnitarioComDesconto.Text = um_servico.Preco_Com_Desconto_Sem_IVA
      rodapeTaxaDoIVA.Text = um_servico.TaxaDoImposto
      rodapeIVA.Text = um_servico.Valor_Iva
      rodapeCodigoCategoriaImposto.Text = um_servico.CodigoCategoriaDoImposto
      rodapeCodigoImposto.Text = um_servico.CodigoDoImpostoAGT
      rodapeNomeImposto.Text = um_servico.NomeDoImposto
      rodapeMotivoDeIsencao.Text = um_servico.MotivoDeIsencaoDoImposto
      rodapeCodigoMotivoDeIsencao.Text = um_servico.CodigoMotivoDeIsencao
      rodapeCategoriaServico.Text = um_servico.Codigo_Categoria
      ' The display price is formatted with currency "AOA" and 4 decimal places. The raw
      ' unformatted prices stay in the footer labels.
      textoPrecoLiquido.Text = Converter.COLOCAR_NO_FORMATO_CLIENTE(um_servico.Preco_Com_Desconto_Com_IVA, True, "AOA", 4)
      rodapeDescontoUnitario.Text = um_servico.DescontoDePromocao

      rodapeGarantia.Text = um_servico.Garantia

      ' CALCULAR runs after all the footer values are in place, and the quantity is then reset to
      ' 1 for the next entry.
      CALCULAR()

      textoQuantidade.Value = 1

   End Sub

   ''' <summary>
   ''' Adds the selected service to the current sale, or increases its quantity if the service is
   ''' already in the sale. Most of the values come from the footer labels filled by
   ''' DETALHAR_UM_PRODUTO.
   ''' </summary>
   Private Sub ADICIONAR_ITEM()
      ' Two checks must both pass: a service must have been detailed (its code is no longer
      ' "Vazio") and the product text must not be empty. Otherwise the error message at the end is
      ' shown.
      If Not rodapeCodigoServico.Text = "Vazio" And comboProduto.Text.Length > 0 Then

         Dim Servico_ESCOLHIDO As String = comboProduto.Text

         If Not textoQuantidade.Text = "" Then
            ' CDbl throws if the quantity text is not numeric, so only an empty quantity or one of
            ' zero or less reaches the friendly messages.
            If CDbl(textoQuantidade.Text) > 0 Then

               Dim Quantidade0 As Double = CDbl(textoQuantidade.Text)

               Dim Codigo_do_servico50 As String = rodapeCodigoServico.Text
               Dim Codigo_do_documento50 As String = rodapeCodigoFactura.Text
               Dim UtilizadorActuaL50 As String = EU2.USER_NAME
               Dim PrecoUnitario50 As Double = rodapePrecoBruto.Text
               Dim DESCONTO02 As Double = 0
               If Not rodapeDescontoUnitario.Text = "" Then DESCONTO02 = rodapeDescontoUnitario.Text

               Dim Perct_Desconto As Double = 0
               ' The discount percentage is derived from the unit discount and the gross price.
               ' For example, a discount of 20 on a price of 200 gives 10. A zero price skips the
               ' division and leaves the percentage at 0.
               If PrecoUnitario50 > 0 Then Perct_Desconto = (DESCONTO02 / PrecoUnitario50) * 100

               Dim PreConSemIvaTotal As Double = PrecoUnitario50 * Quantidade0
               ' The text of the proforma label is converted implicitly, so it must read "True" or
               ' "False". Any other text raises an InvalidCastException.
               Dim ESTE_DOCUMENTO_É_PROFORMA As Boolean = rodapeEhProforma.Text
               Dim LogicaDaVendaTravel As New ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, ESTE_DOCUMENTO_É_PROFORMA)
               Dim CustoMedio50 As Double = 0

               Dim Taxa_Imposto0 As Double = rodapeTaxaDoIVA.Text
               Dim Ja_EXISTE_ESTE_SERVICO_NESTA_VENDA As Boolean

               ' Duplicates are detected per document and service code, which decides between
               ' inserting a new line and increasing the quantity of the existing one.
               Ja_EXISTE_ESTE_SERVICO_NESTA_VENDA = LogicaDaVendaTravel.JA_EXISTE_ESTE_SERVICO_NO_SEXTO(Codigo_do_documento50, Codigo_do_servico50)

               Dim COR_ESCOLHIDO50 As String = ComboBox1.Text
               Dim VALOR_DO_IVA50 As Double = rodapeIVA.Text
               Dim DATA_VENDA50 As DateTime = NÓS_A_NOSA_CAIXA.Data_Abertura
               Dim CODIGO_SUPER_IVA50 As String = rodapeCodigoMotivoDeIsencao.Text
               Dim NOME_DO_SUPER_IVA50 As String = rodapeMotivoDeIsencao.Text
               Dim UNIDADE_ARMAZENADA50 As String = "Un"
               ' The warranty label must hold a number that CInt can convert. The resulting number
               ' of days is then stored as text.
               Dim GARANTIA_PO_DIAS50 As String = CInt(rodapeGarantia.Text)
               Dim REFERENCIA_DO_IMPOSTO50 As String = rodapeCodigoCategoriaImposto.Text
               Dim CODIGO_IMPOSTO50 As String = rodapeCodigoImposto.Text
               Dim NOME_IMPOSTO As String = rodapeNomeImposto.Text

               Dim Numero_de_entrada_do_servico As String

               If Ja_EXISTE_ESTE_SERVICO_NESTA_VENDA = False Then

                  ' The returned entry number identifies the new line. A value of "VAZIO", in any
                  ' case, means no line to attach extra details to.
                  Numero_de_entrada_do_servico = LogicaDaVendaTravel.ADICIONAR_NOVO_ITEM(Codigo_do_documento50, Codigo_do_servico50, Servico_ESCOLHIDO, PrecoUnitario50, Quantidade0, Taxa_Imposto0, DESCONTO02, COR_ESCOLHIDO50, CustoMedio50, VALOR_DO_IVA50, DATA_VENDA50, Perct_Desconto, CODIGO_SUPER_IVA50, NOME_DO_SUPER_IVA50, UNIDADE_ARMAZENADA50, GARANTIA_PO_DIAS50, CODIGO_IMPOSTO50, NOME_IMPOSTO, REFERENCIA_DO_IMPOSTO50, ESTE_DOCUMENTO_É_PROFORMA)

                  'Adicionar detalhes detalhados
                  If Not UCase(Numero_de_entrada_do_servico) = "VAZIO" And NÓS_GOSTAMOS.DE_FACTURAS_de_PS.PS_AddDestalhesDeTalhados Then

                     Dim CodigoItem As String = If(tabelaProdutos.SelectedRows.Count > 0, tabelaProdutos.SelectedRows(0).Cells(7).Value, "")
                     ' Opens the detailed-description dialog for the new line, passing the
                     ' returned entry number as the item code. This happens only when the
                     ' configuration flag for detailed descriptions is on.
                     ADICIONAR_DESCRICAO(Codigo_do_documento50, Codigo_do_servico50, Numero_de_entrada_do_servico, Servico_ESCOLHIDO)

                  End If

               Else

                  ' The quantity is passed through CInt, so a fractional quantity is rounded to a
                  ' whole number before it is added to the existing line.
                  LogicaDaVendaTravel.INCREMENTAR_QUANTIDADE(Codigo_do_documento50, Codigo_do_servico50, CInt(Quantidade0), CustoMedio50)

               End If


            Else
               MessageBox.Show("A quantidade deve ser maior que zero!")
            End If
         Else
            MessageBox.Show("Por favor informe a quantidade!")
         End If
      Else
         Dim Mensagem_de_erro As String = EU2.Adjectivo & "POR FAVOR SELECCIONE UM SERVÍÇO"
         MessageBox.Show(Mensagem_de_erro, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If
   End Sub

   ''' <summary>
   ''' Sends the finished sale to be registered and returns the pre-signature.
   ''' CONTINUAR_COM_A_VENDA_NOVA takes the AGT document code and the four-character code from it.
   ''' Proforma sales go through gggg.ADICIONAR_VENDA, and all other sales go through
   ''' ww.ADICIONAR_VENDA24.
   ''' </summary>
   Private Function REGISTAR_DOCUMENTO_NA_AGT1(ByVal Venda50 As FinalizacaoDeVenda) As PreAssinatura
      Dim TotalComImposto As String = rodapeTotalGeralIva.Text
      Dim Tipo_de_documento As String
      Dim COMUNICADO_COM_AGT As Boolean = True

      Tipo_de_documento = comboTipoDocumento.Text

      If Venda50.EhProForma50 = False Then
         Dim PreAssinatura0 As PreAssinatura = ww.ADICIONAR_VENDA24(Venda50)
         REGISTAR_DOCUMENTO_NA_AGT1 = PreAssinatura0
      Else
         Tipo_de_documento = "OR"
         Dim PreAssinatura0 As PreAssinatura = gggg.ADICIONAR_VENDA(Venda50)
         REGISTAR_DOCUMENTO_NA_AGT1 = PreAssinatura0
      End If

   End Function

   ''' <summary>
   ''' Builds a FinalizacaoDeVenda from the footer labels, registers it, completes the sale with the
   ''' codes returned, updates the client's statistics when completion succeeded, then prints the
   ''' copies and closes the form, or shows a failure message.
   ''' </summary>
   Private Sub CONTINUAR_COM_A_VENDA_NOVA()
      Dim VENDA50 As FinalizacaoDeVenda

      Dim valorDescontoFinanceiro As Double = 0

      ' A financial discount that is empty or non-numeric counts as 0 instead of failing the sale.
      If IsNumeric(rodapeTotalGeralDescontoFinanceiro.Text) Then valorDescontoFinanceiro = CDbl(rodapeTotalGeralDescontoFinanceiro.Text)
      Dim ListaDasReferencias As New List(Of ReferenciaAoDocumentosAGT)
      Dim Referencia0 As New ReferenciaAoDocumentosAGT

      Dim OrderReference0 As Object = "Vazio"

      ' This label must be numeric, because CDbl throws otherwise.
      Dim VALOR_DO_DEBITO As Double = CDbl(rodapeTotalGeralDebitoOuCredito.Text)
      Dim DEBITO50 As Double

      ' The debit-or-credit total is passed through DEFINIR_PRECISAO_DECIMAL with 4 places and
      ' recorded entirely as credit, while the debit stays at 0.
      Dim VALOR_DO_CREDITO As Double = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(VALOR_DO_DEBITO, 4)

      Dim CREDITO50 As Double

      DEBITO50 = 0
      CREDITO50 = VALOR_DO_CREDITO

      Dim Registar_Movimento_individual As Boolean = rodapeTipoContabilidade.Text = "O"
      Dim EnderecoXML50 As String = NÓS_SOMOS.EnderecoXML
      Dim Descrição_do_endereço50 As String = "Aqui"
      ' When home delivery is ticked, the unloading address becomes the client's address and the
      ' place is described as "Ali". Otherwise both refer to the company's own address, described
      ' as "Aqui".
      If selectorEntregaAoDomicilio.Checked = True Then
         EnderecoXML50 = rodapeEnderecoDeDescargaXML.Text
         Descrição_do_endereço50 = "Ali"
      End If

      Dim ACORDOS_XML As Object = "Vazio"

      Dim DataFactura As DateTime = CDate(rodapeData.Text)
      Dim DataCurta As Date = DataFactura.Date
      Dim Now0 As Date = Now
      Dim FORMAS_DE_PAGAMENTO As String = rodapeFormasDePagamento.Text
      ' The payment-form text is converted to the AGT XML form using the invoice date, not the
      ' current time.
      Dim MODO_DE_PAGAMENTO_NO_XML As Object = ModoPgmtoConverter.DE_TEXTO_JALNEVAN_PARA_TEXTO_XML_AGT(FORMAS_DE_PAGAMENTO, DataCurta)
      Dim ESTE_DOCUMENTO_É_PRESTACAO_SERVCO50 As Boolean = True
      Dim DESCONTO_COMERCIAL As String = rodapeTotalGeralDescontoComercial.Text

      'controles de venda

      VENDA50 = New FinalizacaoDeVenda

      With VENDA50
         .CodigoVenda = rodapeCodigoFactura.Text
         .CodigoCliente = rodapeCodigoCliente.Text
         .NomeCliente = textoApelido.Text
         .EnderecoCargaXML = NÓS_SOMOS.EnderecoXML
         .EnderecoDescargaXML = EnderecoXML50
         .MoradaDoClienteXML80 = rodapeMoradaDoClienteXML.Text
         .CodigoTipoDoc = rodapeCodigoTipoDocumento.Text
         .CaeAGT = rodapeCAE.Text
         .Serie = rodapeCodigoSerie.Text
         .EhPrestacaoDeServico50 = ESTE_DOCUMENTO_É_PRESTACAO_SERVCO50
         .Username = EU2.USER_NAME
         .DataVenda = DataCurta
         .DataHoraVenda = Now0
         .DataDataEntrega = textoDataEnvioDaMercadoria.Value
         .CodigoMoeda50 = rodapeCodigoMoeda.Text
         .TaxaCambio50 = CDbl(rodapeTaxaCambio.Text)
         .LocalDeEntregaDosProdutosJalnevan80 = Descrição_do_endereço50
         .FormasDePagamentoJalnevan = FORMAS_DE_PAGAMENTO
         .FormasDePagamentoAgtXML = MODO_DE_PAGAMENTO_NO_XML
         .MoedaXML = rodapeMoedaXML.Text
         .AcordosXML = rodapeAcordosXML.Text
         .OrderReferencesXML50 = OrderReference0
         .ReferencesXML50 = ACORDOS_XML
         .EhProForma50 = rodapeEhProforma.Text
         .TelefoneCliente = rodapeTelefoneCliente.Text
         .NIF = rodapeNIFCli.Text

         .Dalbenia_NsabiYeto50 = dalbenia.NsabiYamePrivada
         .TotalBrutoSemDescontoComercial = rodapeTotalGeralSemDesconto.Text
         .TotalDescontoComercial = DESCONTO_COMERCIAL
         ' The commercial discount is subtracted from the gross total. For example, 1000 minus 50
         ' gives 950. Both labels must be numeric, because CDbl throws otherwise.
         .TotalBrutoComDescontoComercial = CDbl(rodapeTotalGeralSemDesconto.Text) - CDbl(DESCONTO_COMERCIAL)
         .TotalIVA = rodapeTotalGeralIva.Text
         .TotalBrutoComIVA = rodapeTotalGeralComImposto.Text
         .TotalDescontoFinanceiro = valorDescontoFinanceiro
         .TotalAdiantamentos = rodapeValorAdiantado.Text
         .TotalRetencaoNaFonte = rodapeTotalRetencaoNaFonte.Text
         .TotalPorPagar = rodapeTotalGeralaPagar.Text

         .Debito = DEBITO50
         .Credito = CREDITO50
         .ValorCaixa = rodapeValorCaixa.Text
         .ValorBanco = rodapeValorBanco.Text
         .ValorCliente = rodapeValorPrazo.Text
         .ValorEntregue = rodapeValorEntregue.Text
         .TaxaJuros = 0
         ' The due period defaults to the proforma expiry setting. An FT document later overrides
         ' it with the term entered in rodapePrazo.
         .PrazoEmDias = NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_Proforma
         .NumeroPrestacoes = rodapeNumeroPrestacoes.Text
         .CodigocaixaGeral = rodapeCodigoCaixa.Text
         .CodigocaixaIndividual = NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
         .CMV = rodapeTotalGeralCMV.Text
         .Valortributavel = rodapeTotalGeralTributavel.Text

      End With

      Dim VENDA_Dinheiro_Para_Rubricar As Double = VENDA50.ValorCaixa + VENDA50.ValorBanco

      Dim LogicaDaVenda As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, VENDA50.EhProForma50)

      'Pré - venda

      Dim Codigo_Do_Tipo_De_Documento50 As String = comboTipoDocumento.Text
      Dim DESCRICAO_DA_VENDA As String = "Venda de mercadoria (Factura nº " & VENDA50.CodigoVenda & ")"

      'ENTANTO PARA A PÓS-VENDA TENHO-ME REFERIR A SEGUINTE GUIA

      Dim Lista_De_Referencias_aos_DocumentosNaAgt As New List(Of ReferenciasAGT)
      Dim ReferenciasAgt0 As New ReferenciasAGT

      Lista_De_Referencias_aos_DocumentosNaAgt.Add(ReferenciasAgt0)


      'PÓS-VENDA

      'Insiro aqui os dados de crédito começo aqui.
      If comboTipoDocumento.Text = "FT" Then

         ' For an FT document the payment forms are set to "Vazio", and the instalments and term
         ' come from the screen. These overrides happen before registration, so the registered
         ' document carries them.
         VENDA50.FormasDePagamentoJalnevan = "Vazio"
         VENDA50.NumeroPrestacoes = rodapeNumeroPrestacoes.Text
         VENDA50.PrazoEmDias = rodapePrazo.Text
         VENDA50.TaxaJuros = 0

      End If

      Dim DataDeEntrega50 As Date = textoDataEnvioDaMercadoria.Value.Date
      ' Registration must come first, because completing the sale needs the document code and the
      ' four-character code it returns.
      Dim PreAssinaturaProForma As PreAssinatura = REGISTAR_DOCUMENTO_NA_AGT1(VENDA50)

      Dim CodificadorDoDocumento As String = PreAssinaturaProForma.Quatro_caracteres
      Dim Codigo_do_documento50 As String = PreAssinaturaProForma.Codigo_do_documentoAgt
      Dim Creditar_caixa50 As Boolean = NÓS_GOSTAMOS.DE_TESOURARIA.PS_Toda_Ps_sera_Registada_na_tesouraria
      Dim ANO_ECONOMICO50 As Integer = NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual
      ' The completion result decides whether the client is updated and the document printed, or
      ' the failure message is shown.
      Dim Concluida As Boolean = LogicaDaVenda.ACTUALIZAR_CONCLUINDO_A_VENDA(VENDA50, Codigo_do_documento50, CodificadorDoDocumento)
      Dim TITULO_DO_DOCUMENTO As String = "Compra (de Serviços)"

      ' A client counts as buying for the first time when the sales count loaded by
      ' BUSCAR_E_TETALHAR_CLIENTE is 0. The label must hold an integer.
      Dim CLIENTE_ESTA_COMPRANDO_PELA_PRIMEIRA_VEZ As Boolean = CInt(rodapeNumeroDeVendas1.Text) = 0

      Dim LogicaDoCliente As New Cliente(dalbenia.String_de_Conexao, "Cliente")
      Dim ValorAContar As Double = VENDA50.TotalPorPagar
      ' The test uses the document type code from the footer label, not the text in the
      ' document-type combo.
      If VENDA50.CodigoTipoDoc = "PP" Or VENDA50.CodigoTipoDoc = "OR" Then ValorAContar = 0

      Dim ValorPorSubtrair As Double = 0

      ' The client's statistics and movement are recorded only when completion succeeded.
      ' Proforma and order documents pass a zero amount.
      Dim ClienteStatusActualizado As Boolean = False
      ' The movement is dated with today's date, not the invoice date from rodapeData.
      If Concluida Then ClienteStatusActualizado = LogicaDoCliente.ACTUALIZAESTATISTICA_e_REGISTAR_MOVIMENTO_DEPOIS_DA_VENDA8888888(VENDA50.CodigoCliente, ValorAContar, ValorPorSubtrair, Now.Date, CLIENTE_ESTA_COMPRANDO_PELA_PRIMEIRA_VEZ, "S", EU2.USER_NAME, rodapeCodigoTipoDocumento.Text, Codigo_do_documento50, TITULO_DO_DOCUMENTO)


      Dim EnviarASEguinteMensagemDeEstadoDaVenda As String

      If Concluida Then
         Dim IMPRIMIR_AO_FINALIZAR As Boolean

         IMPRIMIR_AO_FINALIZAR = False
         If IMPRIMIR_AO_FINALIZAR = False Then
            ' Prints one report per configured copy, passing copy numbers from 1 up to the
            ' setting. A setting of 0 or less prints nothing, but the form still closes.
            For Y As Integer = 1 To NÓS_GOSTAMOS.DE_FACTURAS_de_PS.FACTURA_Numero_De_Copias
               AbreRelatorio_de_PS(rodapeCodigoFactura.Text, 1, Y, VENDA50.EhProForma50, rodapeCodigoTipoDocumento.Text)
            Next
            Me.Close()

         Else
            EnviarASEguinteMensagemDeEstadoDaVenda = "A venda foi finalizada com sucesso!"
            MessageBox.Show(EnviarASEguinteMensagemDeEstadoDaVenda, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
         End If

      Else
         ' On failure the form stays open, so the operator can see the sale and retry.
         MessageBox.Show("Algumas operações falharam!", "TORVALOR/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

      End If

   End Sub

   ''' <summary>
   ''' Prepares the sale shown on the form. If no sale was opened from outside and the invoice code
   ''' is "NOVO", it creates an initialized sale and then loads its details and the client.
   ''' Otherwise it just loads the existing sale and its client.
   ''' </summary>
   Private Sub cadastrar_novo()

      'Esta funçao so muda se o estado da venda for novo. Tambem ajuda a carregar os detalhes da venda

      If UCase(rodapeCodigoDaVendaAberta.Text) = "VAZIO" Or UCase(rodapeCodigoDaVendaAberta.Text) = "" Then
         Dim Codigo_do_cliente50 As String = rodapeCodigoCliente.Text

         If UCase(rodapeCodigoFactura.Text) = "NOVO" Then

            'Esta finçao preciza de duas coisas: cliente e codigo da venda

            Dim DATA_DA_VENDA As DateTime = Date.Now.Date
            ' The new sale is dated with today's date, without the time of day.
            rodapeDataUltmoDocumento.Text = DATA_DA_VENDA

            'Validação Se o documneto É Rubricado

            Dim LogicaDaVenda As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, rodapeEhProforma.Text)


            Dim NIFCli As String = rodapeNIFCli.Text

            Dim TelefoneCliente As String = rodapeTelefoneCliente.Text
            Dim TipoDeDocumento As String = comboTipoDocumento.Text
            Dim FUNCIONARIO_RESPONSAVEL As String = EU2.NOME_COMPLETO
            Dim CODIGO_CAE As String = rodapeCAE.Text
            Dim CODIGO_DA_SERIE As String = "GRL"
            Dim ESTADO As String = "P"
            Dim EnderecoXML As String = NÓS_SOMOS.EnderecoXML
            Dim MoradaDoClienteXML80 As String = rodapeMoradaDoClienteXML.Text
            Dim LocalDeEntregaDosProdutosJalnevan80 As String = "Aqui"
            Dim TotalGeralDeComissaoAgeente50 As Double = 0
            Dim CategoriaDoCliente50 As String = rodapeCategoriaServico.Text
            Dim ApelidoDoClienteJalnevan As String = textoApelido.Text
            Dim LocalDeCosumo50 As String = ""
            Dim MotivodeExpedicao50 As String = ""
            Dim NumeroDeGuiaTransportadora50 As String = ""
            Dim ValidadoNaAgt50 As String = ""
            Dim CodigoCaixaGeral As String = rodapeCodigoCaixa.Text
            Dim CodigoCaixaIndividual As String = NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
            Dim EhDocumentoPadrao As String = CBool(rodapeEhVendaPadrao.Text)
            Dim DebitoOuCredito As String = "0"
            Dim AcumuladoAnual As String = "0"
            Dim ValorTributavel As String = "0"

            ' Creates the sale header in state "P" with series "GRL" and zero totals, and returns
            ' the new sale code.
            Dim Codigo_Do_Servico80 As String = LogicaDaVenda.ADICIONAR_VENDA_INICIALIZADA(CodigoCaixaGeral, CodigoCaixaIndividual, Codigo_do_cliente50, ApelidoDoClienteJalnevan, TotalGeralDeComissaoAgeente50, DATA_DA_VENDA, EU2.USER_NAME, EU2.USER_NAME, CategoriaDoCliente50, MotivodeExpedicao50, NumeroDeGuiaTransportadora50, ValidadoNaAgt50, "", NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual, NIFCli, TelefoneCliente, TipoDeDocumento, FUNCIONARIO_RESPONSAVEL, CODIGO_CAE, CODIGO_DA_SERIE, ESTADO, EnderecoXML, MoradaDoClienteXML80, LocalDeEntregaDosProdutosJalnevan80, DebitoOuCredito, AcumuladoAnual, ValorTributavel)

            ' In VB a Nothing string also compares equal to "", so a missing code takes the error
            ' branch as well.
            If Not Codigo_Do_Servico80 = "" And Not Codigo_Do_Servico80 = String.Empty Then
               'Resgistar o novo codigo da venda
               rodapeCodigoFactura.Text = Codigo_Do_Servico80

               'Registar os detalhes da venda

               CARREGAR_TODOS_DETALHES_DA_VENDA(Codigo_Do_Servico80)
               ' The details are loaded before the client, and the client data then refreshes the
               ' footer labels used for the later completion.
               BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_cliente50)

            Else
               'Existe Um Problema na cenha
               Dim Mensagem_de_falha2 As String = EU2.Adjectivo & "Não foi possível registar o servíço!" & ControlChars.NewLine & "Verifique oa dados e tente novamente"
               MessageBox.Show(Mensagem_de_falha2, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

         Else
            'Apenas Carregar Os Serviços
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
            BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_cliente50)
         End If
      Else
         ' A sale opened from outside takes priority over the invoice code. Its details and client
         ' are loaded as they are.
         CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoDaVendaAberta.Text)
         BUSCAR_E_TETALHAR_CLIENTE(rodapeCodigoCliente.Text)
      End If

   End Sub

   ''' <summary>
   ''' Opens the detail dialog for one sale line, passing it the line's entry number, the sale code,
   ''' the service name and the proforma flag. ShowDialog blocks, so ADICIONAR_ITEM returns only
   ''' after the dialog is closed.
   ''' </summary>
   Private Sub ADICIONAR_DESCRICAO(ByVal Codigo_Venda80 As String, ByVal Codigo_Servico80 As String, ByVal CodigoItem80 As String, ByVal NomeServico80 As String)
      Dim Descricao_Form As New FrmDetalheDetalhadoServico

      Descricao_Form.rodapeCodigoDetalhe.Text = CodigoItem80
      Descricao_Form.rodapeCodigoVenda.Text = Codigo_Venda80
      Descricao_Form.legendaNomeServico.Text = NomeServico80
      Descricao_Form.rodapeEhProforma.Text = rodapeEhProforma.Text
      Descricao_Form.ShowDialog()

   End Sub

End Class
