' Turns a proforma into a real sale on this form: a sale header is created from the footer text
' boxes, each proforma item is copied under the new sale code, and the payment fields are worked
' out and shown. The hidden rodape text boxes are the shared state: SELECCIONAR_FORMA and
' DEFINIR_MOEDA write the chosen payment form and currency into them, ENTREGAR_VALOR reads them to
' split the amount into cash, bank, on-term and change, and the confirm handler checks credit
' against them. On load, setup runs before the item copy and the payment split.
Imports Torvalor
Imports Lanrobex
Partial Public Class FrmConvetePSProfParaReal
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Creates the sale header in the database from the footer fields and, when a sale code comes
    ''' back, stores it in rodapeCodigoVendaReal77, which later item inserts and cancellation rely
    ''' on.
    ''' </summary>
    Private Sub cadastrar_novo()
        Dim CodigoVendaLocal180 As String = rodapeCodigoCliente.Text
        Dim dataPS80 As Date = Now.Date
        Dim reset As Boolean = False

        Dim S21 As New VendaServicoMecanico013REAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, reset)

        Dim CodigoCliente77 As String = Me.rodapeNIFCli.Text

        Dim TelemovelCli As String = rodapeTelefoneCliente.Text

        Dim TipoDeDocumento As String = comboTipoDocumento.Text

        Dim TituloNormalDoCliente As String = EU2.NOME_COMPLETO

        Dim NoContribuinteEmpresa As String = rodapeCAE.Text

        ' Fixed destination values sent with every new header: type "GRL", category "P", origin
        ' "Aqui" and numerator "0".
        Dim TipoDestinoAGT As String = "GRL"
        Dim CaregoriaDoDestino As String = "P"
        Dim EnderecoCliente77 As String = NAVEGANDO.NÓS_SOMOS.EnderecoXML
        Dim MoradaFinalDoCliente As String = rodapeMoradaDoClienteXML.Text

        Dim DeAondeDestino As String = "Aqui"

        Dim JaExise6 As String

        Dim CodigoSerivco26 As Double = 0.0
        Dim CategoriaServico77 As String = rodapeCategoriaServico.Text

        Dim NomeServico3877 As String = textoApelido.Text
        Dim NomeEmpresa28 As String = ""

        ' Unit, quantity and unit price go empty and the service code goes as 0, because the
        ' header is created before any item is attached.
        Dim UnidadeMaterAreceber26 As String = ""
        Dim QtdProduto222 As String = ""
        Dim PrecoUnitarioComImp455 As String = ""

        Dim CodigoCaixa999 As String = rodapeCodigoCaixa.Text

        Dim CodigoProfrma50 As String = Me.rodapeCodigoProforma77.Text
        Dim propriedadeDeAlgunsAGT77que_so_tem_este_valor As String = Me.rodapeCodigoProformaAGT77.Text

        Dim CodigoCaixaIndi As String = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
        Dim Numerador444 As String = "0"

        JaExise6 = S21.ADICIONAR_VENDA_INICIALIZADA(CodigoCaixa999, CodigoCaixaIndi, CodigoVendaLocal180, NomeServico3877, CodigoSerivco26, dataPS80, EU2.USER_NAME, EU2.USER_NAME, CategoriaServico77, UnidadeMaterAreceber26, QtdProduto222, PrecoUnitarioComImp455, "", NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual, CodigoCliente77, TelemovelCli, TipoDeDocumento, TituloNormalDoCliente, NoContribuinteEmpresa, TipoDestinoAGT, CaregoriaDoDestino, EnderecoCliente77, MoradaFinalDoCliente, DeAondeDestino, CodigoProfrma50, propriedadeDeAlgunsAGT77que_so_tem_este_valor, Numerador444)

        ' A Nothing result also fails this test, since VB string comparison treats Nothing as an
        ' empty string, so it falls to the error message.
        If JaExise6 <> "" And JaExise6 <> String.Empty Then
            rodapeCodigoVendaReal77.Text = JaExise6

            ' Details are reloaded first, then the client is looked up again by the code in
            ' rodapeCodigoCliente.
            CARREGAR_TODOS_DETALHES_DA_VENDA()
            BUSCAR_E_TETALHAR_CLIENTE(rodapeCodigoCliente.Text)

        Else
            Dim abc As String = EU2.Adjectivo + "Não foi possível registar o servíço!" + vbNewLine + "Verifique oa dados e tente novamente"
            MessageBox.Show(abc, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub EDITAR_SOMENTE_O_PRECO()

    End Sub

    ''' <summary>
    ''' Fills the payment-form list, selects the default form, and then decides which payment and
    ''' currency controls are visible.
    ''' </summary>
    Private Sub PREPARAR_PAGAMENTOS()

        LISTAR_FORMA_DE_PAGAMENTO()
        ComboFormaDePagamento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO
        TabelaPagamentos2.Dock = DockStyle.Fill

        SELECCIONAR_FORMA()
        Dim multipla As Boolean
        ' Both flags are the negation of the lookups, so a single-form or single-currency setup
        ' hides the matching selector.
        Dim multiplaForma As Boolean = Not (dd.UNIFORMA_DE_PAGAMENTO())
        Dim multimoeda As Boolean = Not (ggg.EH_SISTEMA_UNIMOEDA())

        ' The form selector is offered only when multiple forms are allowed and the document type
        ' is neither FT nor PP, compared case-insensitively.
        multipla = multiplaForma And (UCase(rodapeCodigoTipoDocumento.Text) <> "FT" And UCase(rodapeCodigoTipoDocumento.Text) <> "PP")

        ComboFormaDePagamento.Visible = multipla
        Label16.Visible = multipla
        comboMoeda.Visible = multimoeda
        Label3.Visible = multimoeda
        ' The left panel stays visible when either the form or the currency selector is visible.
        PanelEsquerdaPagamentoeMoedas.Visible = multiplaForma Or multimoeda
    End Sub

    Private Sub CONTROLAR_GESTAO_DE_TROCO()
        ' The change panel is shown only when the display setting for managing change on the sales
        ' screen is on.
        PanelEsquerdaCaixa.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Gerir_troco_na_tela_de_venda
    End Sub

    ''' <summary>
    ''' Loads the currency picked in comboMoeda, builds its XML with the dollar total, and writes
    ''' code, exchange rate and XML to the footer.
    ''' </summary>
    Private Sub DEFINIR_MOEDA()
        Dim MMN As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' The instance created above is replaced by the object this lookup returns for the combo
        ' text.
        MMN = ggg.BUSCAR_UM_IMPOSTO_POR_CODIGO(comboMoeda.Text)
        Dim XML_moeda As Object
        ' The dollar total is cut to 4 decimals before it goes into the XML; CDbl throws if the
        ' footer text is not numeric.
        Dim valorTOTALEMDOLARE As Double = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(CDbl(rodapeTotalGeralaPagarUSD.Text), 4)
        XML_moeda = MoedaAGT.CRIAR_MOEDA_XML(MMN.CodigoMoeda, valorTOTALEMDOLARE, MMN.TaxaDeCambio)

        rodapeCodigoMoeda.Text = MMN.CodigoMoeda
        rodapeTaxaCambio.Text = MMN.TaxaDeCambio
        rodapeMoedaXML.Text = XML_moeda

    End Sub


    ''' <summary>
    ''' Copies every item of the given proforma into the real sale whose code is in
    ''' rodapeCodigoVendaReal77, so that code must be set before this runs.
    ''' </summary>
    Private Function ADICIONAR_ITEM11(ByVal CodigoVendaProForma50 As String) As Boolean


        Dim X11 As Integer
        Dim A50 As New List(Of ServicosRealizadosDeUmaPSREAL23)
        Dim D50 As New ServicosRealizadosDeUmaPSREAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, True)

        A50 = D50.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA((CodigoVendaProForma50))
        X11 = 0

        For Each C77 As ServicosRealizadosDeUmaPSREAL23 In A50

            ' X11 counts copied items and is the value returned.
            X11 = X11 + 1

            Dim NomeProduto77 As String = C77.NomeDoProduto
            ' CInt rounds to the nearest integer with ties going to even, so a quantity of 2.5 is
            ' stored as 2.
            Dim Quantidade77 As Integer = CInt(C77.Quantidade)
            Dim PrecoUnitario77 As Double = C77.PU_Sem_Imposto_sem_Desconto
            Dim DescontoPercentual77 As Double = C77.DescontoUnitario
            ' The line total with tax is sent as 0 for every item.
            Dim TotalGeralComImposto77 As Double = 0.0

            Dim COD77 As String = C77.CodigoProduto

            Dim aqUSER As String = EU2.USER_NAME
            Dim D88 As New ServicosRealizadosDeUmaPSREAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, False)


            Dim taxaIva77 As Double = C77.TaxaDoIva


            Dim categoriaImpostoreal As String = C77.Caracteristica1
            Dim TotalImpostoNumerico77 As Double = C77.IVA_Unitario
            ' Every copied item takes the opening date of the current cash session as its
            ' registration date, not the proforma's date.
            Dim DATAREGI As Date = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura

            Dim codigoRazaoDescontoFinanceiro As String = C77.CodigoMotivo
            Dim decricaoRazaoDescontoFinanceiro As String = C77.MotivoIse

            Dim UnidadeProduto77 As String = C77.NomeUnidade
            Dim tempoGarantia77 As String = C77.TempoGarantia

            Dim A8877 As String = rodapeCodigoVendaReal77.Text
            ' The warranty text goes through CInt, so a non-numeric warranty throws and stops the
            ' copy partway, with earlier items already inserted.
            Dim Hh88 As String = D88.ADICIONAR_NOVO_ITEM(A8877, COD77, NomeProduto77, PrecoUnitario77, Quantidade77, taxaIva77, _
                                                DescontoPercentual77, categoriaImpostoreal, TotalGeralComImposto77, TotalImpostoNumerico77, _
                                                DATAREGI, C77.TaxaDesconto, codigoRazaoDescontoFinanceiro, _
                                                decricaoRazaoDescontoFinanceiro, UnidadeProduto77, CInt(tempoGarantia77), C77.CodigoImposto, C77.NomeImposto, _
                                                C77.CodigoCatImposto, False)

        Next


        Return X11


    End Function

    ''' <summary>
    ''' Splits the amount to pay into cash, bank and on-term portions, works out change, writes all
    ''' of it to the footer and enables confirmation only when enough was tendered or the document
    ''' is FT.
    ''' </summary>
    Private Sub ENTREGAR_VALOR()


        Dim TotalPagaveldirebverdade As Double = 0.0
        If IsNumeric(rodapeTotalGeralaPagar.Text) Then
            TotalPagaveldirebverdade = rodapeTotalGeralaPagar.Text
        End If



        Dim N222Res As Double = 0.0
        Dim N111caix As Double = 0.0
        Dim N111Banco As Double = 0.0
        Dim ENT_CLIENT As Double = 0.0
        Dim TOT_ENTREGUE As Double = 0.0
        Dim TitulodasFormasdePagamn As String = 0
        ' Multiple payment mode is chosen when the form combo reads "Múltiplas Formas" in any
        ' letter case.
        Dim Multipagamento As Boolean = (UCase(ComboFormaDePagamento.Text) = "MÚLTIPLAS FORMAS")


        rodapeMultipagamento.Text = Multipagamento
        If Multipagamento = True Then
            Dim FormaUsadaResumo As New FormaDePgmtDaFacturaresumo
            ' The payment grid is summarised into total, cash, bank, on-term and description
            ' before the amounts are capped to the total.
            FormaUsadaResumo = ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(TabelaPagamentos2)
            TOT_ENTREGUE = FormaUsadaResumo.Valor_Total
            N222Res = FormaUsadaResumo.Valor_Caixa
            N111Banco = FormaUsadaResumo.Valor_Banco
            ENT_CLIENT = FormaUsadaResumo.Valor_a_prazo
            TitulodasFormasdePagamn = FormaUsadaResumo.Texto
            ' Example with total 100: cash 70 and bank 50 sum to 120, so on-term is 0 and bank
            ' becomes 30; cash 120 instead gives cash 100 and bank 0; cash 40 and bank 20 leave 40
            ' on-term.
            If N222Res + N111Banco >= TotalPagaveldirebverdade Then
                ENT_CLIENT = 0.0
                If N222Res >= TotalPagaveldirebverdade Then
                    N111Banco = 0.0
                    N222Res = TotalPagaveldirebverdade
                Else
                    N222Res = FormaUsadaResumo.Valor_Caixa
                    N111Banco = TotalPagaveldirebverdade - N222Res
                End If
            Else
                N222Res = FormaUsadaResumo.Valor_Caixa
                N111Banco = FormaUsadaResumo.Valor_Banco
                ENT_CLIENT = TotalPagaveldirebverdade - (N222Res + N111Banco)
            End If
        Else

            Dim FormaSimples As String = rodapeContaFormaPagamento.Text

            If IsNumeric(textoValorCaixa.Text) Then
                ' The typed amount is multiplied by the footer exchange rate; for 50 at rate 2,
                ' 100 is recorded as tendered.
                TOT_ENTREGUE = Me.textoValorCaixa.Text * rodapeTaxaCambio.Text
            End If

            ' The amount used is capped at the total, so with 100 tendered against 80, 80 is used.
            If TOT_ENTREGUE >= TotalPagaveldirebverdade Then
                N111caix = TotalPagaveldirebverdade
            Else
                N111caix = TOT_ENTREGUE
            End If

            ' The related account picks where the used amount goes: "CAIXA" to cash, "BANCO" to
            ' bank, anything else to neither.
            If UCase(FormaSimples) = "CAIXA" Then
                N222Res = N111caix
                N111Banco = 0
                ENT_CLIENT = 0
            Else
                If UCase(FormaSimples) = "BANCO" Then
                    N222Res = 0
                    N111Banco = N111caix
                    ENT_CLIENT = 0
                Else
                    N222Res = 0
                    N111Banco = 0
                    ENT_CLIENT = TotalPagaveldirebverdade
                End If
            End If

            ' On-term is then reset to total minus the used amount whatever account was chosen,
            ' replacing the values set just above.
            Dim valor_em_Prazo As Double = TotalPagaveldirebverdade - N111caix
            ENT_CLIENT = valor_em_Prazo
            Dim DescricaoContaDePagamento As String = ComboFormaDePagamento.Text
            Dim CodigoContaDePagamento As String = rodapeCodigoFormaPagamento.Text

            Dim FormaUsadaXML As New FormaDePgmtDaFacturaresumo
            ' Builds the payment description for the single form from the used amount, not the
            ' full tendered amount.
            FormaUsadaXML = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(ComboFormaDePagamento.Text, CodigoContaDePagamento, FormaSimples, N111caix)


            TitulodasFormasdePagamn = FormaUsadaXML.Texto
        End If


        Dim TaxaCambio As Double = 1.0
        Dim TroposPreformatado As Double = 0.0

        Dim Valorpraenrugar As String = 0
        Dim VlCaixa As String = 1


        Dim barlanto As Double = TOT_ENTREGUE
        ' Change is tendered minus total in the base amount; a negative value means too little was
        ' tendered.
        Dim Troquinho As Double = barlanto - TotalPagaveldirebverdade


        If IsNumeric(rodapeTaxaCambio.Text) Then
            TaxaCambio = rodapeTaxaCambio.Text
        End If

        Valorpraenrugar = Converter.COLOCAR_NO_FORMATO_CLIENTE(Troquinho, True, rodapeCodigoMoeda.Text, 4)
        If Troquinho >= 0 Then
            ' Change is divided back by the exchange rate for display; 100 tendered against 80 at
            ' rate 2 shows 10 in the chosen currency.
            TroposPreformatado = Troquinho / TaxaCambio

            VlCaixa = Converter.COLOCAR_NO_FORMATO_CLIENTE(TroposPreformatado, True, rodapeCodigoMoeda.Text, 4)
        Else
            ' When short, both change fields show zero rather than a negative amount.
            Valorpraenrugar = "0"
            VlCaixa = "0.00 " + rodapeCodigoMoeda.Text
        End If

        rodapeValorEntregue.Text = TOT_ENTREGUE

        rodapeValorCaixa.Text = N222Res
        rodapeValorBanco.Text = N111Banco
        rodapeValorPrazo.Text = ENT_CLIENT
        rodapeFormasDePagamento.Text = TitulodasFormasdePagamn

        rodapeValorTroco.Text = Valorpraenrugar
        textoTroco.Text = VlCaixa

        Dim denovuds As String = UCase(comboTipoDocumento.Text)
        ' Document type FT can be confirmed even when underpaid, with the rest handled as on-term
        ' amount.
        If TOT_ENTREGUE >= TotalPagaveldirebverdade Or denovuds = "FT" Then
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
    ''' Opens the agreements dialog modally with the sale code and its total, then reloads the sale
    ''' details so any change made there is shown.
    ''' </summary>
    Private Sub EFECTUAR_DESCONTO_FINANCEIRO()

        Dim Fa04 As New FrmAcordos

        Fa04.rodapeCodigoVenda.Text = rodapeCodigoVendaReal77.Text

        Fa04.rodapeValorDaVenda.Text = rodapeTotalGeralComImposto.Text
        Fa04.ShowDialog()
        Fa04.Dispose()

        CARREGAR_TODOS_DETALHES_DA_VENDA()

    End Sub

    Private Sub CALCULAR()


    End Sub

    ''' <summary>
    ''' Resets confirmation and the tendered amount, then sets the footer fields for a single
    ''' payment form or switches the panels to the multiple-payment grid.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()

        botaoConfirmarSo.Enabled = False
        rodapeValorEntregue.Text = "0"

        ' Unlike ENTREGAR_VALOR, this compares the exact text, so a different letter case is
        ' treated as a single form.
        Dim verificar As Boolean = ComboFormaDePagamento.Text <> "Múltiplas Formas"

        If verificar Then

            PanelMultiplosPagamentos.Visible = False

            PanelEsquerdaCaixa.Visible = True
            Dim FP11 As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim D23 As String = ComboFormaDePagamento.Text


            If ComboFormaDePagamento.Text = "" Or ComboFormaDePagamento.Text = " " Then
                ' A blank or single-space selection falls back to the "Numerário" payment form.
                D23 = "Numerário"
            End If

            FP11 = dd.BUSCAR_UMA_FORMA(D23)

            rodapeFormasDePagamento.Text = FP11.Designacao
            rodapeContaFormaPagamento.Text = FP11.ContaRelacionada
            rodapeCodigoFormaPagamento.Text = FP11.CodigoAGT
            Dim FormaUsa2 As New FormaDePgmtDaFacturaresumo
            ' The description is built with the full amount to pay, so an invalid total text makes
            ' CDbl throw here.
            FormaUsa2 = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(FP11.Designacao, FP11.CodigoAGT, FP11.ContaRelacionada, CDbl(rodapeTotalGeralaPagar.Text))

            rodapeFormasDePagamento.Text = FormaUsa2.Texto
            Dim vlv As Double = 0.0
            If IsNumeric(textoValorCaixa.Text) Then
                vlv = CDbl(textoValorCaixa.Text)
            End If
            rodapeValorEntregue.Text = vlv

        Else

            ' Multiple mode clears the cash amount and marks the footer payment fields as
            ' "Múltiplas" until the grid is summarised.
            PanelMultiplosPagamentos.Visible = True
            PanelEsquerdaCaixa.Visible = False
            rodapeFormasDePagamento.Text = "Múltiplas"
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoFormaPagamento.Text = "Múltiplas"
            textoValorCaixa.Text = ""
            rodapeValorEntregue.Text = "0"
        End If

        CARREGAR_TODOS_DETALHES_DA_VENDA()
    End Sub

    ''' <summary>
    ''' Order matters: payment fields are set before the items are copied, and the payment split
    ''' runs last, once totals can be read.
    ''' </summary>
    Private Sub FrmConvetePSProfParaReal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CARREGAMENTO_INICIAL()
        PREPARAR_PAGAMENTOS()
        Dim quantidade As Integer
        quantidade = ADICIONAR_ITEM11(rodapeCodigoProforma77.Text)
        ENTREGAR_VALOR()

    End Sub


    Private Sub ComboFormaDePagamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        SELECCIONAR_FORMA()
    End Sub

    Private Sub comboMoeda_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged
        ' The currency is stored first so the reloaded details use the new code and rate.
        DEFINIR_MOEDA()
        CARREGAR_TODOS_DETALHES_DA_VENDA()
    End Sub

    Private Sub textoValorCaixa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoValorCaixa.TextChanged
        ENTREGAR_VALOR()
    End Sub

    ''' <summary>
    ''' Grid edits, validation and the mouse leaving the grid all rerun the split, keeping the
    ''' footer amounts in step with the grid.
    ''' </summary>
    Private Sub TabelaPagamentos2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabelaPagamentos2.MouseLeave
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValueChanged
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles TabelaPagamentos2.CellValidating
        ENTREGAR_VALOR()
    End Sub

    Private Sub TabelaPagamentos2_CellValidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValidated
        ENTREGAR_VALOR()

    End Sub

    ''' <summary>
    ''' Saves the sale only if the cart has rows; for FT documents with the credit limit setting on,
    ''' an on-term amount above the available credit needs a Yes from the user.
    ''' </summary>
    Private Sub botaoConfirmarSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoConfirmarSo.Click

        Dim deve_seguir1 As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Impor_limite_de_credito

        ' salvar registros
        If tabelaProdutos.Rows.Count > 0 Then


            ' Both footer values are converted to Double implicitly, so non-numeric text throws
            ' here.
            Dim Monte As Double = rodapeCreditoClienteDisponivel.Text
            Dim Debita As Double = rodapeValorPrazo.Text
            Dim deve_seguir As Boolean = (Monte >= Debita) Or UCase(comboTipoDocumento.Text) <> "FT" Or deve_seguir1 = False 'Se ta dentro dos limites
            If deve_seguir Then
                CONTINUAR_COM_A_VENDA_NOVA()

            Else
                Dim linha2 As String = "EXCEDEU O LIMITE MÁXIMO DE CRÉDITO PARA ESTE CLIENTE"
                Dim linha1 As String = "Deseja continuar mesmo assim?"
                Dim ck As String = linha2 + vbNewLine + linha1
                Dim zl As DialogResult
                zl = MessageBox.Show(ck, "Controlo de créditos!", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
                If zl = Windows.Forms.DialogResult.Yes Then
                    CONTINUAR_COM_A_VENDA_NOVA()
                End If
            End If

        Else
            Dim mm As String = EU2.Adjectivo + "Não existem produtos no cexto!"
            Dim xz As String = "Portanto, a venda não serã confirmada."
            Dim ckf As String = mm + vbNewLine + xz
            MessageBox.Show(ckf, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    ''' <summary>
    ''' After a Yes, items are deleted first and the sale header only after that succeeds; the form
    ''' closes only when both deletions work.
    ''' </summary>
    Private Sub CANCELAR_VENDA()
        Dim question As String = "Tem certeza de que deseja cancelar" + vbNewLine + "a emissão deste documento?"
        Dim Choice As DialogResult = MessageBox.Show(question, "Ango Gestão/Cancelando a venda", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        If Choice = Windows.Forms.DialogResult.Yes Then
            Dim CODIGOcamp5 As String = rodapeCodigoVendaReal77.Text
            Dim reset As String = False
            Dim Itens211 As New ServicosRealizadosDeUmaPSREAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, reset)
            Dim Resu As Boolean
            Resu = Itens211.EXCLUIR_TODOS_ITENS(CODIGOcamp5)
            If Resu Then
                Dim VENDA79 As New VendaServicoMecanico013REAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, reset)

                If VENDA79.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(CODIGOcamp5) Then
                    MessageBox.Show("A FACTURA FOI CANCELADA!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    Dim BColr As String = "Falha: Não foi possível cancelar a emissão do documento!" + "Verifique os dados e tente novamente."
                    MessageBox.Show(BColr, "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Else
                MessageBox.Show("Não é possível sair desta tela, porque existem produtos no sexto" + vbNewLine + "Remova primeiro os produtos do cesto e tente novamente", "Confrmação de saída", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        End If
    End Sub


    Private Sub textoApelido_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' UCase leaves empty or space text unchanged, so only an empty or single-space name is
        ' replaced by "CONSUMIDOR FINAL".
        If UCase(textoApelido.Text) = "" Or UCase(textoApelido.Text) = " " Then
            textoApelido.Text = "CONSUMIDOR FINAL"
        End If
    End Sub

    Private Sub comboTipoDocumento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboTipoDocumento.SelectedIndexChanged


        ' The document type is copied only when the total to pay, rounded by CInt, is above zero;
        ' non-numeric total text throws.
        If CInt(rodapeTotalGeralaPagar.Text) > 0 Then

            rodapeCodigoTipoDocumento.Text = comboTipoDocumento.Text

        End If

    End Sub


    ''' <summary>
    ''' Opens the service editor modally for the service code in the footer and disposes of it when
    ''' it closes.
    ''' </summary>
    Private Sub EDITAR_RESUMIDO()
        Dim EditarRes As New F02Servicos13
        EditarRes.rodapeCodigoServico.Text = rodapeCodigoServico.Text
        EditarRes.ShowDialog()
        EditarRes.Dispose()
    End Sub

    Private Sub MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO()

        Dim bob As String = UCase(rodapeCodigoTipoDocumento.Text)

        ' Only type "FR", in any case, shows the cash, multiple-payment and change panels; every
        ' other type hides all three.
        Select Case bob
            Case "FR"
                PanelEsquerdaCaixa.Visible = True
                PanelMultiplosPagamentos.Visible = True
                painelDoTroco.Visible = True
            Case Else
                PanelEsquerdaCaixa.Visible = False
                PanelMultiplosPagamentos.Visible = False
                painelDoTroco.Visible = False
        End Select

    End Sub

    Private Sub botaoAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAnular.Click
        CANCELAR_VENDA()
    End Sub


End Class
