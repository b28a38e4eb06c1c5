' Runs the payment step of a receipt form. It loads the receipt's invoice lines into Tabela and a
' debt summary into labels and footer controls. The user then picks one payment form, or
' "Múltiplas Formas" to split the amount across the TabelaPagamentos grid, and the change
' (rodapeTroco) is recomputed after each choice or grid edit. Confirming succeeds only when the
' change is exactly zero. It then registers the document, updates the receipt, records the client
' movement and prints the copies. The footer controls' Text values carry numbers and codes between
' the methods and are read back through VB's implicit Double conversion. Two fields keep the
' one-time steps from repeating when confirm is pressed again.
Imports PelvoBex.Lanrobex
Imports PelvoBex.LanrobexSQL

Imports PelvoBex.NAVEGANDO.NAVEGAR_NOS_SUBMENUS
Imports PelvoBex.NAVEGANDO
Imports Lanrobex
Imports PelvoBex.USER2
Imports Torvalor
Imports PelvoBex.NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS

Partial Public Class FrmReciboPagamentos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the code returned by REGISTAR_DOCUMENTO_NA_AGT1. ACTUALIZAR_CONFIRMAND registers the
    ''' document only while this is Nothing or empty, so a second confirm on the same form reuses
    ''' the first code instead of creating another document.
    ''' </summary>
    Private Codigo_da_serie_registada As String = Nothing
    ''' <summary>
    ''' Set to True once the client financial movement for this receipt has been created, so a
    ''' repeated confirm on the same form instance does not create the movement again.
    ''' </summary>
    Private Movimento_do_cliente_registado As Boolean = False

    ''' <summary>
    ''' Rebuilds the debt summary for an amount the user chose, asking ReciboEmitidoDetalheResumo in
    ''' "Valor" mode with the receipt code from rodapeCodigoRecibo. It fills the display labels and
    ''' the raw footers, then calls SELECCIONAR_FORMA so the payment footers follow the new amount
    ''' to pay.
    ''' </summary>
    Private Sub BUSCAR_E_DETALHAR_A_DIVIDA_POR_valor(Valor_a_pagar_deesta_vez50 As Double)
        Dim detalhecliente As New ReciboEmitidoDetalheResumo(dalbenia.String_de_Conexao, rodapeCodigoRecibo.Text, Valor_a_pagar_deesta_vez50, "Valor")

        ' Labels get formatted text for display, while the rodape footers below get the plain
        ' numbers, because SELECCIONAR_FORMA, CALCULAR_VALOR_ENTREGUE and ACTUALIZAR_CONFIRMAND
        ' convert those footers straight back to Double.
        legendaNumeroDeFacturas.Text = detalhecliente.Numero_de_facturas
        legendaValorTotal.Text = detalhecliente.Valor_da_Divida.ToString("#,###.00, KZ")
        legendaDescontoTotal.Text = detalhecliente.Valor_desconto.ToString("#,###.00, KZ")

        legendaValorLiquido.Text = detalhecliente.Valor_a_pagar.ToString("#,###.00, KZ")
        legendaValorLiquido2.Text = detalhecliente.Valor_a_pagar.ToString("#,###.00, KZ")

        legendaValorResidual.Text = detalhecliente.Valor_Residual.ToString("#,###.00, KZ")
        ' The rate is shown in the combo with a "%" suffix, and rodapeTaxa gets the bare number.
        comboPercentagem.Text = detalhecliente.Taxa_da_parcela & "%"

        rodapeValorKilapi.Text = detalhecliente.Valor_da_Divida
        rodapeTaxa.Text = detalhecliente.Taxa_da_parcela
        rodapeValorDaParcela.Text = detalhecliente.Valor_da_parcela
        rodapeDesconto.Text = detalhecliente.Valor_desconto
        ' rodapeValorApagar is the amount every later payment calculation compares against;
        ' leaving it empty or non-numeric makes the implicit Double conversions in
        ' SELECCIONAR_FORMA and ACTUALIZAR_CONFIRMAND throw.
        rodapeValorApagar.Text = detalhecliente.Valor_a_pagar
        rodapeValorResidual.Text = detalhecliente.Valor_Residual

        Dim INFO As String = "Nenhuma factura adicionada no recibo!"

        Dim Total_de_linhas_Adicionadas As Integer
        Dim Total_de_valor_que_pode_pagar As Double = 00.0

        Dim Resultado_do_calculo As Double = 00.0


        ' The message depends only on how many rows Tabela holds now, so Carregar_Tabela must have
        ' run first for the text to match the receipt.
        Total_de_linhas_Adicionadas = Tabela.Rows.Count


        ' With zero rows the default "no invoice added" text stays.
        If Total_de_linhas_Adicionadas > 0 Then
            ' With exactly one row the user may pay up to that invoice's total debt. For example,
            ' a debt of 5000 gives "…Pode pagar até 5000", because the Double is concatenated with
            ' its default formatting and no group separators.
            If Total_de_linhas_Adicionadas = 1 Then
                Total_de_valor_que_pode_pagar = detalhecliente.Valor_da_Divida
                INFO = "Existe uma factura para ser paga. Pode pagar até " & Total_de_valor_que_pode_pagar
            Else
                INFO = "Existe uma factura pa ser paga. Pode pagar 100% de todas facturas "
            End If
        End If

        ' Sets the information label before SELECCIONAR_FORMA runs; SELECCIONAR_FORMA does not
        ' touch this label.
        legendaInformacao.Text = INFO
        SELECCIONAR_FORMA()

    End Sub

    ''' <summary>
    ''' Reloads Tabela from the receipt lines stored under rodapeCodigoRecibo, capped at the
    ''' configured number of lines per document. It then recomputes the debt summary by rate.
    ''' </summary>
    Private Sub Carregar_Tabela()
        Dim Divida_a_Pagar As Double = 00.0
        Dim NDC As List(Of ReciboEmitidoDetalhe)
        Dim maxNumberOfLine As Integer

        NDC = New List(Of ReciboEmitidoDetalhe)
        ' The same configured count is also passed to dvdv.CRIAR1 and
        ' gtgt.ACTUALIZAR_LINHA_DO_DOCUMENTO elsewhere in this form.
        maxNumberOfLine = NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu
        NDC = zzz.LISTAR_ITENS(rodapeCodigoRecibo.Text, maxNumberOfLine)
        Dim iContador As Integer = 0

        ' Clearing first makes every reload replace the rows instead of appending duplicates after
        ' each add or after the invoice chooser closes.
        Tabela.Rows.Clear()
        For Each it As ReciboEmitidoDetalhe In NDC
            iContador += 1
            ' The running counter, passed with a length of 2, becomes the row's first column.
            Dim iProdutoRegGenero As String = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(iContador, 2)

            Dim Tipo_de_documento As String
            Dim Codigo_recibo_detalhe As String
            Dim Id_venda_origem As String
            Dim Data_de_entrada As String
            Dim Desconto_financeiro As String
            Dim Cae As String
            Dim CodigoTipoDocOrigem As String

            Dim Valor_da_divida1 As String

            Tipo_de_documento = it.CodigoDaVendaOuPS
            Codigo_recibo_detalhe = it.CodigoReciboDetalhe
            Id_venda_origem = it.IdInvoiceDeOrigemAGT

            ' Any plain space in the grouped number is replaced by a dot before the " AOA" suffix
            ' is added.
            Valor_da_divida1 = it.ValorDaDivida.ToString("#,###.00").Replace(" ", ".") & " AOA"
            Desconto_financeiro = it.DescontoFinanceiro.ToString("#,###.00").Replace(" ", ".") & " AOA"

            Data_de_entrada = it.DataDocOrigem
            Cae = it.CodigoCaeNata
            CodigoTipoDocOrigem = it.CodigoTipoDopcumento

            ' Zero or negative discounts are shown as the fixed text "0,00 KZ" instead of the
            ' formatted amount.
            If it.DescontoFinanceiro <= 0.0 Then
                Desconto_financeiro = "0,00 KZ"
            End If

            ' Column order matters to anything reading the grid by index: row number, origin
            ' invoice id, debt, origin date, CAE, receipt detail code, document type and financial
            ' discount.
            Tabela.Rows.Add(iProdutoRegGenero, Id_venda_origem, Valor_da_divida1, Data_de_entrada, Cae, Codigo_recibo_detalhe, Tipo_de_documento, Desconto_financeiro)
            Divida_a_Pagar = Divida_a_Pagar + it.ValorDaDivida
        Next

        ' Rows.Add can leave a row selected, so the selection is cleared after the load.
        Tabela.ClearSelection()
        BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()

        CONTROLAR_TAMANHO_DA_TABELA()
    End Sub

    ''' <summary>
    ''' Fills the payment-form combo and the multiple-payments grid from every form that
    ''' fpm.LISTAR_TODAS_FORMAS(True) returns.
    ''' </summary>
    Private Sub LISTAR_FORMA_DE_PAGAMENTO()
        Dim FSewm As New List(Of FormasDePagamentoBD)
        FSewm = fpm.LISTAR_TODAS_FORMAS(True)
        ComboFormaDePagamento.Items.Clear()
        ' The "Múltiplas Formas" entry is added first, ahead of the database forms.
        ' SELECCIONAR_FORMA and CALCULAR_VALOR_ENTREGUE match this exact text to switch to split
        ' payment.
        ComboFormaDePagamento.Items.Add("Múltiplas Formas")

        TabelaPagamentos.Rows.Clear()
        For Each it As FormasDePagamentoBD In FSewm
            ComboFormaDePagamento.Items.Add(it.Designacao)
            ' Forms whose code is "MF" are kept out of the split grid but still appear in the
            ' combo. Each grid row holds the code, the name, an empty amount cell for the user and
            ' the related account.
            If it.CodigoAGT <> "MF" Then
                TabelaPagamentos.Rows.Add(it.CodigoAGT, it.Designacao, "", it.ContaRelacionada)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Applies the combo's current choice to the footers. A single form takes the whole amount to
    ''' pay as delivered, so the change is zero. "Múltiplas Formas" shows the split panel and starts
    ''' with nothing delivered.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()

        Dim Forma_de_pgmt As String = ComboFormaDePagamento.Text
        ' An empty or single-space combo falls back to looking up "Numerário". The "Múltiplas
        ' Formas" test below still uses the raw combo text.
        If ComboFormaDePagamento.Text = "" Or ComboFormaDePagamento.Text = " " Then
            Forma_de_pgmt = "Numerário"
        End If

        If ComboFormaDePagamento.Text <> "Múltiplas Formas" Then
            PanelMultiplosPagamentos.Visible = False
            Dim forma_especifica As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
            forma_especifica = fpm.BUSCAR_UMA_FORMA(Forma_de_pgmt)

            rodapeFormasDePagamento.Text = forma_especifica.Designacao
            rodapeContaFormaPagamento.Text = forma_especifica.ContaRelacionada

            Dim Valor_da_vendaaPagar_Independente_D_forma_D_pgmto As Double
            Dim Valor_Entregue As Double
            Dim Valor_que_sera_registado_Independente_D_forma_D_pgmto As Double

            ' Implicit Text-to-Double conversion; an empty footer here raises an exception before
            ' any footer is changed further.
            Valor_da_vendaaPagar_Independente_D_forma_D_pgmto = rodapeValorApagar.Text
            Valor_Entregue = Valor_da_vendaaPagar_Independente_D_forma_D_pgmto

            rodapeCodigoForma.Text = forma_especifica.CodigoAGT
            rodapeValorEntregue.Text = Valor_Entregue
            Dim DETALHE_DA_FACTURA As New FormaDePgmtDaFacturaresumo
            ' The converter turns the single form and the full amount into a summary. Its cash and
            ' bank totals go to rodapeValorCaixa and rodapeValorBanco, which ACTUALIZAR_CONFIRMAND
            ' later sends as debit and credit.
            DETALHE_DA_FACTURA = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(forma_especifica.Designacao, forma_especifica.CodigoAGT, forma_especifica.ContaRelacionada, Valor_da_vendaaPagar_Independente_D_forma_D_pgmto)

            rodapeFormasDePagamento.Text = DETALHE_DA_FACTURA.Texto

            rodapeValorCaixa.Text = DETALHE_DA_FACTURA.Valor_Caixa
            rodapeValorBanco.Text = DETALHE_DA_FACTURA.Valor_Banco

            ' Delivered equals due by construction, so for any finite amount the change is zero.
            ' For example, 1500 − 1500 = 0 gives the blue colour and lets confirm proceed.
            Valor_que_sera_registado_Independente_D_forma_D_pgmto = Valor_Entregue - Valor_da_vendaaPagar_Independente_D_forma_D_pgmto
            rodapeTroco.Text = Valor_que_sera_registado_Independente_D_forma_D_pgmto

            If Valor_que_sera_registado_Independente_D_forma_D_pgmto = 0.0 Then
                legendaValorLiquido2.ForeColor = Color.Blue
            Else
                legendaValorLiquido2.ForeColor = Color.Red
            End If

        Else
            ' In split mode nothing is delivered yet; the change starts at minus the amount to pay
            ' and stays red until CALCULAR_VALOR_ENTREGUE sums the grid.
            PanelMultiplosPagamentos.Visible = True
            rodapeFormasDePagamento.Text = "Múltiplas"
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoForma.Text = "Múltiplas"
            rodapeValorEntregue.Text = "0"
            Dim Resto_da_factura As Double

            Dim Valor_da_vendaaPagar_Independente_D_forma_D_pgmto As Double = rodapeValorApagar.Text

            ' For example, an amount to pay of 1500 gives a change of −1500. Only an amount to pay
            ' of 0 turns the label blue at once.
            Resto_da_factura = 0.0 - Valor_da_vendaaPagar_Independente_D_forma_D_pgmto
            rodapeTroco.Text = Resto_da_factura

            If Resto_da_factura = 0.0 Then
                legendaValorLiquido2.ForeColor = Color.Blue
            Else
                legendaValorLiquido2.ForeColor = Color.Red
            End If
        End If

    End Sub
   
    ''' <summary>
    ''' Recomputes the delivered amount and the change. In split mode it sums the TabelaPagamentos
    ''' grid through the converter; otherwise it repeats the single-form logic of SELECCIONAR_FORMA.
    ''' It runs from all three grid edit events.
    ''' </summary>
    Private Sub CALCULAR_VALOR_ENTREGUE()
        If ComboFormaDePagamento.Text = "Múltiplas Formas" Then
            Dim Valor_da_Dcc As Double = rodapeValorApagar.Text
            Dim DETALHE_DA_FACTURA As New FormaDePgmtDaFacturaresumo
            ' Valor_Total from the grid summary becomes the delivered amount, and its cash and
            ' bank split goes to the footers that confirm passes on.
            DETALHE_DA_FACTURA = ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(TabelaPagamentos)
            rodapeValorEntregue.Text = DETALHE_DA_FACTURA.Valor_Total
            rodapeValorCaixa.Text = DETALHE_DA_FACTURA.Valor_Caixa
            rodapeValorBanco.Text = DETALHE_DA_FACTURA.Valor_Banco

            rodapeFormasDePagamento.Text = DETALHE_DA_FACTURA.Texto

            ' The difference is positive when too much is entered and negative when too little.
            ' For example, with 1000 due, a grid total of 1200 gives 200 and the message "Reduza
            ' 200,00 AOA", while 800 gives −200, which is negated and shown as "Faltam 200,00
            ' AOA".
            Dim Diferenca_entre_o_entregue_e_o_ser_devido As Double = DETALHE_DA_FACTURA.Valor_Total - Valor_da_Dcc

            rodapeTroco.Text = Diferenca_entre_o_entregue_e_o_ser_devido
            Dim Mensagem As String = ""
            ' Only an exact zero counts as correct. This matches the exact test on rodapeTroco
            ' that ACTUALIZAR_CONFIRMAND applies before saving.
            If Diferenca_entre_o_entregue_e_o_ser_devido = 0.0 Then
                legendaValorLiquido2.ForeColor = Color.Blue
                Mensagem = "O valor informado está correcto!"
                legendaInformacao.ForeColor = Color.Green
            Else
                legendaValorLiquido2.ForeColor = Color.Red
                legendaInformacao.ForeColor = Color.Red

                Dim Valor_da_diferença As String = ""
                If Diferenca_entre_o_entregue_e_o_ser_devido > 0.0 Then
                    legendaValorLiquido2.ForeColor = Color.Red
                    Valor_da_diferença = Diferenca_entre_o_entregue_e_o_ser_devido.ToString("#,###.00").Replace(" ", ".") & " AOA"
                    Mensagem = "O valor informado é superior ao valor à pagar" & vbNewLine & "Reduza " & Valor_da_diferença
                Else
                    legendaValorLiquido2.ForeColor = Color.Red
                    ' The shortfall is negated so the message shows a positive amount.
                    Valor_da_diferença = (-1 * Diferenca_entre_o_entregue_e_o_ser_devido).ToString("#,###.00").Replace(" ", ".") & " AOA"
                    Mensagem = "O valor informado é inferiro ao valor à pagar" & vbNewLine & "Faltam " & Valor_da_diferença
                End If
            End If

            legendaInformacao.Text = Mensagem

        Else
            Dim LIC As New LicencaControladorACC
            ' Empty combo text takes the branch below, which only writes "Vazio" to the
            ' payment-forms footer and leaves the amounts as they were.
            If ComboFormaDePagamento.Text <> "" Then
                PanelMultiplosPagamentos.Visible = False
                Dim forma_especifica As New FormasDePagamentoBD(dalbenia.String_de_Conexao)

                Dim Forma_de_pgmt As String = ComboFormaDePagamento.Text
                If ComboFormaDePagamento.Text = "" Or ComboFormaDePagamento.Text = " " Then
                    Forma_de_pgmt = "Numerário"
                End If

                forma_especifica = fpm.BUSCAR_UMA_FORMA(Forma_de_pgmt)

                rodapeFormasDePagamento.Text = forma_especifica.Designacao
                rodapeContaFormaPagamento.Text = forma_especifica.ContaRelacionada

                Dim Valor_da_vendaaPagar_Independente_D_forma_D_pgmto As Double
                Dim Valor_Entregue As Double
                Dim Valor_que_sera_registado_Independente_D_forma_D_pgmto As Double

                Valor_da_vendaaPagar_Independente_D_forma_D_pgmto = rodapeValorApagar.Text
                Valor_Entregue = Valor_da_vendaaPagar_Independente_D_forma_D_pgmto

                rodapeCodigoForma.Text = forma_especifica.CodigoAGT
                rodapeValorEntregue.Text = Valor_Entregue
                Dim DETALHE_DA_FACTURA As New FormaDePgmtDaFacturaresumo
                DETALHE_DA_FACTURA = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(forma_especifica.Designacao, forma_especifica.CodigoAGT, forma_especifica.ContaRelacionada, Valor_da_vendaaPagar_Independente_D_forma_D_pgmto)

                rodapeFormasDePagamento.Text = DETALHE_DA_FACTURA.Texto

                rodapeValorCaixa.Text = DETALHE_DA_FACTURA.Valor_Caixa
                rodapeValorBanco.Text = DETALHE_DA_FACTURA.Valor_Banco


                ' As in SELECCIONAR_FORMA, delivered is copied from the amount to pay, so the
                ' change stored here is zero for any finite amount.
                Valor_que_sera_registado_Independente_D_forma_D_pgmto = Valor_Entregue - Valor_da_vendaaPagar_Independente_D_forma_D_pgmto
                rodapeTroco.Text = Valor_que_sera_registado_Independente_D_forma_D_pgmto

                If Valor_que_sera_registado_Independente_D_forma_D_pgmto = 0.0 Then
                    legendaValorLiquido2.ForeColor = Color.Blue
                Else
                    legendaValorLiquido2.ForeColor = Color.Red
                End If

            Else
                rodapeFormasDePagamento.Text = "Vazio"
            End If
        End If
    End Sub

    Private Sub CONTROLAR_TAMANHO_DA_TABELA()
    End Sub

    ''' <summary>
    ''' Adds one invoice line to the receipt for a sale or service document identified by
    ''' Id_Venda50. It reads the document's pending amount and then stores the line through
    ''' zzz.ADD1. A successful add reloads Tabela; a failed add shows a message.
    ''' </summary>
    Private Sub ADICIONAR_ITEM_UNICO_DO_PAGAMENTO(Id_Venda50 As String, Actividade50 As String)
        Dim Actividade As String = UCase(Actividade50)
        ' The parameter is upper-cased, so "venda" and "Ps" are accepted too. Any other value only
        ' shows the warning in Case Else.
        Select Case Actividade
            Case "VENDA", "PS"

                Dim Codigo_da_Venda_Origem As String
                Dim Valor_da_venda As Double
                Dim Tipo_de_documento_de_origem As String
                Dim Numero_de_documento_de_origem As String
                Dim Data_de_Documento_de_origem As Date
                Dim Data_registada_no_sistema As Date
                Dim Codigo_da_moeda As String
                Dim DocumentoDeOrigemAGT As String
                Dim DocumentoDestinoAGT As String
                Dim Valor_Total As Double
                Dim Valor_pendente_de_pagamento_no_doc_origem As Double
                Dim Valor_Ja_Pago As Double
                Dim Valor_Pago_Anteriormente As Double
                Dim Valor_em_Divida As Double
                Dim Valor_a_pagar As Double
                Dim Valor_Residual As Double
                Dim Valor_Desconto_Financeiro As Double
                Dim Resumo_do_Doc_Origem As String
                Dim Resumo_do_Doc_Destino As String
                Dim Moeda As String
                Dim Codigo_Documento_de_Origem As String
                Dim Usuario As String
                Dim DataActual As Date
                Dim Codigo_do_recibo As String
                Dim Codigo_da_serie As String
                Dim Codigo_da_factura_na_Sge As String

                Dim Iva_total As Double
                Dim Codigo_do_Ilapi As String
                Dim Numero_de_prestacao As Integer

                ' The id "vazio" (lower case, exact match) skips the add silently, with no message
                ' and no reload.
                If Id_Venda50 <> "vazio" Then

                    Codigo_do_Ilapi = kd.BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23(Id_Venda50)

                    ' The lookup source is chosen from the rodapeTipoActividade footer, not from
                    ' the Actividade parameter. Non-PS footers read through VendaCompartilhada,
                    ' and "PS" reads a VendaServicoMecanico013REAL, whose pending amount is
                    ' ValorAindaPorPagar.
                    If UCase(rodapeTipoActividade.Text) <> "PS" Then
                        Dim MovCompartilhado As New VendaCompartilhada(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Actividade)
                        Dim Objecto_propriedade As New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                        Objecto_propriedade = MovCompartilhado.BUSCAR_UMA_VENDA_OU_UMA_PS(Id_Venda50)
                        Valor_pendente_de_pagamento_no_doc_origem = Objecto_propriedade.Valor_Residual
                        Iva_total = Objecto_propriedade.Valor_Total_IVA
                        Data_de_Documento_de_origem = Objecto_propriedade.DataVenda
                        Codigo_da_Venda_Origem = Objecto_propriedade.Codigo_Venda
                        Tipo_de_documento_de_origem = Objecto_propriedade.Tipo_de_documento
                        Numero_de_documento_de_origem = Objecto_propriedade.NumeroDaFacturaAGT

                    Else
                        Dim Condicao As Boolean = False
                        Dim Venda_Servico As New VendaServicoMecanico013REAL(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Condicao)
                        Dim Objecto_propriedade As New VendaServicoMecanico013REAL(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, False)

                        Objecto_propriedade = Venda_Servico.BUSCAR_UMA_VENDA1(Id_Venda50)
                        Valor_pendente_de_pagamento_no_doc_origem = Objecto_propriedade.ValorAindaPorPagar

                        Iva_total = Objecto_propriedade.Valor_Total_IVA
                        Data_de_Documento_de_origem = Objecto_propriedade.DataVenda
                        Codigo_da_Venda_Origem = Objecto_propriedade.Codigo_Venda
                        Tipo_de_documento_de_origem = Objecto_propriedade.CodigoTipoDocumento
                        Numero_de_documento_de_origem = Objecto_propriedade.CodigoVendaAGT
                    End If

                    ' The whole pending amount becomes the residual, the amount to pay and the
                    ' debt, with nothing paid before. For example, a pending 12000 is stored as
                    ' residual 12000 and amount to pay 12000.
                    Valor_Residual = Valor_pendente_de_pagamento_no_doc_origem
                    Valor_a_pagar = Valor_pendente_de_pagamento_no_doc_origem
                    Valor_Pago_Anteriormente = 0.0
                    Valor_em_Divida = Valor_a_pagar
                    Valor_da_venda = 0.0
                    Valor_Desconto_Financeiro = 0.0
                    ' The stored total is the document's total VAT, not its gross value.
                    Valor_Total = Iva_total
                    Valor_Ja_Pago = 0.0
                    ' Fields with no value at this stage are stored as the placeholder "Vazio".
                    Codigo_Documento_de_Origem = "Vazio"
                    Usuario = "Vazio"
                    Moeda = "Vazio"
                    DocumentoDestinoAGT = "Vazio"
                    Resumo_do_Doc_Destino = ""
                    DataActual = Data_de_Documento_de_origem
                    Data_registada_no_sistema = Now
                    Codigo_da_factura_na_Sge = Codigo_da_Venda_Origem
                    Codigo_da_moeda = "Vazio"
                    Codigo_do_recibo = rodapeCodigoRecibo.Text
                    DocumentoDeOrigemAGT = Tipo_de_documento_de_origem
                    Resumo_do_Doc_Origem = rodapeTipoActividade.Text
                    Codigo_da_serie = "AO"

                    ' The installment number is whatever kp returns for this document's Ilapi code
                    ' and is stored on the line next to that code.
                    Numero_de_prestacao = kp.Quantas_prestacoe_ja_foram_pagas(Codigo_do_Ilapi)

                    Dim Resultado As String = zzz.ADD1(Codigo_do_recibo, Resumo_do_Doc_Origem, Numero_de_documento_de_origem, Codigo_da_moeda, DataActual, Resumo_do_Doc_Destino, Valor_da_venda, Valor_Residual, Valor_a_pagar, Valor_Desconto_Financeiro, Codigo_Documento_de_Origem, Codigo_da_serie, Moeda, Valor_Ja_Pago, Valor_Total, Usuario, DocumentoDestinoAGT, Data_registada_no_sistema, Codigo_da_factura_na_Sge, Numero_de_prestacao, Codigo_do_Ilapi)

                    ' zzz.ADD1 reports success as a returned string longer than one character. An
                    ' empty or one-character result is treated as failure, and Tabela is not
                    ' reloaded.
                    If Resultado.Length > 1 Then
                        Carregar_Tabela()
                    Else
                        MessageBox.Show("Falha ao adicionar!")
                    End If
                End If
            Case Else
                MessageBox.Show("Não definiu a actividade: VENDA ou PS")
        End Select
    End Sub

    ''' <summary>
    ''' Variant of the single-item add for a fixed document: it always looks up id "0" through
    ''' VendaCompartilhada, whatever the activity footer says. It stores installment 1 and uses "0"
    ''' where the other variant passes the Ilapi code.
    ''' </summary>
    Private Sub ADICIONAR_ITEM_UNICO_DO_PAGAMENTO_PARA_VENDA_PADRAO(Actividade50 As String)
        Dim Actividade As String = UCase(Actividade50)
        ' Uses the exact upper-cased values "VENDA" or "PS", like the Select Case in the other
        ' variant. Anything else only shows the warning.
        If Actividade = "VENDA" Or Actividade = "PS" Then
            Dim Codigo_da_Venda_Origem As String
            Dim Valor_da_venda As Double
            Dim Tipo_de_documento_de_origem As String
            Dim Numero_de_documento_de_origem As String
            Dim Data_de_Documento_de_origem As Date
            Dim Data_registada_no_sistema As Date
            Dim Codigo_da_moeda As String
            Dim DocumentoDeOrigemAGT As String
            Dim DocumentoDestinoAGT As String
            Dim Valor_Total As Double
            Dim Valor_pendente_de_pagamento_no_doc_origem As Double
            Dim Valor_Ja_Pago As Double
            Dim Valor_Pago_Anteriormente As Double
            Dim Valor_em_Divida As Double
            Dim Valor_a_pagar As Double
            Dim Valor_Residual As Double
            Dim Valor_Desconto_Financeiro As Double
            Dim Resumo_do_Doc_Origem As String
            Dim Resumo_do_Doc_Destino As String
            Dim Moeda As String
            Dim Codigo_Documento_de_Origem As String
            Dim Usuario As String
            Dim DataActual As Date
            Dim Codigo_do_recibo As String
            Dim Codigo_da_serie As String
            Dim Codigo_da_factura_na_Sge As String

            Dim Iva_total As Double
            Dim Numero_de_prestacao As Integer

            Dim Id_Venda50 As String = "0"
            Dim Codigo_da_PRAGMENTO_UNICO_com_valor_0 As String = "0"

            Dim MovCompartilhado As New VendaCompartilhada(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Actividade)
            Dim Objecto_propriedade As New Venda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Objecto_propriedade = MovCompartilhado.BUSCAR_UMA_VENDA_OU_UMA_PS(Id_Venda50)
            Valor_pendente_de_pagamento_no_doc_origem = Objecto_propriedade.Valor_Residual
            Iva_total = Objecto_propriedade.Valor_Total_IVA
            Data_de_Documento_de_origem = Objecto_propriedade.DataVenda
            Codigo_da_Venda_Origem = Objecto_propriedade.Codigo_Venda
            Tipo_de_documento_de_origem = Objecto_propriedade.Tipo_de_documento
            Numero_de_documento_de_origem = Objecto_propriedade.NumeroDaFacturaAGT

            Valor_Residual = Valor_pendente_de_pagamento_no_doc_origem
            Valor_a_pagar = Valor_pendente_de_pagamento_no_doc_origem
            Valor_Pago_Anteriormente = 0.0
            Valor_em_Divida = Valor_a_pagar
            Valor_da_venda = 0.0
            Valor_Desconto_Financeiro = 0.0
            Valor_Total = Iva_total
            Valor_Ja_Pago = 0.0
            Codigo_Documento_de_Origem = "Vazio"
            Usuario = "Vazio"
            Moeda = "Vazio"
            DocumentoDestinoAGT = "Vazio"
            Resumo_do_Doc_Destino = ""
            DataActual = Data_de_Documento_de_origem
            Data_registada_no_sistema = Now
            Codigo_da_factura_na_Sge = Codigo_da_Venda_Origem
            Codigo_da_moeda = "Vazio"
            Codigo_do_recibo = rodapeCodigoRecibo.Text
            DocumentoDeOrigemAGT = Tipo_de_documento_de_origem
            Resumo_do_Doc_Origem = rodapeTipoActividade.Text
            Codigo_da_serie = "AO"
            ' The installment is fixed at 1 here instead of coming from kp.
            Numero_de_prestacao = 1

            ' Same success rule as the other variant: a result longer than one character reloads
            ' the table.
            Dim Resultado As String = zzz.ADD1(Codigo_do_recibo, Resumo_do_Doc_Origem, Numero_de_documento_de_origem, Codigo_da_moeda, DataActual, Resumo_do_Doc_Destino, Valor_da_venda, Valor_Residual, Valor_a_pagar, Valor_Desconto_Financeiro, Codigo_Documento_de_Origem, Codigo_da_serie, Moeda, Valor_Ja_Pago, Valor_Total, Usuario, DocumentoDestinoAGT, Data_registada_no_sistema, Codigo_da_factura_na_Sge, Numero_de_prestacao, Codigo_da_PRAGMENTO_UNICO_com_valor_0)

            If Resultado.Length > 1 Then
                Carregar_Tabela()
            Else
                MessageBox.Show("Falha ao adicionar!")
            End If
        Else
            MessageBox.Show("Não definiu a actividade: VENDA ou PS")
        End If
    End Sub


    ''' <summary>
    ''' Loads the client named in rodapeCodigoCliente. The name goes to the header label, and the
    ''' name, NIF and phone go to the footers that ACTUALIZAR_CONFIRMAND passes to rec.ACTUALIZAR11.
    ''' </summary>
    Private Sub CARREGAR_DADOS_DO_CLIENTE()
        Dim co As New Cliente(dalbenia.String_de_Conexao, "Cliente")

        Dim Cli As New Cliente(dalbenia.String_de_Conexao, "Cliente")
        ' The lookup is done on co, and its result replaces the Cliente instance created for Cli
        ' on the line above.
        Cli = co.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", rodapeCodigoCliente.Text)

        legendaNome.Text = Cli.Nome_Cliente

        rodapeNome.Text = Cli.Nome_Cliente
        rodapeNIF.Text = Cli.Contribuinte
        rodapeTelefone.Text = Cli.Telefones_Todos
    End Sub

    ''' <summary>
    ''' All three grid events below recompute the totals. After a cell edit the footers and message
    ''' reflect the grid once the new value has been committed.
    ''' </summary>
    Private Sub TabelaPagamentos_CellValidated(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos.CellValidated
        CALCULAR_VALOR_ENTREGUE()
    End Sub

    ''' <summary>
    ''' During CellValidating the cell's Value still holds the previous entry, so this call works
    ''' with the old amount. The later CellValueChanged and CellValidated calls pick up the new one.
    ''' </summary>
    Private Sub TabelaPagamentos_CellValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles TabelaPagamentos.CellValidating
        CALCULAR_VALOR_ENTREGUE()
    End Sub

    Private Sub TabelaPagamentos_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos.CellValueChanged
        CALCULAR_VALOR_ENTREGUE()
    End Sub

    ''' <summary>
    ''' Changing the combo reapplies the chosen form. Choosing "Múltiplas Formas" resets the
    ''' delivered amount to 0 until the grid is edited.
    ''' </summary>
    Private Sub ComboFormaDePagamento_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        SELECCIONAR_FORMA()
    End Sub

    ''' <summary>
    ''' Creates the fiscal document for this receipt and returns the string from
    ''' gtgt.ADICIONAR_DOCUMENTO1, which the caller keeps as the series code. It first builds a
    ''' detail object with dvdv.CRIAR1 from the receipt code, the payment forms, the tax value and
    ''' the total.
    ''' </summary>
    Private Function REGISTAR_DOCUMENTO_NA_AGT1(Codigo_Recibo50 As String, Valor_Total_100_Imposto50 As Double, Valor_Imposto80 As Double, Valor_Debito80 As Double, Valor_Credito80 As Double, Formas_de_Pagamento50 As String, CodigoMoeda50 As String, TaxaMoeda50 As Double) As String


        Dim Resultado As String

        Dim Data_de_emissao As Date = Now.Date
        Dim Data_de_vencimento As Date
        Dim Data_registada As Date = Now
        Dim DataEmissaoEmSAFT As String
        ' The SAF-T date-time string is assembled from today's date plus the current hour, minute
        ' and second. It goes to both dvdv.CRIAR1 and gtgt.ADICIONAR_DOCUMENTO1.
        DataEmissaoEmSAFT = ConversaoPARAELIMINAR.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date, Now.Hour, Now.Minute, Now.Second)

        Dim Valor_desconto As String = rodapeDesconto.Text

        Dim Codigo_do_cliente As String = rodapeCodigoCliente.Text
        Dim Ano As Integer
        ' Year and month come from the current clock, so the document falls in the period in which
        ' confirm is pressed.
        Ano = Data_de_emissao.Year
        Dim Codigo_do_tipo_de_documento As String
        Dim Serie As String


        Dim Mes As Integer
        Mes = Now.Month
        Dim motivo As String
        motivo = ""
        Data_de_vencimento = Now.Date

        ' The document type and series come from footers that must already be filled before
        ' confirm is pressed.
        Codigo_do_tipo_de_documento = rodapeCodigoTipoDocumento.Text
        Serie = rodapeCodigoSerie.Text
        Dim Descrição_do_motivo As String = "Sem descrição"
        Dim mostrar_no_recibo As String = "N"
        Dim Observacao As String = "Registo inicial do recibo"
        ' The receipt is registered with state "P", an empty reason and the note "Registo inicial
        ' do recibo"; the same state goes to both calls below.
        Dim Estado_recibo As String = "P"
        Dim DETALHES1 As DetalheDetalhado
        ' The detail takes the configured line count, the same one Carregar_Tabela uses to list
        ' the receipt lines.
        DETALHES1 = dvdv.CRIAR1(Codigo_Recibo50, Formas_de_Pagamento50, Data_de_emissao, mostrar_no_recibo, DataEmissaoEmSAFT, Observacao, Valor_Imposto80, Valor_Total_100_Imposto50, USER_NAME, Estado_recibo, NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu)
        Resultado = gtgt.ADICIONAR_DOCUMENTO1(Ano, Serie, DataEmissaoEmSAFT, Mes, motivo, Data_de_emissao, Data_registada, Codigo_do_tipo_de_documento, Descrição_do_motivo, Codigo_do_cliente, Valor_Debito80, Valor_Credito80, Estado_recibo, DETALHES1, USER_NAME, USER_NAME, CodigoMoeda50, TaxaMoeda50)


        Return Resultado
    End Function
    ''' <summary>
    ''' Saves the receipt when the footers balance. It registers the fiscal document once, updates
    ''' the receipt through rec, creates the client movement once and updates the document line if a
    ''' residual remains. On success it prints the copies and closes the form; otherwise it explains
    ''' the mismatch.
    ''' </summary>
    Private Sub ACTUALIZAR_CONFIRMAND()
        ' Implicit conversion of the change footer; only an exact 0 lets the save go ahead.
        Dim Troco As Double = rodapeTroco.Text
        If Troco = 0.0 Then

            Dim Codigo_da_caixa_ter_actual As String
            Dim Ano_Fiscal As Integer
            Dim Valor_da_Parcela As Double
            Dim Codigo_do_cliente As String
            Dim Codigo_da_Venda As String

            Dim Data_registada_na_Jalnevan As Date
            Dim Data_de_vencimento As Date
            Dim Movimento_no_Cliente_de_Origem As String
            Dim Codigo_da_transacao_deste_recibo40 As String
            Dim tipo As String
            Dim Codigo_da_serie_de_facturacao As String

            Dim Valor_Debito80 As Double
            Dim Valor_Credito80 As Double
            Dim Valor_Debito_do_Documento As Double
            Dim Valor_Credito_do_Documento As Double
            Dim Valor_Desconto As Double
            Dim Valor_da_Factura_da_Origem As Double
            Dim Formas_de_Pagamento As String
            Dim Nome As String
            Dim Nif As String
            Dim Telefone As String
            Dim mesmoDocFoiPagoParcialmentePorOutrasFormas As Boolean
            Dim Valor_Residual As Double
            Dim Codigo_Caixa_Individual As String
            Dim Runcao_efectuada80x4 As Boolean
            Dim Vezes_impressas As Integer
            Dim VezesASerImpressas As Integer
            Dim Codigo_da_Moeda As String
            Dim Taxa_da_Moeda As Double

            Valor_da_Parcela = rodapeValorApagar.Text
            ' Cash and bank totals from the payment summary are passed as debit and credit to
            ' rec.ACTUALIZAR11, while the document itself gets a debit of 0 and a credit of the
            ' full amount to pay.
            Valor_Debito80 = rodapeValorCaixa.Text
            Valor_Credito80 = rodapeValorBanco.Text
            Valor_Residual = 0.0
            Codigo_da_caixa_ter_actual = NÓS_A_NOSA_CAIXA.Codigo_Caixa
            Valor_Debito_do_Documento = 0.0
            Valor_Credito_do_Documento = Valor_da_Parcela

            Data_de_vencimento = Now
            Ano_Fiscal = rodapeanoFiscal.Text
            Valor_Desconto = rodapeDesconto.Text
            Codigo_da_Venda = rodapeCodigoVenda.Text
            Formas_de_Pagamento = rodapeFormasDePagamento.Text
            Codigo_da_transacao_deste_recibo40 = rodapeCodigoRecibo.Text
            Codigo_do_cliente = rodapeCodigoCliente.Text
            Data_registada_na_Jalnevan = Now
            Movimento_no_Cliente_de_Origem = rodapeFormasDePagamento.Text
            Codigo_da_Moeda = rodapeCodigoMoeda.Text
            ' The exchange rate text is reduced to 4 decimal places before it is used in both the
            ' document and the receipt update.
            Taxa_da_Moeda = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(rodapeTaxaCambio.Text, 4)
            ' Registration happens only when no code is stored yet, so retrying after a failed
            ' ACTUALIZAR11 does not register a second document. A returned empty string leaves the
            ' field empty, so the next confirm registers again.
            If String.IsNullOrEmpty(Codigo_da_serie_registada) Then
                ' The residual of 0 set above is what fills the tax-value parameter of
                ' REGISTAR_DOCUMENTO_NA_AGT1.
                Codigo_da_serie_registada = REGISTAR_DOCUMENTO_NA_AGT1(Codigo_da_transacao_deste_recibo40, Valor_da_Parcela, Valor_Residual, Valor_Debito_do_Documento, Valor_Credito_do_Documento, Formas_de_Pagamento, Codigo_da_Moeda, Taxa_da_Moeda)
            End If
            Codigo_da_serie_de_facturacao = Codigo_da_serie_registada
            Nome = rodapeNome.Text
            Nif = rodapeNIF.Text
            Telefone = rodapeTelefone.Text

            ' The origin document's code from rodapeCodigoVendaAGT is written onto the receipt
            ' before the main update.
            rec.ACTUALIZAR_CODIGO_DOCUMENTO_DE_ORIGEM_AGT(Codigo_da_transacao_deste_recibo40, rodapeCodigoVendaAGT.Text)
            ' A residual above zero marks the origin invoice as only partly settled. The document
            ' line is updated below only in that case.
            mesmoDocFoiPagoParcialmentePorOutrasFormas = rodapeValorResidual.Text > 0.0
            Valor_da_Factura_da_Origem = Valor_da_Parcela
            tipo = rodapeTipoActividade.Text
            Codigo_Caixa_Individual = NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual

            ' Several arguments are passed twice: the series code, the client code and the
            ' cash-register code. The treasury flag comes from the configured setting. Its Boolean
            ' result decides between printing and the failure message.
            Runcao_efectuada80x4 = rec.ACTUALIZAR11(Codigo_da_transacao_deste_recibo40, Codigo_da_serie_de_facturacao, tipo, Codigo_do_cliente, Codigo_da_caixa_ter_actual, Codigo_Caixa_Individual, Codigo_da_serie_de_facturacao, Valor_da_Parcela, Valor_Debito80, Valor_Credito80, Valor_Desconto, Formas_de_Pagamento, Codigo_do_cliente, Codigo_da_caixa_ter_actual, Nome, Nif, Telefone, mesmoDocFoiPagoParcialmentePorOutrasFormas, Valor_da_Factura_da_Origem, NÓS_GOSTAMOS.DE_TESOURARIA.B1_Todo_Pagamento_sera_lancada_na_tesouraria, USER_NAME, USER_NAME, Codigo_da_Moeda, Taxa_da_Moeda)


            Dim Movimento_no_caixa_1_seguranca As New MovimentoDoCliente(dalbenia.String_de_Conexao, "tb01Clientes")

            Dim Id_do_Movimento_no_caixa As String
            Dim Valor_Debito As Double = 0.0

            ' The customer movement is created once, whatever ACTUALIZAR11 returned, with a debit
            ' of 0 and the installment as credit.
            If Not Movimento_do_cliente_registado Then
                Id_do_Movimento_no_caixa = Movimento_no_caixa_1_seguranca.CRIAR_MOVIMENTO_FINANCEIRO_DO_CLIENTE88880(dalbenia.String_de_Conexao, Codigo_do_cliente, "Emissão de recibo", "RE", Codigo_da_transacao_deste_recibo40, Valor_da_Parcela, Valor_Debito, USER_NAME)
                Movimento_do_cliente_registado = True
            End If

            If mesmoDocFoiPagoParcialmentePorOutrasFormas = True Then
                ' A False result only warns the user; the flow continues to the printing or
                ' failure step.
                Dim EDHEH As Boolean = gtgt.ACTUALIZAR_LINHA_DO_DOCUMENTO(Codigo_da_transacao_deste_recibo40, Codigo_da_serie_de_facturacao, NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu)
                If EDHEH = True Then
                Else
                    Dim Planeta_com_agua As String = "O valor a creditar não foi actualizado!"
                    MessageBox.Show(Planeta_com_agua, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If

            ' Printing depends only on rec.ACTUALIZAR11. A failure leaves the form open with the
            ' stored series code and the movement flag in place, ready for another confirm.
            If Runcao_efectuada80x4 = True Then

                ' The configured copy count drives the loop; with a count of 0 nothing is printed
                ' and the form still closes.
                VezesASerImpressas = NÓS_GOSTAMOS.DE_FACTURAS.RECIBO_NumeroDeCopias
                Vezes_impressas = 0

                ' Each copy opens its own modal receipt form with via "1" and copy numbers 1, 2, …
                ' up to the count, so each copy must be closed before the next one opens.
                While Vezes_impressas < VezesASerImpressas
                    Vezes_impressas = Vezes_impressas + 1
                    Dim RC2 As New FrtReciboBig
                    RC2.rodapeCodigoRecibo.Text = rodapeCodigoRecibo.Text

                    RC2.rodapeVia.Text = "1"
                    RC2.rodapeNumeroDaCopia.Text = Vezes_impressas
                    RC2.ShowDialog()


                End While
                Me.Close()

            Else
                Dim Mensagem1 As String = "Falha ao Concluir o registo do recibo!"
                MessageBox.Show(Mensagem1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Else
            ' In the mismatch message a negative change is reported as missing and a positive one
            ' as extra. For example, with 1000 due, a change of −300 gives "faltam 300,00 Kz" and
            ' a change of 200 gives "informou 200,00 Kz à mais".
            Dim VALOR_A_Pagar_nesta_dívida As Double = rodapeValorApagar.Text
            Dim MENSAGEM As String = "O Valor entregue não corresponde ao valor à pagar!" & vbNewLine
            Dim MENSAGEM2 As String = "O valor à pagar é: " & VALOR_A_Pagar_nesta_dívida.ToString("#,###.00").Replace(" ", ".") & "Kz" & vbNewLine
            Dim COMPARACAO As String = "Portanto, faltam " & (-1 * Troco).ToString("#,###.00").Replace(" ", ".") & " Kz" & vbNewLine
            If Troco > 0.0 Then
                COMPARACAO = "Portanto, informou " & Troco.ToString("#,###.00").Replace(" ", ".") & " Kz à mais" & vbNewLine
            End If
            Dim OBSERVACAO As String = vbNewLine & "Observação:" & vbNewLine & "Nas formas de pagamento, a soma dos valores deve ser igual à " & VALOR_A_Pagar_nesta_dívida.ToString("#,###.00").Replace(" ", ".") & "Kz"

            Dim mensagem_1 As String = MENSAGEM & MENSAGEM2 & COMPARACAO & OBSERVACAO

            MessageBox.Show(mensagem_1, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Opens the debt chooser as a modal dialog for this receipt and client, with document type
    ''' "RC". After it closes, the receipt table and the rate-based summary are reloaded so they
    ''' show any lines it added.
    ''' </summary>
    Private Sub BUSCAR_FACTURA()
        Dim Nova_Factura As New FrmEscolherDividaParaNotaC
        Nova_Factura.rodapeCodigoRecibo.Text = rodapeCodigoRecibo.Text
        Nova_Factura.rodapeCodigoCliente.Text = rodapeCodigoCliente.Text
        Nova_Factura.rodapeCodigoTipoDocumento.Text = "RC"
        Nova_Factura.legendaNomeCliente.Text = "CLIENTE: [" & legendaNome.Text & "]"

        ' ShowDialog blocks until the chooser closes, so the reload below reads the receipt as the
        ' chooser left it.
        Nova_Factura.ShowDialog()
        Carregar_Tabela()
        BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()
    End Sub

    ''' <summary>
    ''' The confirm button delegates entirely to ACTUALIZAR_CONFIRMAND, including the exact
    ''' zero-change check.
    ''' </summary>
    Private Sub botaoConfirmarSo_Click(sender As Object, e As EventArgs) Handles botaoConfirmarSo.Click
        ACTUALIZAR_CONFIRMAND()
    End Sub

End Class
