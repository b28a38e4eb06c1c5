''' <summary>
''' Issues a payment receipt against a customer's sale debt. On Load it fills the payment-method
''' list and applies the default method. INICIALIZAR then either creates a new receipt with one
''' detail line for the sale or reopens an existing receipt, and in both cases loads the customer
''' and computes the amounts. The hidden rodape text boxes act as the form's shared state: the
''' caller fills activity, receipt, sale, customer and default flag before Load, and each
''' recalculation writes its numbers there. SELECCIONAR_FORMA and ACTUALIZAR_CONFIRMAND later parse
''' those numbers back. Confirming registers, updates, records and prints the receipt; cancelling
''' deletes it.
''' </summary>
Public Class FrmReciboPagamento23

    Dim Tamanho_do_Formulario80 As Integer
    ''' <summary>
    ''' Holds the document number returned by the AGT registration. An empty value means nothing has
    ''' been registered yet. A second confirmation from the same form instance reuses this number
    ''' instead of registering again.
    ''' </summary>
    Dim Documento_AGT_registado As String = ""
    ''' <summary>
    ''' Each data-access object below is built once per form instance from the shared connection
    ''' string. rec is the object whose calls create the receipt (INICIALIZAR), finalise it
    ''' (ACTUALIZAR_CONFIRMAND) and delete it (botaoAnular_Click).
    ''' </summary>
    Dim rec As New Lanrobex.ReciboEmitido(dalbenia.String_de_Conexao)
    Dim fpm As New Lanrobex.FormasDePagamentoBD(dalbenia.String_de_Conexao)
    Dim kd As New Lanrobex.KilapiDado(dalbenia.String_de_Conexao)
    Dim vd As New Lanrobex.Venda(dalbenia.String_de_Conexao)
    Dim kp As New Lanrobex.KilapiDadoPgmto(dalbenia.String_de_Conexao)
    Dim dvdv As New Lanrobex.DetalheDetalhado(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' gtgt is used only for the AGT registration (ADICIONAR_DOCUMENTO1) and for the later line
    ''' update on confirmation.
    ''' </summary>
    Dim gtgt As New Lanrobex.RecibosEmitidosAGT(dalbenia.String_de_Conexao)
    Dim dd As New Lanrobex.Moeda(dalbenia.String_de_Conexao)
    ''' <summary>
    ''' zzz inserts the receipt's detail lines (ADD1) and applies discounts to them
    ''' (EFECTUAR_DESCONTO).
    ''' </summary>
    Dim zzz As New Lanrobex.ReciboEmitidoDetalhe(dalbenia.String_de_Conexao)
    Private Sub INICIALIZAR()
        ' These footer controls carry the state shared between methods, so they are shown only in
        ' test mode. When hidden, their Text is still read and written exactly as when visible.
        Rodape0.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        RODAPE5.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        RODAPE6.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim CaixaNovo As String = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
        rodapeanoFiscal.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual

        ' Only VENDA and PS are accepted, and UCase makes the match case-insensitive. Any other
        ' activity shows an error and stops there, so no receipt is created and no customer or
        ' amounts are loaded.
        Select Case UCase(rodapeTipoActividade.Text)
            Case "VENDA", "PS"
                ' The document type is written into its text box before the series lookup because
                ' the lookup reads it back from that box.
                rodapeCodigoTipoDocumento.Text = "RC"
                rodapeCodigoSerie.Text = Lanrobex.Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, rodapeCodigoTipoDocumento.Text)
                rodapeCodigoMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
                rodapeTaxaCambio.Text = NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio
                ' This is an implicit String-to-Boolean conversion, so rodapeEhPadrao must hold
                ' text VB can convert, such as True, False or a numeric string; any other text
                ' throws InvalidCastException.
                Dim Valor_constante_100 As Boolean = rodapeEhPadrao.Text
                Dim Codigo_do_Cliente As String = rodapeCodigoCliente.Text
                Dim AnoEconomico As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual
                ' NOVO asks for a fresh receipt. Any other value is taken as an existing receipt
                ' code, and only the customer and amounts are reloaded.
                Select Case UCase(rodapeCodigoRecibo.Text)
                    Case "NOVO"
                        Dim ResultadoADDINCIAL As String

                        ResultadoADDINCIAL = rec.ADD_INICIALIZADO(Codigo_do_Cliente, NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa, _
                                                                  CaixaNovo, AnoEconomico, EU2.USER_NAME, _
                                                                  EU2.USER_NAME, Valor_constante_100)
                        ' The returned code replaces NOVO in the field, even when it is empty.
                        ' Every later step keys on this field: detail lines, summary, discount,
                        ' confirmation and cancellation.
                        rodapeCodigoRecibo.Text = ResultadoADDINCIAL
                        If ResultadoADDINCIAL.Length > 0 Then
                            ' VAZIO adds no detail line. A code of 0 adds a line for the default
                            ' sale. Any other code adds a line for that specific sale.
                            Select Case UCase(rodapeCodigoVenda.Text)
                                Case "VAZIO"

                                Case Else
                                    If UCase(rodapeCodigoVenda.Text) <> "0" Then
                                        ADICIONAR_ITEM_UNICO_DO_PAGAMENTO(rodapeCodigoVenda.Text, UCase(rodapeTipoActividade.Text))
                                    Else
                                        ADICIONAR_ITEM_UNICO_DO_PAGAMENTO_PARA_VENDA_PADRAO(UCase(rodapeTipoActividade.Text))
                                    End If
                            End Select
                        Else
                            MessageBox.Show("Falha ao adicionar!")

                        End If
                        ' This runs after the detail line is inserted so that the summary includes
                        ' it. It also runs when creation failed, in which case the summary is
                        ' asked for an empty receipt code.
                        CARREGAR_DADOS_DO_CLIENTE()
                        BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()
                    Case Else
                        CARREGAR_DADOS_DO_CLIENTE()
                        BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()
                End Select
            Case Else

                MessageBox.Show("A actividade é incorrecta. deve ser: VENDA ou PS")

        End Select
    End Sub
    ''' <summary>
    ''' Recomputes the debt, discount, amount due and residual from the percentage in
    ''' comboPercentagem, using the summary object in Taxa mode. The formatted text goes to the
    ''' visible labels and the raw numbers go to the rodape fields.
    ''' </summary>
    Private Sub BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()
        Dim t As Double = 0
        ' The percent sign is stripped first, so 50% becomes 50. Empty or non-numeric text leaves
        ' the percentage at 0 and still asks the summary for a result.
        If IsNumeric(comboPercentagem.Text.Replace("%", "")) Then
            t = comboPercentagem.Text.Replace("%", "")
        End If
        Dim ForaDoEstado As New Lanrobex.ReciboEmitidoDetalheResumo(dalbenia.String_de_Conexao, rodapeCodigoRecibo.Text, t, "Taxa")
        legendaValorTotal.Text = ForaDoEstado.Valor_da_Divida.ToString("#,###.00, KZ")
        legendaDescontoTotal.Text = ForaDoEstado.Valor_desconto.ToString("#,###.00, KZ")
        legendaValorLiquido.Text = ForaDoEstado.Valor_a_pagar.ToString("#,###.00, KZ")
        legendaValorLiquido2.Text = ForaDoEstado.Valor_a_pagar.ToString("#,###.00, KZ")
        legendaValorResidual.Text = ForaDoEstado.Valor_Residual.ToString("#,###.00, KZ")

        ' These assignments convert Double to String using the current culture. SELECCIONAR_FORMA,
        ' DIGITAR_VALOR and confirmation parse them back with that same culture.
        rodapeValorKilapi.Text = ForaDoEstado.Valor_da_Divida
        rodapeTaxa.Text = ForaDoEstado.Taxa_da_parcela
        rodapeValorDaParcela.Text = ForaDoEstado.Valor_da_parcela
        rodapeDesconto.Text = ForaDoEstado.Valor_desconto
        rodapeValorApagar.Text = ForaDoEstado.Valor_a_pagar
        rodapeValorResidual.Text = ForaDoEstado.Valor_Residual
        ' Re-runs the payment-method logic so that the delivered amount, cash/bank split and
        ' change follow the new amount due.
        SELECCIONAR_FORMA()
    End Sub
    ''' <summary>
    ''' Same recalculation as BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA, but in Valor mode: the summary
    ''' receives an explicit amount. DIGITAR_VALOR has already checked that this amount is above 0
    ''' and no more than the debt.
    ''' </summary>
    Private Sub BUSCAR_E_DETALHAR_A_DIVIDA_POR_valor(ByVal Valor_a_pagar_deesta_vez50 As Double)
        Dim ForaDoEstado As New Lanrobex.ReciboEmitidoDetalheResumo(dalbenia.String_de_Conexao, rodapeCodigoRecibo.Text, Valor_a_pagar_deesta_vez50, "Valor")
        rodapeCodigoMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        ' Labels here are formatted through COLOCAR_NO_FORMATO_CLIENTE with the current currency
        ' code instead of a fixed numeric pattern.
        legendaValorTotal.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ForaDoEstado.Valor_da_Divida, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
        legendaDescontoTotal.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ForaDoEstado.Valor_desconto, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
        legendaValorLiquido.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ForaDoEstado.Valor_a_pagar, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
        legendaValorLiquido2.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ForaDoEstado.Valor_a_pagar, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)

        legendaValorResidual.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(ForaDoEstado.Valor_Residual, True, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
        ' Writes back the percentage the summary derived from the typed amount, followed by a
        ' percent sign, so the combo matches the figures shown.
        comboPercentagem.Text = ForaDoEstado.Taxa_da_parcela & "%"
        rodapeValorKilapi.Text = ForaDoEstado.Valor_da_Divida
        rodapeTaxa.Text = ForaDoEstado.Taxa_da_parcela
        rodapeValorDaParcela.Text = ForaDoEstado.Valor_da_parcela
        rodapeDesconto.Text = ForaDoEstado.Valor_desconto
        rodapeValorApagar.Text = ForaDoEstado.Valor_a_pagar
        rodapeValorResidual.Text = ForaDoEstado.Valor_Residual
        Dim Numero_total_de_fact As Integer
        Dim ValorKwanzaTotal As Double = 0
        Dim ValorImposto As Double = 0
        Numero_total_de_fact = 1
        ' Refreshes the payment-method fields against the new amount due.
        SELECCIONAR_FORMA()
    End Sub
    ''' <summary>
    ''' Fills the combo with the designation of each method that LISTAR_TODAS_FORMAS(True) returns.
    ''' SELECCIONAR_FORMA and CALCULAR_VALOR_ENTREGUE look methods up again by this text, so the
    ''' displayed designation acts as the key.
    ''' </summary>
    Private Sub LISTAR_FORMA_DE_PAGAMENTO()
        Dim ListaDasFormas As New List(Of Lanrobex.FormasDePagamentoBD)
        ListaDasFormas = fpm.LISTAR_TODAS_FORMAS(True)
        ComboFormaDePagamento.Items.Clear()
        For Each ff As Lanrobex.FormasDePagamentoBD In ListaDasFormas
            ComboFormaDePagamento.Items.Add(ff.Designacao)
        Next

    End Sub
    ''' <summary>
    ''' Derives the payment fields from the chosen method and rodapeValorApagar. For a single method
    ''' the delivered amount is set equal to the amount due. For Múltiplas Formas nothing is
    ''' delivered and every field reads Múltiplas.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()
        Dim FORMA_EKULESKA As String = ComboFormaDePagamento.Text
        ' Blank text or a single space falls back to Numerário for the lookup. The branch test
        ' below still uses the raw combo text.
        If ComboFormaDePagamento.Text = "" Or ComboFormaDePagamento.Text = " " Then
            FORMA_EKULESKA = "Numerário"
        End If
        If ComboFormaDePagamento.Text <> "Múltiplas Formas" Then
            Dim SUPER_FORMA As New Lanrobex.FormasDePagamentoBD(dalbenia.String_de_Conexao)
            SUPER_FORMA = fpm.BUSCAR_UMA_FORMA(FORMA_EKULESKA)

            rodapeFormasDePagamento.Text = SUPER_FORMA.Designacao
            rodapeContaFormaPagamento.Text = SUPER_FORMA.ContaRelacionada

            ' Parsed with the current culture; an empty or non-numeric field throws here.
            Dim obrigacao As Double = rodapeValorApagar.Text
            Dim credito As Double = obrigacao

            rodapeCodigoForma.Text = SUPER_FORMA.CodigoAGT
            rodapeValorEntregue.Text = credito
            Dim mod_de_pgmto As New Lanrobex.FormaDePgmtDaFacturaresumo
            ' The converter returns a text description plus the caixa and banco values.
            ' Confirmation later reads all three from the rodape fields.
            mod_de_pgmto = Lanrobex.ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(SUPER_FORMA.Designacao, SUPER_FORMA.CodigoAGT, SUPER_FORMA.ContaRelacionada, obrigacao)
            ' This overwrites the designation written just above. Confirmation sends this
            ' converter text as the forms of payment.
            rodapeFormasDePagamento.Text = mod_de_pgmto.Texto
            rodapeValorCaixa.Text = mod_de_pgmto.Valor_Caixa
            rodapeValorBanco.Text = mod_de_pgmto.Valor_Banco
            ' credito was copied from obrigacao, so in this branch the change is 0 and the label
            ' turns blue.
            Dim troco As Double = credito - obrigacao
            rodapeTroco.Text = troco
            If troco = 0 Then
                legendaValorLiquido2.ForeColor = Color.Blue
            Else
                legendaValorLiquido2.ForeColor = Color.Red
            End If
        Else
            rodapeFormasDePagamento.Text = "Múltiplas"
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoForma.Text = "Múltiplas"
            rodapeValorEntregue.Text = "0"
            ' Nothing is counted as delivered. For example, an amount due of 12 000 gives a change
            ' of -12 000, shown in red, and confirmation refuses it because the change is not 0.
            Dim troco As Double = 0 - CDbl(rodapeValorApagar.Text)
            rodapeTroco.Text = troco
            If troco = 0 Then
                legendaValorLiquido2.ForeColor = Color.Blue
            Else
                legendaValorLiquido2.ForeColor = Color.Red
            End If
        End If
    End Sub
    ''' <summary>
    ''' Repeats the single-method branch of SELECCIONAR_FORMA. It returns immediately for Múltiplas
    ''' Formas, and when the combo is empty it only writes Vazio. TabelaPagamentos_CellValidated
    ''' calls it.
    ''' </summary>
    Private Sub CALCULAR_VALOR_ENTREGUE()
        If ComboFormaDePagamento.Text = "Múltiplas Formas" Then
            Exit Sub
        End If
        Dim ippp As New Torvalor.LicencaControladorACC

        If ComboFormaDePagamento.Text <> "" Then
            Dim FormaActual As New Lanrobex.FormasDePagamentoBD(dalbenia.String_de_Conexao)
            Dim FORMA_DE_PAGAMENTO As String = ComboFormaDePagamento.Text
            ' The empty case was already excluded by the outer test, so only a single space
            ' reaches the Numerário fallback here.
            If ComboFormaDePagamento.Text = "" Or ComboFormaDePagamento.Text = " " Then
                FORMA_DE_PAGAMENTO = "Numerário"
            End If
            FormaActual = fpm.BUSCAR_UMA_FORMA(FORMA_DE_PAGAMENTO)
            rodapeFormasDePagamento.Text = FormaActual.Designacao
            rodapeContaFormaPagamento.Text = FormaActual.ContaRelacionada

            Dim obrigacao As Double = rodapeValorApagar.Text
            Dim credito As Double = obrigacao

            rodapeCodigoForma.Text = FormaActual.CodigoAGT
            rodapeValorEntregue.Text = credito
            Dim mod_de_pgmto As New Lanrobex.FormaDePgmtDaFacturaresumo
            mod_de_pgmto = Lanrobex.ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(FormaActual.Designacao, FormaActual.CodigoAGT, FormaActual.ContaRelacionada, obrigacao)
            rodapeFormasDePagamento.Text = mod_de_pgmto.Texto
            rodapeValorCaixa.Text = mod_de_pgmto.Valor_Caixa
            rodapeValorBanco.Text = mod_de_pgmto.Valor_Banco
            Dim troco As Double = credito - obrigacao
            rodapeTroco.Text = troco
            If troco = 0 Then
                legendaValorLiquido2.ForeColor = Color.Blue
            Else
                legendaValorLiquido2.ForeColor = Color.Red
            End If
        Else
            rodapeFormasDePagamento.Text = "Vazio"
        End If
    End Sub
    Private Sub CONTROLAR_TAMANHO_DA_TABELA()

    End Sub
    ''' <summary>
    ''' Inserts one receipt detail line covering the whole pending balance of one sale. The sale is
    ''' read from the source that matches the activity, and the line is linked to the entry id found
    ''' for that sale.
    ''' </summary>
    Private Sub ADICIONAR_ITEM_UNICO_DO_PAGAMENTO(ByVal Id_Venda50 As String, ByVal Actividade50 As String)
        Select Case UCase(Actividade50)
            Case "VENDA", "PS"
                Dim Id_Entrada As String
                Dim Valor_pendente As Double
                Dim ValorDeImposto As Double
                Dim data_da_venda As Date
                Dim cod_venda As String
                Dim tipo_documento As String
                Dim num_fact_agt As String
                Dim ValorOriginalAPagar As Double
                Dim ValorPagoHoje As Double
                Dim ValorDaTaxaPaga As Double
                Dim ValorDivida As Double
                Dim Valor_iva As Double
                Dim ValorResidual As Double
                Dim Total_imposto As Double
                Dim Valor_desconto As Double
                Dim tipo_PGMTO As String
                Dim Contribuinte As String
                Dim Nome_dao_Cliente As String
                Dim NomeEmpresa As String
                Dim Id_Forma_PGMTO As String
                Dim DataDaVenda As Date
                Dim Data_de_Manutencao As Date
                Dim NumeroDaVenda As String
                Dim Id_Cliente As String
                Dim Codigo_Recibo As String
                Dim Tiipo_de_transac As String
                Dim Actividade As String
                Dim Quantas_fact_em_falta As Integer
                If Id_Venda50 <> "vazio" Then
                    ' The entry id found for this sale is passed both to the instalment count and
                    ' to ADD1.
                    Id_Entrada = kd.BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23(Id_Venda50)
                    ' PS sales are read through VendaServicoMecanico013REAL, and their pending
                    ' amount is ValorAindaPorPagar. Every other activity reads through
                    ' VendaCompartilhada, using Valor_Residual.
                    If UCase(rodapeTipoActividade.Text) <> "PS" Then
                        Dim VENDA11 As New Lanrobex.VendaCompartilhada(dalbenia.String_de_Conexao, UCase(Actividade50))
                        Dim VENDA1 As New Lanrobex.Venda(dalbenia.String_de_Conexao)
                        VENDA1 = VENDA11.BUSCAR_UMA_VENDA_OU_UMA_PS(Id_Venda50)
                        Valor_pendente = VENDA1.Valor_Residual
                        ValorDeImposto = VENDA1.Valor_Total_IVA
                        data_da_venda = VENDA1.DataVenda
                        cod_venda = VENDA1.Codigo_Venda
                        tipo_documento = VENDA1.Tipo_de_documento
                        num_fact_agt = VENDA1.NumeroDaFacturaAGT
                    Else
                        Dim Eh_Teste As Boolean = False
                        Dim VENDA11 As New Lanrobex.VendaServicoMecanico013REAL(dalbenia.String_de_Conexao, Eh_Teste)
                        Dim VENDA1 As New Lanrobex.VendaServicoMecanico013REAL(dalbenia.String_de_Conexao, False)
                        VENDA1 = VENDA11.BUSCAR_UMA_VENDA1(Id_Venda50)
                        Valor_pendente = VENDA1.ValorAindaPorPagar
                        ValorDeImposto = VENDA1.Valor_Total_IVA
                        data_da_venda = VENDA1.DataVenda
                        cod_venda = VENDA1.Codigo_Venda
                        tipo_documento = VENDA1.CodigoTipoDocumento
                        num_fact_agt = VENDA1.CodigoVendaAGT
                    End If
                    ' The whole pending amount becomes both the original and the paid-today value,
                    ' with residual and discount 0. For example, 50 000 pending gives a line of 50
                    ' 000 original, 50 000 paid and 0 residual. Later partial amounts come from
                    ' the summary object, not from this line.
                    ValorOriginalAPagar = Valor_pendente
                    ValorPagoHoje = Valor_pendente
                    ValorDaTaxaPaga = 0
                    ValorDivida = ValorPagoHoje
                    Valor_iva = 0
                    ValorResidual = 0
                    Total_imposto = ValorDeImposto
                    Valor_desconto = 0
                    ' These Vazio texts and the empty payment id are placeholders stored with the
                    ' line at creation.
                    tipo_PGMTO = "Vazio"
                    Contribuinte = "Vazio"
                    Nome_dao_Cliente = "Vazio"
                    NomeEmpresa = "Vazio"
                    Id_Forma_PGMTO = ""
                    DataDaVenda = data_da_venda
                    Data_de_Manutencao = Now
                    NumeroDaVenda = cod_venda
                    Id_Cliente = "Vazio"
                    Codigo_Recibo = rodapeCodigoRecibo.Text
                    Tipo_DOCUMENTO = tipo_documento
                    Tiipo_de_transac = rodapeTipoActividade.Text
                    Actividade = "AO"
                    ' The count returned for this entry is stored as the line's instalment number.
                    Quantas_fact_em_falta = kp.Quantas_prestacoe_ja_foram_pagas(Id_Entrada)

                    Dim numero_da_fact_de_compra As String
                    numero_da_fact_de_compra = zzz.ADD1(Codigo_Recibo, Tiipo_de_transac, num_fact_agt, _
                                                        Id_Cliente, DataDaVenda, _
                                                        Id_Forma_PGMTO, Valor_iva, ValorOriginalAPagar, ValorPagoHoje, _
                                                        ValorResidual, _
                                                        tipo_PGMTO, Actividade, Nome_dao_Cliente, _
                                                        Valor_desconto, Total_imposto, _
                                                        Contribuinte, NomeEmpresa, Data_de_Manutencao, NumeroDaVenda, Quantas_fact_em_falta, Id_Entrada)
                    ' A returned number longer than one character counts as success. An empty or
                    ' one-character result shows the failure message.
                    If numero_da_fact_de_compra.Length > 1 Then

                    Else
                        MessageBox.Show("Falha ao adicionar!")
                    End If
                End If


            ' INICIALIZAR already restricted the activity to VENDA or PS, so this branch is not
            ' reached from there.
            Case Else

                MessageBox.Show("Não definiu a actividade: VENDA ou PS")
        End Select
    End Sub
    ''' <summary>
    ''' Variant for the default sale. The sale id and entry id are both fixed at 0, the sale is
    ''' always read through VendaCompartilhada (even for PS), and the instalment number is fixed at
    ''' 1. Amounts follow the same rule: the full pending value is paid and the residual is 0.
    ''' </summary>
    Private Sub ADICIONAR_ITEM_UNICO_DO_PAGAMENTO_PARA_VENDA_PADRAO(ByVal Actividade50 As String)
        Select Case UCase(Actividade50)
            Case "VENDA", "PS"
                Dim Id_Venda As String
                Dim Id_Entrada As String
                Dim Valor_pendente As Double
                Dim ValorDeImposto As Double
                Dim data_da_venda As Date
                Dim cod_venda As String
                Dim tipo_documento As String
                Dim num_fact_agt As String
                Dim ValorOriginalAPagar As Double
                Dim ValorPagoHoje As Double
                Dim ValorDaTaxaPaga As Double
                Dim ValorDivida As Double
                Dim Valor_iva As Double
                Dim ValorResidual As Double
                Dim Total_imposto As Double
                Dim Valor_desconto As Double
                Dim tipo_PGMTO As String
                Dim Contribuinte As String
                Dim Nome_dao_Cliente As String
                Dim NomeEmpresa As String
                Dim Id_Forma_PGMTO As String
                Dim DataDaVenda As Date
                Dim Data_de_Manutencao As Date
                Dim NumeroDaVenda As String
                Dim Id_Cliente As String
                Dim Codigo_Recibo As String
                Dim Tiipo_de_transac As String
                Dim Actividade As String
                Dim Quantas_fact_em_falta As Integer
                Id_Venda = "0"
                Id_Entrada = "0"
                Dim Venda_Actual As New Lanrobex.VendaCompartilhada(dalbenia.String_de_Conexao, UCase(Actividade50))
                Dim Venda_Transient As New Lanrobex.Venda(dalbenia.String_de_Conexao)
                Venda_Transient = Venda_Actual.BUSCAR_UMA_VENDA_OU_UMA_PS(Id_Venda)
                Valor_pendente = Venda_Transient.Valor_Residual
                ValorDeImposto = Venda_Transient.Valor_Total_IVA
                data_da_venda = Venda_Transient.DataVenda
                cod_venda = Venda_Transient.Codigo_Venda
                tipo_documento = Venda_Transient.Tipo_de_documento
                num_fact_agt = Venda_Transient.NumeroDaFacturaAGT

                ValorOriginalAPagar = Valor_pendente
                ValorPagoHoje = Valor_pendente
                ValorDaTaxaPaga = 0
                ValorDivida = ValorPagoHoje
                Valor_iva = 0
                ValorResidual = 0
                Total_imposto = ValorDeImposto
                Valor_desconto = 0
                tipo_PGMTO = "Vazio"
                Contribuinte = "Vazio"
                Nome_dao_Cliente = "Vazio"
                NomeEmpresa = "Vazio"
                Id_Forma_PGMTO = ""
                DataDaVenda = data_da_venda
                Data_de_Manutencao = Now
                NumeroDaVenda = cod_venda
                Id_Cliente = "Vazio"
                Codigo_Recibo = rodapeCodigoRecibo.Text
                Tipo_DOCUMENTO = tipo_documento
                Tiipo_de_transac = rodapeTipoActividade.Text
                Actividade = "AO"
                Quantas_fact_em_falta = 1
                Dim numero_da_fact_de_compra As String
                numero_da_fact_de_compra = zzz.ADD1(Codigo_Recibo, Tiipo_de_transac, num_fact_agt, _
                                                    Id_Cliente, DataDaVenda, _
                                                    Id_Forma_PGMTO, Valor_iva, ValorOriginalAPagar, ValorPagoHoje, _
                                                    ValorResidual, _
                                                    tipo_PGMTO, Actividade, Nome_dao_Cliente, _
                                                    Valor_desconto, Total_imposto, _
                                                    Contribuinte, NomeEmpresa, Data_de_Manutencao, NumeroDaVenda, Quantas_fact_em_falta, Id_Entrada)
                If numero_da_fact_de_compra.Length > 1 Then

                Else
                    MessageBox.Show("Falha ao adicionar!")
                End If

            Case Else

                MessageBox.Show("Não definiu a actividade: VENDA ou PS")
        End Select
    End Sub
    ''' <summary>
    ''' Loads the customer whose code is in rodapeCodigoCliente. The name goes to the visible label,
    ''' while the name, NIF and phones go to rodape fields that confirmation passes to ACTUALIZAR11.
    ''' </summary>
    Private Sub CARREGAR_DADOS_DO_CLIENTE()
        Dim cli1 As New Lanrobex.Cliente(dalbenia.String_de_Conexao, "Cliente")
        Dim cli2 As New Lanrobex.Cliente(dalbenia.String_de_Conexao, "Cliente")
        cli2 = cli1.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", rodapeCodigoCliente.Text)
        legendaNome.Text = cli2.Nome_Cliente
        rodapeNome.Text = cli2.Nome_Cliente
        rodapeNIF.Text = cli2.Contribuinte
        rodapeTelefone.Text = cli2.Telefones_Todos

    End Sub
    ''' <summary>
    ''' Builds the line detail with dvdv.CRIAR1 and then registers the document with
    ''' gtgt.ADICIONAR_DOCUMENTO1. It returns that call's response, which the caller uses as the
    ''' receipt's document number. Year and month come from the system clock, not from the
    ''' fiscal-year field.
    ''' </summary>
    Private Function REGISTAR_DOCUMENTO_NA_AGT1(ByVal Codigo_Recibo50 As String, _
                                               ByVal Valor_Total_100_Imposto50 As Double, ByVal Valor_Imposto80 As Double, _
                                               ByVal Valor_Debito80 As Double, ByVal Valor_Credito80 As Double, ByVal Formas_de_Pagamento50 As String, _
                                               ByVal CodigoMoeda50 As String, ByVal TaxaMoeda50 As Double) As String


        Dim Ano As Integer
        Dim TipoDeDocumento As String
        Dim Serie As String
        Dim DataDoSistema As Date = Now.Date

        Dim DataDoTempoDoSistema As Date = Now
        ' One timestamp in SAFT format is built once here and passed to both the detail and the
        ' document, so the two carry the same time.
        Dim DataDoTempoDoSistemaNoFormatoSAFT As String = Lanrobex.ConversaoPARAELIMINAR.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        Dim Desconto As String = rodapeDesconto.Text

        Dim CodigoCliente As String = rodapeCodigoCliente.Text


        Ano = DataDoSistema.Year

        Dim Mes As Integer = Now.Month
        Dim CodigoDeOrigem As String = ""
        Dim DataDocumentoDeOrigemReferenciado As Date = Now.Date

        TipoDeDocumento = rodapeCodigoTipoDocumento.Text
        Serie = rodapeCodigoSerie.Text
        Dim Descricao As String = "Sem descrição"
        ' Status N, the fixed motive and origin P are constant for every registration made from
        ' this form.
        Dim Status_Da_Fact As String = "N"
        Dim Motivo As String = "Registo inicial do recibo"
        Dim Origem_do_Pagameto As String = "P"
        Dim DetalhesDelinha As Lanrobex.DetalheDetalhado
        DetalhesDelinha = dvdv.CRIAR1(Codigo_Recibo50, Formas_de_Pagamento50, DataDoSistema, Status_Da_Fact, _
                                      DataDoTempoDoSistemaNoFormatoSAFT, Motivo, Valor_Imposto80, _
                                      Valor_Total_100_Imposto50, EU2.USER_NAME, Origem_do_Pagameto, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu)
        Dim Resposta_da_factAtrazo As String
        ' As called from ACTUALIZAR_CONFIRMAND, tax and debit arrive as 0 and credit equals the
        ' amount due. For example, paying 30 000 registers debit 0 and credit 30 000 in the form's
        ' currency and rounded rate.
        Resposta_da_factAtrazo = gtgt.ADICIONAR_DOCUMENTO1(Ano, Serie, DataDoTempoDoSistemaNoFormatoSAFT, Mes, CodigoDeOrigem, DataDoSistema, _
                                                          DataDoTempoDoSistema, TipoDeDocumento, Descricao, CodigoCliente, Valor_Debito80, Valor_Credito80, Origem_do_Pagameto, DetalhesDelinha, _
                                                          EU2.USER_NAME, EU2.USER_NAME, CodigoMoeda50, TaxaMoeda50)
        Return Resposta_da_factAtrazo
    End Function
    ''' <summary>
    ''' Confirmation runs only when the change is exactly 0. The order is: tax registration, AGT
    ''' origin code, receipt update, customer movement, line update, then print and close. The
    ''' line update runs whatever ACTUALIZAR11 returns; the movement, printing and closing wait
    ''' for its success.
    ''' </summary>
    Private Sub ACTUALIZAR_CONFIRMAND()
        ' Only a change of exactly 0 proceeds. Any other value, positive or negative, falls to the
        ' message branch at the end.
        Dim Troco As Double = rodapeTroco.Text
        If Troco = 0 Then
            Dim obrigacao As Double = rodapeValorApagar.Text
            ' The caixa and banco values come from the converter run in SELECCIONAR_FORMA.
            Dim valor_que_esta_sendo_entregue As Double = rodapeValorCaixa.Text
            Dim valor_bancario_que_esta_sendo_entregue As Double = rodapeValorBanco.Text
            Dim credito_residual As Double = 0
            Dim user As String = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
            Dim residual As Double = 0
            Dim SUPER_CREDITO As Double = obrigacao
            Dim DATA_EMISSAO As Date = Now
            Dim ano As Integer = rodapeanoFiscal.Text
            Dim Desconto_total As Double = rodapeDesconto.Text
            Dim Codigo_Venda As String = rodapeCodigoVenda.Text
            Dim SUPER_FORMA As String = rodapeFormasDePagamento.Text
            Dim Codigo_Recibo As String = rodapeCodigoRecibo.Text
            Dim Codigo_Cliente As String = rodapeCodigoCliente.Text
            Dim Data_de_manutencao As Date = Now
            Dim Formas_de_Pagamento As String = rodapeFormasDePagamento.Text
            Dim codigo_moeda1 As String = rodapeCodigoMoeda.Text
            ' The exchange rate is rounded to 4 decimals, and the same rounded value is used for
            ' the AGT registration and for ACTUALIZAR11.
            Dim taxa_moeda2 As Double = Lanrobex.ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(CDbl(rodapeTaxaCambio.Text), 4)
            ' nova_data_lima is a fixed cutoff. Only receipts whose emission date is later than it
            ' are registered with AGT or get the line update below.
            Dim nova_data_lima As Date = #10/31/2025#
            ' The label text must parse as a date in the current culture, or confirmation throws
            ' before anything is saved.
            Dim nova_data_em As Date = legendaDataEmissaoFactura.Text
            ' Default document number when no AGT registration applies. For example, series A and
            ' receipt 15 give RE A/15.
            Dim fact As String = "RE " & rodapeCodigoSerie.Text & "/" & Codigo_Recibo
            ' A number registered on an earlier attempt is reused, so retrying after ACTUALIZAR11
            ' fails does not register the receipt a second time.
            If Documento_AGT_registado <> "" Then
                fact = Documento_AGT_registado
            ElseIf DateTime.Compare(nova_data_em, nova_data_lima) > 0 Then
                fact = REGISTAR_DOCUMENTO_NA_AGT1(Codigo_Recibo, obrigacao, credito_residual, residual, SUPER_CREDITO, Formas_de_Pagamento, codigo_moeda1, taxa_moeda2)
                Documento_AGT_registado = fact
            End If

            Dim Designacao_do_cliente As String = rodapeNome.Text
            Dim NIF_Cliente As String = rodapeNIF.Text
            Dim telele23 As String = rodapeTelefone.Text
            rec.ACTUALIZAR_CODIGO_DOCUMENTO_DE_ORIGEM_AGT(Codigo_Recibo, rodapeCodigoVendaAGT.Text)
            ' A residual above 0 means part of the sale stays open. This flag goes to ACTUALIZAR11
            ' and also gates the AGT line update.
            Dim Existe_factura_por_referenciar_na_AGT As Boolean = CDbl(rodapeValorResidual.Text) > 0
            Dim obrigacao11 As Double = obrigacao
            Dim Tipo_de_actividade As String = rodapeTipoActividade.Text
            Dim user_id80 As String = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
            Dim sucesso As Boolean
            ' fact is passed twice, once as the document number and once as a reference. rec and
            ' ACTUALIZAR11 both key the update on Codigo_Recibo.
            sucesso = rec.ACTUALIZAR11(Codigo_Recibo, fact, Tipo_de_actividade, Codigo_Cliente, user, user_id80, fact, obrigacao, _
                                       valor_que_esta_sendo_entregue, valor_bancario_que_esta_sendo_entregue, Desconto_total, Formas_de_Pagamento, _
                                       Codigo_Cliente, user, Designacao_do_cliente, NIF_Cliente, telele23, Existe_factura_por_referenciar_na_AGT, obrigacao11, _
                                       NAVEGANDO.NÓS_GOSTAMOS.DE_TESOURARIA.B1_Todo_Pagamento_sera_lancada_na_tesouraria, EU2.USER_NAME, EU2.USER_NAME, codigo_moeda1, taxa_moeda2)

            Dim Descricao As String = "Emissão de Recibo de Pagamento"
            Dim movimento_financeiro_da_divida As Lanrobex.MovimentoDoCliente
            movimento_financeiro_da_divida = New Lanrobex.MovimentoDoCliente(dalbenia.String_de_Conexao, "tb01Clientes")
            Dim Desconto_total80 As Double = 0
            Dim Resultado_do_movimento As String
            If sucesso = True Then
                ' The customer movement uses type RE, the document number and the full amount due,
                ' with a discount fixed at 0 whatever rodapeDesconto holds.
                Resultado_do_movimento = movimento_financeiro_da_divida.CRIAR_MOVIMENTO_FINANCEIRO_DO_CLIENTE88880(dalbenia.String_de_Conexao, Codigo_Cliente, Descricao, "RE", fact, obrigacao, Desconto_total80, EU2.USER_NAME)
            End If

            ' The line update needs both an open residual and an emission date after the cutoff.
            ' It runs whether or not ACTUALIZAR11 succeeded.
            If Existe_factura_por_referenciar_na_AGT = True AndAlso DateTime.Compare(nova_data_em, nova_data_lima) > 0 Then
                Dim sucesso_linha As Boolean = gtgt.ACTUALIZAR_LINHA_DO_DOCUMENTO(Codigo_Recibo, fact, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu)
                If sucesso_linha = True Then

                Else
                    Dim Msm As String = "O valor a creditar não foi actualizado!"
                    MessageBox.Show(Msm, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
            If sucesso = True Then


                Dim Tammm As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_RE
                Dim Modeloo As String = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_RE
                Dim TESTANDO As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
                ' One print run of one copy. The report is keyed by the receipt code, not by the
                ' AGT document number.
                Dim VezesParaImprimir As String = 1
                Dim numero_de_copias As Integer = 1
                Dim NumProforma As String = rodapeCodigoRecibo.Text
                Call ModuloRelaritoRECIBO.CARREGAR_RECIBO(NumProforma, Tammm, Modeloo, VezesParaImprimir, numero_de_copias, TESTANDO)

                ' The form closes only after printing. On failure it stays open with its state
                ' intact, so the user can confirm again.
                Me.Close()
            Else
                Dim Mensagem As String
                Mensagem = "Falha ao Concluir o registo do recibo!"
                MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Else
            Dim obrigacao11 As Double
            obrigacao11 = rodapeValorApagar.Text
            Dim Mensagem As String
            Dim Mensagem1, Mensagem2, Mensagem3, Mensagem4 As String
            Mensagem1 = "O Valor entregue não corresponde ao valor à pagar!" & vbNewLine
            ' Spaces in the formatted number are replaced by dots. For an amount due of 10 000
            ' with change -10 000, the second line shows 10 000 due and the third shows 10 000
            ' missing.
            Mensagem2 = "O valor à pagar é: " & obrigacao11.ToString("#,###.00").Replace(" ", ".") & "Kz" & vbNewLine
            Mensagem3 = "Portanto, faltam " & (-Troco).ToString("#,###.00").Replace(" ", ".") & " Kz" & vbNewLine
            If Troco > 0 Then
                ' A positive change replaces the missing-amount line with the excess that was
                ' entered.
                Mensagem3 = "Portanto, informou " & Troco.ToString("#,###.00").Replace(" ", ".") & " Kz" & " à mais" & vbNewLine
            End If
            Mensagem4 = vbNewLine & "Observação:" & vbNewLine & "Nas formas de pagamento, a soma dos valores deve ser igual à " & obrigacao11.ToString("#,###.00").Replace(" ", ".") & "Kz"
            Mensagem = Mensagem1 & Mensagem2 & Mensagem3 & Mensagem4
            MessageBox.Show(Mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub
    ''' <summary>
    ''' Asks for a discount amount and applies it to the receipt through zzz. If it succeeds, the
    ''' amounts are recomputed from the current percentage.
    ''' </summary>
    Private Sub EFECTUAR_DESCONTO()
        Dim Id_Pagamento As String = rodapeCodigoRecibo.Text
        ' Dots are stripped before validation, so 1.500 is read as 1500.
        Dim Valor_por_receber As String = InputBox("INFORME O VALOR A DESCONTAR", "JALNEVAN/Desconto da factura").Replace(".", "")
        If IsNumeric(Valor_por_receber) Then
            Dim Valor_por_receber_convertido As Double = Valor_por_receber
            Dim sucesso_normal As String
            Dim sucesso23 As String
            sucesso_normal = zzz.EFECTUAR_DESCONTO(Id_Pagamento, Valor_por_receber_convertido)
            ' The returned String is converted implicitly to Boolean here, so it must read True,
            ' False or a number; any other text throws.
            If sucesso_normal Then
                sucesso23 = "Desconto adicionado!"
                MessageBox.Show(sucesso23, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' Recomputing by percentage replaces any amount typed earlier through
                ' DIGITAR_VALOR.
                Me.BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()
            Else
                MessageBox.Show("Falha ao tentar excluir!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            Dim invalido As String
            invalido = "Valor inválido!"
            MessageBox.Show(invalido, "JALNEVAN/Validação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    Private Sub TabelaPagamentos_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Recomputes the delivered amount after a payments-grid cell is validated.
        CALCULAR_VALOR_ENTREGUE()
    End Sub

    Private Sub FrmReciboPagamento23_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' The order matters. The list must exist before the default method is selected by text,
        ' and INICIALIZAR runs last so that its SELECCIONAR_FORMA calls see that default.
        LISTAR_FORMA_DE_PAGAMENTO()
        ComboFormaDePagamento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO
        Me.INICIALIZAR()
    End Sub

    Private Sub botaoConfirmarSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoConfirmarSo.Click
        ACTUALIZAR_CONFIRMAND()
    End Sub

    Private Sub botaoAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAnular.Click
        ' Deletes the receipt by its current code. On success the form closes; on failure it stays
        ' open with the receipt intact.
        Dim aa As Boolean = rec.APAGAR_MESMO(rodapeCodigoRecibo.Text)
        If aa Then
            MessageBox.Show("A EMISSÃO DO RECIBO FOI CANCELADA!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
        Else
            MessageBox.Show("Falha ao cancelar a operação!")
        End If
    End Sub
    ''' <summary>
    ''' Accepts a typed amount in the range above 0 up to the debt held in rodapeValorKilapi. For
    ''' example, with a debt of 20 000, 5 000 is accepted while 0 or 25 000 is rejected with the
    ''' allowed range.
    ''' </summary>
    Private Sub DIGITAR_VALOR()
        Dim Valor As String = InputBox("Por favor, digite o Valor:", "Definindo o valor manualmente")
        If IsNumeric(Valor) = True Then
            Dim Dividido, Valor_a_pagar_deesta_vez As Double
            Dividido = rodapeValorKilapi.Text
            Valor_a_pagar_deesta_vez = CDbl(Valor)
            If Valor_a_pagar_deesta_vez <= Dividido And Valor_a_pagar_deesta_vez > 0 Then
                BUSCAR_E_DETALHAR_A_DIVIDA_POR_valor(Valor_a_pagar_deesta_vez)
            Else
                Dim Mensagem1, Mensagem2 As String
                Mensagem1 = "O Valor Informado não deve ser nulo, nem maior que a dívidaé válido!" & vbNewLine
                Mensagem2 = "Informe um valor Entre [0 e " & Dividido.ToString("#,###.00").Replace(" ", ".") & " Kz" & "]"
                MessageBox.Show(Mensagem1 & Mensagem2, "JALNEVAN/Validação de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("O Valor Informado não é válido!", "JALNEVAN/Validação de dados", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub opcaoEfectuarDesconto_Click(sender As System.Object, e As System.EventArgs) Handles opcaoEfectuarDesconto.Click
        EFECTUAR_DESCONTO()
    End Sub

    Private Sub ComboFormaDePagamento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        SELECCIONAR_FORMA()
    End Sub

    Private Sub comboPercentagem_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboPercentagem.SelectedIndexChanged
        ' Each percentage change recomputes every amount from scratch in Taxa mode.
        BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()
    End Sub

    Private Sub botaoDefinirValor_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles botaoDefinirValor.LinkClicked
        ' Opens the prompt for a manual amount, which recomputes the amounts in Valor mode.
        DIGITAR_VALOR()
    End Sub
End Class
