' Runs a room-service sale screen: it opens or creates a sale, fills footer fields from the client
' and the chosen room service, adds and removes service lines, splits the amount paid into cash,
' bank and deferred parts, and finishes the sale. The footer text boxes (rodape*) hold the form's
' state between calls. For example, rodapeCodigoFactura holds the sale code ("NOVO" before the
' sale exists), and rodapeEhProforma holds a Boolean as text that each method parses again.
' cadastrar_novo creates or opens the sale, and CARREGAR_TODOS_DETALHES_DA_VENDA redraws the
' totals and the grid after every change. DETALHAR_UM_PRODUTO17 must run before ADICIONAR_ITEM,
' which reads the footers it fills, and ENTREGAR_VALOR decides whether confirmation is allowed.
' CONTINUAR_COM_A_VENDA_NOVA builds the sale from the footers, registers and confirms it, records
' the room occupation and prints.
Imports Lanrobex
Imports Torvalor
Partial Public Class FrmTelaDeVendaQuarto
    Inherits Form

    ''' <summary>
    ''' Removes every row of the grid from the stored sale with one delete call per row, reading the
    ''' item code from column 5, and counts the successes in n. The success message and the reload
    ''' happen only when at least one delete succeeded; with an empty grid, or when every delete
    ''' fails, the user gets an error and the grid is left as it is.
    ''' </summary>
    Private Sub LIMPAR_TODA_TABELA()

        'VAMOS PERCORRER 
        Dim n As Integer
        n = 0

        For Each linha As DataGridViewRow In tabelaProdutos.Rows

            Dim IdDoServicoRealizado, CodigoVenda, CodigoProforma As String


            Dim ProformaBoleano As Boolean

            IdDoServicoRealizado = linha.Cells(5).Value
            CodigoVenda = rodapeCodigoFactura.Text
            CodigoProforma = CBool(rodapeEhProforma.Text)
            ' The proforma footer must hold text that converts to a Boolean, such as "True" or
            ' "False"; any other text makes the implicit conversion throw before anything is
            ' deleted.
            ProformaBoleano = rodapeEhProforma.Text

            ' A fresh data object is built for each row, with the connection string and the
            ' proforma flag read on that iteration.
            Dim esteServ As New ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, ProformaBoleano)
            Dim RSP As Boolean = esteServ.EXCLUIR_ITEM(CodigoVenda, IdDoServicoRealizado)

            If RSP = True Then
                n = n + 1
            End If
        Next

        If n > 0 Then
            Dim resposta As String

            resposta = "(" & n & ") SERVIÇOS FORAM RETIRADOS DA LISTA!"
            MessageBox.Show(resposta, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Reloading from the stored sale makes the grid and the totals match what the deletes
            ' left.
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        Else
            Dim resposta As String

            resposta = "Não existem produtos para excluir!"
            MessageBox.Show(resposta, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' Both lists are cleared first, so repeated calls do not duplicate entries. The combo gets
    ''' each payment form's name and then a final "Múltiplas Formas" entry. The multiple-payment
    ''' grid gets every form except the one whose AGT code is "MF", in four columns: AGT code, name,
    ''' an empty amount to be typed in, and the related account.
    ''' </summary>
    Private Sub LISTAR_FORMA_DE_PAGAMENTO()
        Dim Lista_forma_pgmto As New List(Of FormasDePagamentoBD)

        Lista_forma_pgmto = dd.LISTAR_TODAS_FORMAS(True)
        ComboFormaDePagamento.Items.Clear()
        TabelaPagamentos2.Rows.Clear()

        For Each acc As FormasDePagamentoBD In Lista_forma_pgmto
            ComboFormaDePagamento.Items.Add(acc.Designacao)
            If (acc.CodigoAGT <> "MF") Then

                TabelaPagamentos2.Rows.Add(acc.CodigoAGT, acc.Designacao, "", acc.ContaRelacionada)
            End If

        Next
        ' ENTREGAR_VALOR compares the upper-cased combo text with "MÚLTIPLAS FORMAS" to switch
        ' into grid mode, so this entry's wording must stay in step with that test.
        ComboFormaDePagamento.Items.Add("Múltiplas Formas")

        TabelaPagamentos2.Dock = DockStyle.Fill

        ' The height is a 16-pixel header plus 24 pixels per row plus 5. For example, 3 payment
        ' rows give 16 + 72 + 5 = 93.
        Dim qtdeDeLinhas, alturaCabecalho, alturaDaLinha, alturaDasLinhas, alturaTabela As Integer


        qtdeDeLinhas = TabelaPagamentos2.Rows.Count
        alturaCabecalho = 16
        alturaDaLinha = 24
        alturaDasLinhas = alturaDaLinha * qtdeDeLinhas

        alturaTabela = alturaCabecalho + alturaDasLinhas + 5

    End Sub

    ''' <summary>
    ''' Looks up the client by code and copies the client's data into the footers. Available credit
    ''' is the credit limit minus what esteKilapiDado80 reports the client owes. For example, a
    ''' limit of 100000 with 30000 owed shows 70000 as available.
    ''' </summary>
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(ByVal Codigo_do_Cliente50 As String)

        Dim TitCli As String = "Cliente"

        Dim esteClientOBJ As New Lanrobex.Cliente(dalbenia.String_de_Conexao, TitCli)
        Dim cliente As New Lanrobex.Cliente(dalbenia.String_de_Conexao, TitCli)

        ' The lookup result replaces the second instance, and every field below is read from that
        ' result.
        cliente = esteClientOBJ.BUSCAR_UM_CLIENTE_POR_CODIGO(TitCli, Codigo_do_Cliente50)

        rodapeCodigoCliente.Text = cliente.Codigo_Cliente
        rodapeApelido.Text = cliente.Nome_Cliente
        textoApelido2.Text = cliente.Nome_Cliente
        rodapeNumeroDeVendas1.Text = cliente.NumeroTotalDeComprasGERAL

        Dim CreditoActual, limiteDeCredito As Double
        CreditoActual = esteKilapiDado80.QUANTO_DEVE_ESTE_CLIENTE(cliente.Codigo_Cliente)
        limiteDeCredito = cliente.Limite_de_credito - CreditoActual

        rodapeMoradaDoClienteXML.Text = cliente.MoradaDoClienteXML
        rodapeCreditoActual.Text = CreditoActual
        rodapeVolumeCredito.Text = cliente.Limite_de_credito
        rodapeCreditoClienteDisponivel.Text = limiteDeCredito
        rodapeNIFCli.Text = cliente.Contribuinte
        rodapeTelefoneCliente.Text = cliente.Telefones_Todos

        ' The withholding selector is enabled and checked only for a client whose upper-cased
        ' accounting type is exactly "CONTABILIDADE ORGANIZADA". Any other type both disables and
        ' unchecks it, so the totals are later computed with "D".
        selectorRetencao.Enabled = UCase(cliente.TipoContabilidade) = "CONTABILIDADE ORGANIZADA"
        selectorRetencao.Checked = UCase(cliente.TipoContabilidade) = "CONTABILIDADE ORGANIZADA"

        ' The delivery address starts as the client's own address XML; VENDA_DO_RODAPE sends it as
        ' the unloading address only when home delivery is selected. The readable address is
        ' produced from that XML for display.
        rodapeEnderecoDeDescargaXML.Text = cliente.MoradaDoClienteXML
        rodapeEnderecoLegivel.Text = EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(cliente.MoradaDoClienteXML)
    End Sub

    ''' <summary>
    ''' Sets the screen up when it opens: today's date, a title chosen by document type, the
    ''' document series, the currency from the global currency settings, and the currency list. The
    ''' title test compares "VD" as typed, while the series test upper-cases the text. Only "FR"
    ''' gets the FR series; "VD" and every other type use the "FT" series.
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()

        If NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
        End If

        Dim data As Date
        data = Now.Date.Date
        rodapeData.Text = data

        If comboTipoDocumento.Text = "VD" Then

            Me.Text = "EMISSÃO DE VENDA À DINHEIRO"
        Else

            Me.Text = "EMISSÃO DE FACTURA/RECIBO"

        End If

        If UCase(comboTipoDocumento.Text) = "FR" Then

            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FR")
        Else

            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FT")

        End If

        ' The exchange-rate footer must stay numeric. CARREGAR_TODOS_DETALHES_DA_VENDA applies
        ' CDbl to it, and ENTREGAR_VALOR multiplies the cash typed in by it.
        comboMoeda.Text = NÓS_MOEDAS.CodigoMoeda
        rodapeCodigoMoeda.Text = NÓS_MOEDAS.CodigoMoeda
        rodapeTaxaCambio.Text = NÓS_MOEDAS.TaxaDeCambio

        LISTAR_MOEDAS()

        rodapeCAE.Text = NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE


    End Sub

    ''' <summary>
    ''' Uses two lookups. The room service found by its id gives the general service code, and that
    ''' general service gives the tax data and the promotional discount. The displayed name and the
    ''' price come from the room service, not the general service. ADICIONAR_ITEM later reads the
    ''' gross price, discount and tax footers filled here.
    ''' </summary>
    Private Sub DETALHAR_UM_PRODUTO17(ByVal IdServicoQuarto50 As String)

        Dim esteQuartoObj As New ServicosDoQuarto(dalbenia.String_de_Conexao)
        Dim CodigoPRODUTO As String
        esteQuartoObj = esteServicoDoQuarto80.BUSCAR_UM_SERVICO_DO_QUARTO_POR_CODIGO(IdServicoQuarto50)
        CodigoPRODUTO = esteQuartoObj.CodigoServicoGeral

        Dim esteProduto As New Lanrobex.Servico(dalbenia.String_de_Conexao)

        esteProduto = esteServicoGeral80.BUSCAR_UM_SERVICO_POR_CODIGO(CodigoPRODUTO)

        rodapeCodigoServico.Text = esteProduto.Codigo_Servico
        rodapeTaxaDoIVA.Text = esteProduto.TaxaDoImposto
        rodapeIVA.Text = esteProduto.Valor_Iva
        rodapeCodigoCategoriaImposto.Text = esteProduto.CodigoCategoriaDoImposto
        rodapeCodigoImposto.Text = esteProduto.CodigoDoImpostoAGT
        rodapeNomeImposto.Text = esteProduto.NomeDoImposto
        rodapeMotivoDeIsencao.Text = esteProduto.MotivoDeIsencaoDoImposto
        rodapeCodigoMotivoDeIsencao.Text = esteProduto.CodigoMotivoDeIsencao

        rodapeCategoriaServico.Text = esteProduto.Codigo_Categoria
        legendaNomeServico.Text = esteQuartoObj.NomServicoDoQuarto

        ' The same room-service price fills both the gross price and the discounted unit price;
        ' the discount is kept separately in rodapeDescontoUnitario.
        rodapePrecoBruto.Text = esteQuartoObj.PrecoDeVenda
        rodapePrecoUnitarioComDesconto.Text = esteQuartoObj.PrecoDeVenda

        legendaPreco.Text = esteQuartoObj.PrecoDeVenda
        rodapeDescontoUnitario.Text = esteProduto.DescontoDePromocao
        CALCULAR()


    End Sub

    ''' <summary>
    ''' Adds the selected room service to the sale with quantity 1, or raises the quantity of its
    ''' existing line by 1, and then reloads the sale. The guard needs a service code other than
    ''' "Vazio" and a non-empty name. Because "And" evaluates both sides, both texts are always
    ''' read.
    ''' </summary>
    Private Sub ADICIONAR_ITEM()

        If rodapeCodigoServico.Text <> "Vazio" And legendaNomeServico.Text.Length > 0 Then

            Dim NomeProdt502, CodigodaVenda50, CODIGO_DO_ESTE_SERVICO_DO_QUARTO As String
            Dim RespostaDoOBJ As String
            Dim ProformaBoleano As Boolean
            Dim CodusuInsertOrEdit As String
            Dim PrecoBruto, QuantidadeProdt507, SubTotal80, desconto0, TaxaImposto, PrecoIVA, PercentagemDoDesconto50 As Double
            Dim casasdecimais As Double
            Dim Garantia As String

            Dim CodigoCategoriaDoImposto, CodigoDoImposto, NomeDoImposto, MotivoDaIsencao, CodigoMotivoDaIsencao, UnidadeDeMedidaX As String

            NomeProdt502 = legendaNomeServico.Text
            QuantidadeProdt507 = 1
            CODIGO_DO_ESTE_SERVICO_DO_QUARTO = rodapeCodigoServico.Text
            ProformaBoleano = rodapeEhProforma.Text
            CodigodaVenda50 = rodapeCodigoFactura.Text
            CodusuInsertOrEdit = EU2.USER_NAME

            PrecoBruto = rodapePrecoBruto.Text

            desconto0 = 0
            ' Empty discount text counts as 0. Any other text that is not a number makes the
            ' conversion to Double throw.
            If rodapeDescontoUnitario.Text <> "" Then
                desconto0 = rodapeDescontoUnitario.Text
            End If

            PercentagemDoDesconto50 = 0

            ' The discount percentage is the discount over the gross price, times 100. For
            ' example, 500 off 5000 gives 10. A gross price of 0 or less leaves it at 0, so there
            ' is no division by zero.
            If PrecoBruto > 0 Then
                PercentagemDoDesconto50 = (desconto0 / PrecoBruto) * 100
            End If

            ' The quantity is fixed at 1, so the subtotal equals the gross price.
            SubTotal80 = PrecoBruto * QuantidadeProdt507

            Dim SERV As New ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, rodapeEhProforma.Text)

            casasdecimais = 0
            TaxaImposto = rodapeTaxaDoIVA.Text

            ' The check uses the sale code and the room-service code. It decides between inserting
            ' a new line and incrementing the existing one, so the same service never appears on
            ' two lines of one sale.
            Dim JA_EXISTE_ESTE_SERVICO_NO_SEXTO As Boolean = SERV.JA_EXISTE_ESTE_SERVICO_NO_SEXTO(CodigodaVenda50, CODIGO_DO_ESTE_SERVICO_DO_QUARTO)

            RespostaDoOBJ = ComboBox1.Text 'unidades
            PrecoIVA = rodapeIVA.Text

            ' The line is dated with the cash register's opening date, not the current date.
            Dim DataDeInsercao As Date = NÓS_A_NOSA_CAIXA.Data_Abertura

            CodigoMotivoDaIsencao = rodapeCodigoMotivoDeIsencao.Text
            MotivoDaIsencao = rodapeMotivoDeIsencao.Text
            UnidadeDeMedidaX = "Un"
            ' The warranty footer must hold an integer, or CInt throws. The integer is then kept
            ' as text for the insert call.
            Garantia = CInt(rodapeGarantia.Text)

            CodigoCategoriaDoImposto = rodapeCodigoCategoriaImposto.Text
            CodigoDoImposto = rodapeCodigoImposto.Text
            NomeDoImposto = rodapeNomeImposto.Text

            If JA_EXISTE_ESTE_SERVICO_NO_SEXTO = False Then

                Dim UltimoNumeroDaLinha As String

                UltimoNumeroDaLinha = SERV.ADICIONAR_NOVO_ITEM(CodigodaVenda50, CODIGO_DO_ESTE_SERVICO_DO_QUARTO, NomeProdt502, PrecoBruto,
                                                          QuantidadeProdt507, TaxaImposto, desconto0, RespostaDoOBJ, casasdecimais,
                                                           PrecoIVA, DataDeInsercao, PercentagemDoDesconto50, CodigoMotivoDaIsencao,
                                                           MotivoDaIsencao, UnidadeDeMedidaX, Garantia, CodigoDoImposto, NomeDoImposto,
                                                           CodigoCategoriaDoImposto, ProformaBoleano)

            Else


                ' Adds the fixed quantity of 1 to the existing line, with zero decimal places.
                SERV.INCREMENTAR_QUANTIDADE(CodigodaVenda50, CODIGO_DO_ESTE_SERVICO_DO_QUARTO, QuantidadeProdt507, casasdecimais)

            End If

            ' Both branches end by reloading, so the totals and the grid show the stored result.
            CARREGAR_TODOS_DETALHES_DA_VENDA(CodigodaVenda50)

        Else
            Dim resposta As String
            resposta = EU2.Adjectivo & "POR FAVOR SELECCIONE UM SERVÍÇO"
            MessageBox.Show(resposta, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


    End Sub

    ''' <summary>The sale as its footers hold it, for the AGT register and the confirmation.</summary>
    Private Function VENDA_DO_RODAPE() As FinalizacaoDeVenda
        ' Footer text that is not a number counts as 0, so an empty total footer gives 0 instead
        ' of throwing.
        Dim Numero = Function(Texto As String) If(IsNumeric(Texto), CDbl(Texto), 0)
        ' With home delivery, the unloading address is the delivery footer and the location is
        ' "Ali". Without it, loading and unloading both use the company's own address and the
        ' location is "Aqui".
        Dim Entrega As Boolean = selectorEntregaAoDomicilio.Checked
        ' An FT sends "Vazio" as its payment-form text, but the AGT payment XML is always
        ' converted from the footer. Withholding is the total with tax minus the total to pay. For
        ' example, 114000 - 110580 = 3420. Credit and the gross total with commercial discount
        ' both read the debit-or-credit footer.
        Return New FinalizacaoDeVenda With {
            .CodigoVenda = rodapeCodigoFactura.Text, .CodigoCliente = rodapeCodigoCliente.Text, .NomeCliente = textoApelido2.Text,
            .NIF = rodapeNIFCli.Text, .TelefoneCliente = rodapeTelefoneCliente.Text, .CodigoTipoDoc = rodapeCodigoTipoDocumento.Text,
            .CaeAGT = rodapeCAE.Text, .Serie = rodapeCodigoSerie.Text, .EhPrestacaoDeServico50 = True, .Username = EU2.USER_NAME,
            .DataVenda = Now.Date, .DataHoraVenda = Now, .DataDataEntrega = textoDataEnvioDaMercadoria.Value.Date,
            .EnderecoCargaXML = NÓS_SOMOS.EnderecoXML, .EnderecoDescargaXML = If(Entrega, rodapeEnderecoDeDescargaXML.Text, NÓS_SOMOS.EnderecoXML),
            .LocalDeEntregaDosProdutosJalnevan80 = If(Entrega, "Ali", "Aqui"), .MoradaDoClienteXML80 = rodapeMoradaDoClienteXML.Text,
            .FormasDePagamentoJalnevan = If(UCase(rodapeCodigoTipoDocumento.Text) = "FT", "Vazio", rodapeFormasDePagamento.Text),
            .FormasDePagamentoAgtXML = ModoPgmtoConverter.DE_TEXTO_JALNEVAN_PARA_TEXTO_XML_AGT(rodapeFormasDePagamento.Text, Now.Date),
            .MoedaXML = rodapeMoedaXML.Text, .AcordosXML = rodapeAcordosXML.Text, .OrderReferencesXML50 = "Vazio", .ReferencesXML50 = "Vazio",
            .EhProForma50 = CBool(rodapeEhProforma.Text), .Dalbenia_NsabiYeto50 = dalbenia.NsabiYamePrivada,
            .TotalBrutoSemDescontoComercial = Numero(rodapeTotalGeralSemDesconto.Text), .TotalDescontoComercial = Numero(rodapeTotalGeralDescontoComercial.Text),
            .TotalBrutoComDescontoComercial = Numero(rodapeTotalGeralDebitoOuCredito.Text),
            .TotalDescontoFinanceiro = Numero(rodapeTotalGeralDescontoFinanceiro.Text), .TotalIVA = Numero(rodapeTotalGeralIva.Text),
            .TotalBrutoComIVA = Numero(rodapeTotalGeralComImposto.Text), .TotalAdiantamentos = Numero(rodapeValorAdiantado.Text),
            .TotalRetencaoNaFonte = Numero(rodapeTotalGeralComImposto.Text) - Numero(rodapeTotalGeralaPagar.Text),
            .TotalPorPagar = Numero(rodapeTotalGeralaPagar.Text), .Valortributavel = Numero(rodapeTotalGeralTributavel.Text),
            .Credito = Numero(rodapeTotalGeralDebitoOuCredito.Text), .ValorCaixa = Numero(rodapeValorCaixa.Text), .ValorBanco = Numero(rodapeValorBanco.Text),
            .ValorCliente = Numero(rodapeValorPrazo.Text), .ValorEntregue = Numero(rodapeValorEntregue.Text), .CMV = Numero(rodapeTotalGeralCMV.Text),
            .PrazoEmDias = Numero(rodapePrazo.Text), .NumeroPrestacoes = Numero(rodapeNumeroPrestacoes.Text), .CodigocaixaGeral = rodapeCodigoCaixa.Text,
            .CodigocaixaIndividual = NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, .CodigoMoeda50 = rodapeCodigoMoeda.Text, .TaxaCambio50 = rodapeTaxaCambio.Text}
    End Function

    ''' <summary>
    ''' Finishes the room sale: its footers go to the AGT register, which numbers and signs the
    ''' document; the sale is confirmed with them (an FT's part on credit becoming a debt), the
    ''' client's statistics move, the room's occupation is recorded and the document is printed.
    ''' </summary>
    Private Sub CONTINUAR_COM_A_VENDA_NOVA()
        ' Registration comes first because its document code and four characters are needed to
        ' confirm the sale. It is sent a debit of 0, the footer credit value, and "Vazio" for both
        ' reference fields.
        Dim Venda As FinalizacaoDeVenda = VENDA_DO_RODAPE()
        Dim Assinatura As PreAssinatura = REGISTAR_DOCUMENTO_NA_AGT1(Venda.CodigoVenda, Venda.CodigoCliente, Venda.TotalBrutoSemDescontoComercial, Venda.TotalDescontoComercial,
                                                                     Venda.TotalIVA, 0, Venda.Credito, Venda.DataDataEntrega, Venda.FormasDePagamentoAgtXML, Venda.MoedaXML,
                                                                     "Vazio", "Vazio", Venda.EnderecoCargaXML, Venda.EnderecoDescargaXML)
        Dim LogicaDaVenda As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, Venda.EhProForma50)
        Dim Confirmada As Boolean = LogicaDaVenda.ACTUALIZAR_CONCLUINDO_A_VENDA(Venda, Assinatura.Codigo_do_documentoAgt, Assinatura.Quatro_caracteres)
        ' The client counts as buying for the first time when the sales-count footer is not a
        ' number or is 0.
        Dim PrimeiraCompra As Boolean = Not IsNumeric(rodapeNumeroDeVendas1.Text) OrElse CInt(rodapeNumeroDeVendas1.Text) = 0
        Dim Cliente As New Cliente(dalbenia.String_de_Conexao, "Cliente")
        ' AndAlso skips the statistics call when confirmation failed. For PP and OR documents the
        ' movement is recorded with a value of 0; every other type uses the total to pay.
        Dim Movimentado As Boolean = Confirmada AndAlso Cliente.ACTUALIZAESTATISTICA_e_REGISTAR_MOVIMENTO_DEPOIS_DA_VENDA8888888(Venda.CodigoCliente, If(Venda.CodigoTipoDoc = "PP" Or Venda.CodigoTipoDoc = "OR", 0, Venda.TotalPorPagar), 0, Now.Date,
                                        PrimeiraCompra, "S", EU2.USER_NAME, Venda.CodigoTipoDoc, Assinatura.Codigo_do_documentoAgt, "Compra (de Serviços)")
        ' The room is taken only by a confirmed sale.
        If Not (Confirmada AndAlso Movimentado AndAlso ACTUALIZAR_OCUPACAO_DO_ASSENTO(Venda.TotalPorPagar, EU2.USER_NAME)) Then
            MessageBox.Show("Algumas operações falharam!", "TORVALOR/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' One report per configured copy, numbered from 1. A configured count of 0 or less prints
        ' nothing, and the form still closes.
        For Copia As Integer = 1 To NÓS_GOSTAMOS.DE_FACTURAS_de_PS.FACTURA_Numero_De_Copias
            AbreRelatorio_de_PS(Venda.CodigoVenda, 1, Copia, Venda.EhProForma50, Venda.CodigoTipoDoc)
        Next
        Me.Close()
    End Sub

    ''' <summary>
    ''' Records the room's occupation by the sale's client for the chosen room service (which marks
    ''' the room occupied); False, with a warning, when no occupation code comes back.
    ''' </summary>
    Private Function ACTUALIZAR_OCUPACAO_DO_ASSENTO(ByVal ValorTotal50 As Double, ByVal Username50 As String) As Boolean
        ' Records one occupation for the room, the room service and the client, with 1, the
        ' current moment as both times, the sale total and the user. Success is judged only by the
        ' returned code having more than one character, so an empty or one-character code counts
        ' as failure.
        Dim CodigoOcupacao As String = estaOcupacao80.ADICIONAR_UMA_OCUPACAO(rodapeCodigoQuarto.Text, rodapeCodigoServicoDoQuarto.Text, rodapeCodigoCliente.Text,
                                                                            1, Now, Now, ValorTotal50, Username50)
        If CodigoOcupacao.Length > 1 Then Return True
        MessageBox.Show("Não foi possivel registar ocupação do quarto!")
        Return False
    End Function

    ''' <summary>
    ''' Handles three cases. If an open-sale code is set (not "VAZIO" and not empty), that sale and
    ''' its client are loaded. Otherwise an invoice code of "NOVO" creates a new sale with a zero
    ''' total, structure "GRL" and state "P", and then loads it. Any other invoice code is simply
    ''' reloaded with its client.
    ''' </summary>
    Private Sub cadastrar_novo()


        If UCase(rodapeCodigoDaVendaAberta.Text) = "VAZIO" Or UCase(rodapeCodigoDaVendaAberta.Text) = "" Then

            Dim codigodocliente100 As String
            codigodocliente100 = rodapeCodigoCliente.Text

            If UCase(rodapeCodigoFactura.Text) = "NOVO" Then

                'vamos instrunciara venda

                Dim dataDacirar As Date
                dataDacirar = Now.Date

                rodapeDataUltmoDocumento.Text = dataDacirar
                Dim ehPORF As Boolean = rodapeEhProforma.Text

                Dim vendinha As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, ehPORF)

                Dim rspt, NIFDOCLI, CODIGODOTIPODEDOCUMENOTO, TiDOCUESTRUTURA50, estadoDOR As String
                Dim TotalaVenda As Double
                Dim MotivoDaIsencao80, CodigodaForma80, ContaDaForma80 As String
                Dim cod_da_caixaaberta, cod_da_caixasdoci, codCliente, JaAplicarRecargo50, Apelido, observacaodemanda As String
                Dim coo_da_empresa, NOME_COMPLETO As String
                Dim AliasOUCONTA, MoradaNoDoc80, MoradaDoCliente80 As String
                Dim PrecoMecanicoT, RecargoPORMecanico As String
                Dim TelefoneCliente As String

                NIFDOCLI = rodapeNIFCli.Text
                TelefoneCliente = rodapeTelefoneCliente.Text
                CODIGODOTIPODEDOCUMENOTO = comboTipoDocumento.Text
                NOME_COMPLETO = EU2.NOME_COMPLETO
                coo_da_empresa = rodapeCAE.Text
                TiDOCUESTRUTURA50 = "GRL"
                estadoDOR = "P"
                MoradaNoDoc80 = NÓS_SOMOS.EnderecoXML
                MoradaDoCliente80 = rodapeMoradaDoClienteXML.Text
                observacaodemanda = "Aqui"
                TotalaVenda = 0
                ' In the creation call, the fourth argument carries the client name from
                ' textoApelido2 and the ninth carries the service category footer; the call reads
                ' its arguments by position.
                Apelido = rodapeCategoriaServico.Text
                codCliente = textoApelido2.Text
                AliasOUCONTA = ""
                MotivoDaIsencao80 = ""
                CodigodaForma80 = ""
                ContaDaForma80 = ""

                cod_da_caixaaberta = rodapeCodigoCaixa.Text
                cod_da_caixasdoci = NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
                Dim EhVendaPADRAO As String = CBool(rodapeEhVendaPadrao.Text)

                PrecoMecanicoT = "0"
                RecargoPORMecanico = "0"
                JaAplicarRecargo50 = "0"

                rspt = vendinha.ADICIONAR_VENDA_INICIALIZADA(cod_da_caixaaberta, cod_da_caixasdoci, codigodocliente100, codCliente, TotalaVenda, dataDacirar, EU2.USER_NAME, EU2.USER_NAME, Apelido, MotivoDaIsencao80, CodigodaForma80, ContaDaForma80, "", NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual, NIFDOCLI, TelefoneCliente, CODIGODOTIPODEDOCUMENOTO, NOME_COMPLETO, coo_da_empresa, TiDOCUESTRUTURA50, estadoDOR, MoradaNoDoc80, MoradaDoCliente80, observacaodemanda, PrecoMecanicoT, RecargoPORMecanico, JaAplicarRecargo50)

                ' A non-empty returned code means the sale was created. It becomes the invoice
                ' code, so later adds, deletes and the final confirmation all target this sale.
                If rspt <> "" And rspt <> String.Empty Then

                    rodapeCodigoFactura.Text = rspt
                    CARREGAR_TODOS_DETALHES_DA_VENDA(rspt)
                    BUSCAR_E_TETALHAR_CLIENTE(codigodocliente100)
                Else

                    Dim resp As String

                    resp = EU2.Adjectivo & "Não foi possível registar o servíço!" & vbNewLine & "Verifique oa dados e tente novamente"
                    MessageBox.Show(resp, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Else

                CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
                BUSCAR_E_TETALHAR_CLIENTE(codigodocliente100)

            End If
        Else

            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoDaVendaAberta.Text)
            BUSCAR_E_TETALHAR_CLIENTE(rodapeCodigoCliente.Text)

        End If

    End Sub

    ''' <summary>
    ''' Removes the item of the first selected row, reading its code from column 5. With several
    ''' rows selected, only the first one is removed. The sale is reloaded only when the delete
    ''' succeeds.
    ''' </summary>
    Private Sub ECLUIR_ITEM_DA_LISTA()

        'pegar o valor do codigo da venda 

        Dim IdDoServicoRealizado, CodigoVenda, CodigoProforma As String


        Dim ProformaBoleano As Boolean

        ' At least one row must be selected.
        If tabelaProdutos.SelectedRows.Count = 0 Then
            MessageBox.Show("POR FAVOR, SELECCIONE UM SERVIÇO!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        IdDoServicoRealizado = tabelaProdutos.SelectedRows(0).Cells(5).Value
        CodigoVenda = rodapeCodigoFactura.Text
        ' The proforma footer is converted with CBool and again implicitly, so text that is not a
        ' Boolean throws before the delete.
        CodigoProforma = CBool(rodapeEhProforma.Text)
        ProformaBoleano = rodapeEhProforma.Text

        Dim esteServ As New ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, ProformaBoleano)
        Dim RSP As Boolean = esteServ.EXCLUIR_ITEM(CodigoVenda, IdDoServicoRealizado)

        If RSP = True Then

            MessageBox.Show("O SERVÍÇO FOI REMOVIDO DA LISTA", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        Else

            MessageBox.Show("Falha: Não foi possível concluír a acçaõ!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


    End Sub

    ''' <summary>
    ''' Needs exactly one selected row. It opens the edit dialog modally, preloaded with the
    ''' proforma flag as "True"/"False", the column 7 value in the dialog's service-code field, the
    ''' sale code, the item code from column 5 and the quantity from column 3. Whatever happens in
    ''' the dialog, the sale is then reloaded and the payment is worked out again.
    ''' </summary>
    Private Sub EDITAR_SOMENTE_O_PRECO()

        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim quantidade50, Preco50, CodigoDoItem, codigoDaVenda, codigoproforma50 As String


            quantidade50 = tabelaProdutos.SelectedRows(0).Cells(3).Value
            CodigoDoItem = tabelaProdutos.SelectedRows(0).Cells(5).Value
            Preco50 = tabelaProdutos.SelectedRows(0).Cells(7).Value
            codigoDaVenda = rodapeCodigoFactura.Text

            codigoproforma50 = CBool(rodapeEhProforma.Text)

            Dim novaedicao As New F02ServicosEdicaoNaVenda
            novaedicao.rodapeEhProforma.Text = codigoproforma50.ToString
            novaedicao.rodapeCodigoServico.Text = Preco50
            novaedicao.rodapeCodigoVenda.Text = codigoDaVenda
            novaedicao.rodapeCodigoItem.Text = CodigoDoItem
            novaedicao.rodapeQuantidade.Text = quantidade50

            novaedicao.ShowDialog()

            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
            ENTREGAR_VALOR()
        Else
            MessageBox.Show("pOR FAVOR, SELECCIONE UM SERVIÇO!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Starts from the footer snapshot of VENDA_DO_RODAPE and overwrites it with the arguments,
    ''' then hands it to ww.ADICIONAR_VENDA24, whose PreAssinatura supplies the AGT document code
    ''' and the four characters. The caller passes mostly values taken from that same snapshot; it
    ''' differs in setting the debit to 0 and both reference fields to "Vazio".
    ''' </summary>
    Private Function REGISTAR_DOCUMENTO_NA_AGT1(ByVal Codigo_da_Venda50 As String, ByVal Codigo_Cli80 As String,
                                               ByVal TotalSemDesconto50 As Double, ByVal TotalDesconto50 As Double,
                                               ByVal TotalImposto80 As Double, ByVal Valor_Debito80 As Double,
                                               ByVal Valor_Credito80 As Double, ByVal Data_Envio50 As Date,
                                               ByVal Formas_de_Pagamento_SML_SIGENATICA50 As String,
                                               ByVal MoedaXML50 As Object, Order_referenceXML50 As Object, ReferencesXML50 As Object,
                                               ByVal EnderecoDeCarga80 As Object, ByVal EnderecoDeDescargaCliente80 As Object) As PreAssinatura
        Dim Venda As FinalizacaoDeVenda = VENDA_DO_RODAPE()
        Venda.CodigoVenda = Codigo_da_Venda50 : Venda.CodigoCliente = Codigo_Cli80
        Venda.TotalBrutoSemDescontoComercial = TotalSemDesconto50 : Venda.TotalDescontoComercial = TotalDesconto50 : Venda.TotalIVA = TotalImposto80
        Venda.Debito = Valor_Debito80 : Venda.Credito = Valor_Credito80 : Venda.DataDataEntrega = Data_Envio50
        Venda.FormasDePagamentoAgtXML = Formas_de_Pagamento_SML_SIGENATICA50 : Venda.MoedaXML = MoedaXML50
        Venda.OrderReferencesXML50 = Order_referenceXML50 : Venda.ReferencesXML50 = ReferencesXML50
        Venda.EnderecoCargaXML = EnderecoDeCarga80 : Venda.EnderecoDescargaXML = EnderecoDeDescargaCliente80
        Return ww.ADICIONAR_VENDA24(Venda)
    End Function

    ''' <summary>
    ''' The payment forms are listed first, so the configured default form can be set as the combo
    ''' text. SELECCIONAR_FORMA runs after that default is in place.
    ''' </summary>
    Private Sub PREPARAR_PAGAMENTOS()
        LISTAR_FORMA_DE_PAGAMENTO()
        ComboFormaDePagamento.Text = NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO

        TabelaPagamentos2.Dock = DockStyle.Fill
        SELECCIONAR_FORMA()

        ' Both flags are negations. unif_pgmto is True when dd reports that payment is not
        ' uniform, and sistemaUNIMOEDA is True when the system is not single-currency.
        Dim unif_pgmto As Boolean = Not dd.UNIFORMA_DE_PAGAMENTO
        Dim sistemaUNIMOEDA As Boolean = Not estaMoeda80.EH_SISTEMA_UNIMOEDA
        Dim UNIPGMTO As Boolean
        ' The payment-form combo shows only for non-uniform payment on documents other than FT and
        ' PP. The left panel stays visible if either the payment choice or the currency choice is
        ' shown.
        UNIPGMTO = unif_pgmto And (UCase(rodapeCodigoTipoDocumento.Text) <> "FT" And UCase(rodapeCodigoTipoDocumento.Text) <> "PP")

        ComboFormaDePagamento.Visible = UNIPGMTO
        Label16.Visible = UNIPGMTO
        comboMoeda.Visible = sistemaUNIMOEDA
        Label3.Visible = sistemaUNIMOEDA
        PanelEsquerdaPagamentoeMoedas.Visible = unif_pgmto Or sistemaUNIMOEDA
    End Sub

    ''' <summary>
    ''' Looks up the currency chosen in the combo and rounds the USD total to 4 decimals. It then
    ''' builds the currency XML from the code, that total and the rate. VENDA_DO_RODAPE reads the
    ''' code, rate and XML footers written here, and the reload reads the rate.
    ''' </summary>
    Private Sub DEFINIR_MOEDA()

        Dim esteObjDeMoeda As New Lanrobex.Moeda(dalbenia.String_de_Conexao)

        esteObjDeMoeda = estaMoeda80.BUSCAR_UM_IMPOSTO_POR_CODIGO(comboMoeda.Text)
        Dim XXXX As Object
        Dim TOTALINI As Double

        TOTALINI = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(rodapeTotalGeralaPagarUSD.Text, 4)
        XXXX = MoedaAGT.CRIAR_MOEDA_XML(esteObjDeMoeda.CodigoMoeda, TOTALINI, esteObjDeMoeda.TaxaDeCambio)

        rodapeCodigoMoeda.Text = esteObjDeMoeda.CodigoMoeda
        rodapeTaxaCambio.Text = esteObjDeMoeda.TaxaDeCambio
        rodapeMoedaXML.Text = XXXX

    End Sub

    ''' <summary>
    ''' The sale's totals in the footers and the big total, and its services in the grid (columns 3
    ''' quantity, 5 item code, 7 service code, which the removal and price edit read).
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(ByVal Codigo_Venda50 As String)
        ' The rate footer must be numeric, because CDbl throws otherwise.
        Dim EhProforma As Boolean = CBool(rodapeEhProforma.Text)
        Dim Moeda As String = rodapeCodigoMoeda.Text
        ' Withholding applies to a client with organised accounting ("O"), as the client's selector shows.
        Dim TOTAIS As New VendaServRealizadoRESUMO2REAL_Copia23(dalbenia.String_de_Conexao, EhProforma, Codigo_Venda50,
                                                               CDbl(rodapeTaxaCambio.Text), If(selectorRetencao.Checked, "O", "D"))
        rodapeTotalGeralCMV.Text = TOTAIS.Total_CMV
        rodapeTotalGeralDescontoComercial.Text = TOTAIS.DescontoComercial
        rodapeTotalGeralDescontoFinanceiro.Text = TOTAIS.DescontoFinanceiro
        rodapeTotalGeralSemDesconto.Text = TOTAIS.Total_Sem_Imposto_Sem_desconto
        rodapeTotalGeralComImposto.Text = TOTAIS.Total_Com_Imposto_Com_desconto
        rodapeAcordosXML.Text = "Vazio"
        ' Every reload resets the last-document time to now and the advance to "0".
        rodapeDataUltmoDocumento.Text = Now()
        rodapeTotalGeralDebitoOuCredito.Text = TOTAIS.ValorDebitoOuCredito11
        rodapeTotalGeralComDescontoFinanceiro.Text = TOTAIS.DescontoFinanceiro
        rodapeValorAdiantado.Text = "0"
        rodapeTotalGeralaPagar.Text = TOTAIS.Total_a_Pagar_KZ
        rodapeTotalGeralaPagarUSD.Text = TOTAIS.Total_a_Pagar_USD
        rodapeTotalGeralIva.Text = TOTAIS.Total_Imposto
        rodapeTotalGeralTributavel.Text = TOTAIS.Total_Tributavel
        ' AOA shows the local total, any other currency the USD total.
        legendaTotalMaoDeObra.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(If(UCase(Moeda) = "AOA", TOTAIS.Total_a_Pagar_KZ, TOTAIS.Total_a_Pagar_USD), True, Moeda, 4)

        Dim Servicos As New ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, EhProforma)
        Dim Item_numero As Integer = 0
        tabelaProdutos.Rows.Clear()
        ' Lines are numbered from 1 in the order the listing returns them. Prices are formatted in
        ' Kz whatever currency is chosen. Column 6 is always "---".
        For Each im As ServicosRealizadosDeUmaPSREAL23 In Servicos.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda50)
            Item_numero = Item_numero + 1
            tabelaProdutos.Rows.Add(Item_numero, im.NomeDoProduto, Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(im.PU_Comm_Imposto, False, "Kz", 4), im.Quantidade,
                                    Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(im.PT_com_IMposto, False, "Kz", 4), im.CodigoItem, "---", im.CodigoProduto)
        Next
        ' Clearing the selection means that removal and price editing need an explicit pick after
        ' every reload.
        tabelaProdutos.ClearSelection()
        ' Setting the cash text reruns ENTREGAR_VALOR. For an FR without change handling, the
        ' cash field starts at the full total.
        If NÓS_GOSTAMOS.DE_EXPOSICAO.Gerir_troco_na_tela_de_venda = False And rodapeCodigoTipoDocumento.Text = "FR" Then
            textoValorCaixa.Text = TOTAIS.Total_a_Pagar_USD
        Else
            textoValorCaixa.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Splits the total due into cash, bank and deferred parts, works out the change, and enables
    ''' confirmation. A total footer that is not a number counts as 0. The footer values written
    ''' here are what VENDA_DO_RODAPE sends when the sale is finished.
    ''' </summary>
    Private Sub ENTREGAR_VALOR()

        Dim NaoEfectuarPgmto As Double = 0

        If IsNumeric(rodapeTotalGeralaPagar.Text) Then
            NaoEfectuarPgmto = CDbl(rodapeTotalGeralaPagar.Text)
        End If

        Dim Caixas, Bancos, Resto, pretendeEntregarCAIXA, TrocoGeral As Double
        Dim Relizarquantoesta As Double

        pretendeEntregarCAIXA = 0
        Caixas = 0
        Bancos = 0
        Resto = 0
        Relizarquantoesta = 0
        Dim SE_TROCARA As String = 0

        Dim eMultipla As Boolean = UCase(ComboFormaDePagamento.Text) = "MÚLTIPLAS FORMAS"
        rodapeMultipagamento.Text = eMultipla
        If eMultipla Then

            Dim xml_do_pagmt As New FormaDePgmtDaFacturaresumo
            'esta forma tem que se de resumo, no xml, texto e total

            'o total é o valor da divida.... e os outros valores recebidos

            xml_do_pagmt = ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(TabelaPagamentos2)
            ' In grid mode the delivered amount is the grid total, and the payment text comes from
            ' the grid conversion.
            Relizarquantoesta = xml_do_pagmt.Valor_Total
            Caixas = xml_do_pagmt.Valor_Caixa
            Bancos = xml_do_pagmt.Valor_Banco
            Resto = xml_do_pagmt.Valor_a_prazo

            SE_TROCARA = xml_do_pagmt.Texto
            rodapeFormasDePagamento.Text = xml_do_pagmt.Texto
            ' If cash and bank together cover the total, nothing is deferred. Cash is capped at
            ' the total and bank takes the rest. For example, a total of 10000 with 6000 cash and
            ' 7000 bank gives cash 6000 and bank 4000; 12000 cash gives cash 10000 and bank 0.
            If (Caixas + Bancos) >= NaoEfectuarPgmto Then
                Resto = 0
                If Caixas >= NaoEfectuarPgmto Then
                    Bancos = 0
                    Caixas = NaoEfectuarPgmto
                Else
                    Caixas = xml_do_pagmt.Valor_Caixa
                    Bancos = NaoEfectuarPgmto - Caixas

                End If


            Else
                ' When cash and bank fall short, the shortfall is deferred. For example, 3000 cash
                ' and 2000 bank against 10000 leave 5000 deferred.
                Caixas = xml_do_pagmt.Valor_Caixa
                Bancos = xml_do_pagmt.Valor_Banco
                Resto = NaoEfectuarPgmto - (Caixas + Bancos)

            End If

        Else

            Dim Conta As String = rodapeContaFormaPagamento.Text

            If IsNumeric(textoValorCaixa.Text) Then
                ' The cash typed in is in the chosen currency and is converted with the rate. For
                ' example, 100 at a rate of 800 is 80000. Text that is not a number leaves it at
                ' 0.
                Relizarquantoesta = CDbl(textoValorCaixa.Text) * CDbl(rodapeTaxaCambio.Text)
            End If

            ' The applied amount is capped at the total, so overpayment only shows up as change.
            If Relizarquantoesta >= NaoEfectuarPgmto Then
                pretendeEntregarCAIXA = NaoEfectuarPgmto

            Else
                pretendeEntregarCAIXA = Relizarquantoesta

            End If


            ' The form's account decides where the applied amount goes: "CAIXA" goes to cash,
            ' "BANCO" to bank, and any other account puts nothing in either.
            If UCase(Conta) = "CAIXA" Then
                Caixas = pretendeEntregarCAIXA
                Bancos = 0
                Resto = 0

            ElseIf UCase(Conta) = "BANCO" Then
                Caixas = 0
                Bancos = pretendeEntregarCAIXA
                Resto = 0

            Else
                Caixas = 0
                Bancos = 0
                Resto = NaoEfectuarPgmto

            End If


            Dim RestoPagoESTA As Double
            ' Whatever the account, the deferred part ends up as the total minus the applied
            ' amount. For example, 80000 applied against 100000 leaves 20000.
            RestoPagoESTA = NaoEfectuarPgmto - pretendeEntregarCAIXA
            Resto = RestoPagoESTA
            Dim cod, conta3 As String

            cod = ComboFormaDePagamento.Text
            conta3 = rodapeCodigoForma.Text

            Dim xml_do_pagmt As New FormaDePgmtDaFacturaresumo
            xml_do_pagmt = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(ComboFormaDePagamento.Text, conta3, Conta, pretendeEntregarCAIXA)
            rodapeFormasDePagamento.Text = xml_do_pagmt.Texto

        End If


        Dim DinheiroConvertidoEmString, TextoDoTroco As String
        Dim Taxa, DinheiroEntregue, DinheiroConvertidoEmREAL As Double

        Taxa = 1
        DinheiroConvertidoEmREAL = 0
        DinheiroConvertidoEmString = 0
        TextoDoTroco = 1
        DinheiroEntregue = Relizarquantoesta
        ' Change is the delivered amount minus the total, in local money, and it is divided by the
        ' rate for display. For example, 90000 delivered against 80000 at a rate of 800 gives
        ' 10000, shown as 12.5. Negative change shows as "0" and "0.00" with the currency code.
        TrocoGeral = DinheiroEntregue - NaoEfectuarPgmto

        If IsNumeric(rodapeTaxaCambio.Text) Then
            Taxa = CDbl(rodapeTaxaCambio.Text)
        End If

        DinheiroConvertidoEmString = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TrocoGeral, True, rodapeCodigoMoeda.Text, 4)

        If TrocoGeral >= 0 Then
            DinheiroConvertidoEmREAL = TrocoGeral / Taxa
            TextoDoTroco = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(DinheiroConvertidoEmREAL, True, rodapeCodigoMoeda.Text, 4)
        Else
            DinheiroConvertidoEmString = "0"
            TextoDoTroco = "0.00 " & rodapeCodigoMoeda.Text
        End If

        rodapeValorEntregue.Text = Relizarquantoesta
        rodapeValorCaixa.Text = Caixas
        rodapeValorBanco.Text = Bancos
        rodapeValorPrazo.Text = Resto
        rodapeValorTroco.Text = DinheiroConvertidoEmString
        textoTroco.Text = TextoDoTroco

        Dim ESTIPROF As String
        ESTIPROF = UCase(comboTipoDocumento.Text)
        ' Confirmation is allowed when the delivered amount covers the total, or always for FT, PP
        ' and OR documents.
        If Relizarquantoesta >= NaoEfectuarPgmto Or ESTIPROF = "FT" Or ESTIPROF = "PP" Or ESTIPROF = "OR" Then

            botaoConfirmarSo.Enabled = True
            ValidacaoValorCaixa.Text = "O valo informado é suficiente!"
            ValidacaoValorCaixa.Visible = False

        Else
            botaoConfirmarSo.Enabled = False
            ValidacaoValorCaixa.Text = "O valor entregue não pode ser menor que o valor total!"
            ValidacaoValorCaixa.Visible = True

        End If


    End Sub

    ''' <summary>
    ''' Opens the agreements dialog modally with the sale code and the total with tax, then reloads
    ''' the sale.
    ''' </summary>
    Private Sub EFECTUAR_DESCONTO_FINANCEIRO()

        Dim novafom As New FrmAcordos

        novafom.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        novafom.rodapeValorDaVenda.Text = rodapeTotalGeralComImposto.Text

        novafom.ShowDialog()

        'apos o acordo precisamos actualizar a tela

        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)

    End Sub

    Private Sub CALCULAR()

    End Sub

    ''' <summary>
    ''' The currency list is cleared first, so repeated calls do not duplicate codes.
    ''' </summary>
    Private Sub LISTAR_MOEDAS()
        comboMoeda.Items.Clear()
        For Each x As String In ddww.LISTAR_TODOS_CODIGOS()
            comboMoeda.Items.Add(x)
        Next
    End Sub

End Class
