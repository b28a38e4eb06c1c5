' Runs the sale screen that issues FR, VD and FT documents, and keeps almost all of its state as
' text in hidden footer labels (the rodape controls) that the methods read and write in turn. On
' load it prepares the screen, lists the products, opens or reloads the sale and sets up payment.
' A chosen product is first detailed into the footers and then added, which takes it out of stock
' and reloads the basket and totals from the database. Changes to payment or currency recompute
' the delivered amount, the change and the validation, which enables confirmation. Confirming
' registers, confirms and charges the sale, then prints it.
Imports Lanrobex.Factura
Imports Torvalor

Partial Public Class FrmTelaDeVenda2021_FR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets up the payment side after the sale's totals are loaded, because SELECCIONAR_FORMA goes
    ''' on to digitar_valor_da_caixa, which converts the amount to pay directly. The visibility it
    ''' sets for the payment combo replaces the one set earlier in Form2_Load. Example: an FR on a
    ''' system with several forms and one currency shows the combo, hides the currency picker and
    ''' keeps the left panel visible.
    ''' </summary>
    Private Sub PREPARAR_PAGAMENTOS()

        LISTAR_FORMA_DE_PAGAMENTO()
        ComboFormaDePagamento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO
        TabelaPagamentos2.Dock = DockStyle.Fill
        SELECCIONAR_FORMA()

        ' SABCULANOS is True only when UNIFORMA_DE_PAGAMENTO returns False, and SistemaMultimoeda
        ' only when EH_SISTEMA_UNIMOEDA returns False.
        Dim SABCULANOS As Boolean = Not dd1.UNIFORMA_DE_PAGAMENTO()
        Dim SistemaMultimoeda As Boolean = Not xx1.EH_SISTEMA_UNIMOEDA()

        ' Despite its name, EhFactura is True for every document type except FT, and only when
        ' several payment forms exist.
        Dim EhFactura As Boolean = SABCULANOS And (Me.rodapeCodigoTipoDocumento.Text <> "FT")
        Me.ComboFormaDePagamento.Visible = EhFactura
        Me.Label16.Visible = EhFactura

        Me.comboMoeda.Visible = SistemaMultimoeda
        Me.Label3.Visible = SistemaMultimoeda


        ' The panel is hidden only when there is nothing to choose in it: a single payment form
        ' (or an FT) together with a single currency.
        Me.PanelEsquerdaPagamentoeMoedas.Visible = SABCULANOS Or SistemaMultimoeda

    End Sub

    ''' <summary>
    ''' Handles the several-forms path. DE_GRID_PARA_XML_E_TOTAL reads every row of
    ''' TabelaPagamentos2 and returns the total, the cash, bank and term parts and a payment text,
    ''' which go into the same footers that digitar_valor_da_caixa fills for a single form. Change
    ''' and validation then use them.
    ''' </summary>
    Private Sub calcular_total_ENTREGU_MULTIPLAMENTE()

        Dim ModoPadrao As New Lanrobex.FormaDePgmtDaFacturaresumo
        ' The object built on the line above is replaced by the converter's result.
        ModoPadrao = Lanrobex.ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(Me.TabelaPagamentos2)

        Me.rodapeValorEntregue.Text = ModoPadrao.Valor_Total
        Me.rodapeValorCaixa.Text = ModoPadrao.Valor_Caixa
        Me.rodapeValorBanco.Text = ModoPadrao.Valor_Banco
        Me.rodapeValorPrazo.Text = ModoPadrao.Valor_a_prazo
        Me.rodapeFormasDePagamento.Text = ModoPadrao.Texto

        CALCULA_TROCO()
        VALIDAR_VENDA()

    End Sub

    ''T() PREENCHE A VARIAVEl rodapeEhChefeDeVendas  --------------------------
    Private Sub Form2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Stored as text ("True"/"False"); EDITAR_PRODUTO later compares this text with True.
        Me.rodapeEhChefeDeVendas.Text = CStr(EUPOSSO.GERIR_PRODUTO)

        ' Module "PS" hides the stock display; ADICIONAR_PRODUTO_NO_CESTO and ALTERAR_QUANTIDADE
        ' also skip their stock checks for "PS".
        Me.textoStockExistente.Visible = UCase(Me.rodapeCodigoModulo.Text) <> "PS"
        Me.textoAlertaStck.Visible = UCase(Me.rodapeCodigoModulo.Text) <> "PS"

        ' The footer text becomes a Boolean. When it is True, confirmation skips the registration
        ' with AGT and the debt of an FT, and the cash box and product combo turn black.
        EhVendaPadrao80 = Me.rodapeEhVendaPadrao.Text

        If EhVendaPadrao80 = True Then
            textoValorCaixa.BackColor = Color.Black
            textoValorCaixa.ForeColor = Color.White
            comboProduto.BackColor = Color.Black
            comboProduto.ForeColor = Color.White
            Me.legendaModoVendaPadrao.Visible = True

        End If

        ' The comparison ignores case and accepts either spelling for left; any other value,
        ' including an empty one, puts the panel on the right.
        Dim LADO_PAINEL As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.LADO_DO_PAINEL_NA_TELA_DE_VENDAS)
        If LADO_PAINEL = "ESQUERDO" Or LADO_PAINEL = "ESQUERDA" Then
            ContentorEsquerda.Dock = DockStyle.Left
        Else
            ContentorEsquerda.Dock = DockStyle.Right
        End If

        ' An FT is confirmed without a payment, so the payment combo, the cash box and their
        ' labels are hidden for it. PREPARAR_PAGAMENTOS sets the combo's visibility again at the
        ' end of loading.
        Dim EhFactura As Boolean = Me.rodapeCodigoTipoDocumento.Text <> "FT"
        Me.ComboFormaDePagamento.Visible = EhFactura

        Me.Label16.Visible = EhFactura

        Me.textoValorCaixa.Visible = EhFactura
        Me.Label17.Visible = EhFactura


        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Then
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If

        ' Must be set before INICIALIZAR_VENDA, which passes this cash code when it opens a new
        ' sale.
        Me.rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

        ' The order matters: the currency, series and CAE from PREPARAR_AMBIENTE_AO_CARREGAR feed
        ' the sale that INICIALIZAR_VENDA opens, and that sale's totals must be loaded before
        ' PREPARAR_PAGAMENTOS computes the cash split.
        PREPARAR_AMBIENTE_AO_CARREGAR()

        LISTAR_PRODUTOS_NO_BOMBO_BOX()

        INICIALIZAR_VENDA()
        PREPARAR_PAGAMENTOS()


    End Sub

    ''' <summary>
    ''' Each tick flips the indicator, so it blinks while the timer runs; DETALHAR_UM_PRODUTO turns
    ''' the timer on only when stock is at or below the minimum.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If Me.indicadorMinimo.Visible = True Then
            Me.indicadorMinimo.Visible = False
        Else
            Me.indicadorMinimo.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' The change is the delivered amount minus the amount to pay, both in the base currency, with
    ''' non-numeric text read as 0. Example: 5000 delivered against 4200 to pay stores 800. A
    ''' negative result shows as zero.
    ''' </summary>
    Private Sub CALCULA_TROCO()

        Dim ValorTroco, Entregue, Apagar As Double
        Entregue = 0

        If IsNumeric(Me.rodapeValorEntregue.Text) Then Entregue = Me.rodapeValorEntregue.Text
        Apagar = 0
        If IsNumeric(Me.rodapeTotalGeralaPagar.Text) Then Apagar = Me.rodapeTotalGeralaPagar.Text

        ValorTroco = Entregue - Apagar

        If ValorTroco >= 0 Then

            ' The legend shows the change in the sale's currency: with a rate of 400, the 800
            ' above appears as 2. The footer keeps the base-currency figure.
            Dim valor_no_formato_cliente As Double = ValorTroco / Me.rodapeTaxaCambio.Text
            Me.rodapeValorTroco.Text = ValorTroco
            Me.legendaTroco.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(valor_no_formato_cliente, True, Me.rodapeCodigoMoeda.Text, 4)

        Else
            Me.rodapeValorTroco.Text = "0"
            Me.legendaTroco.Text = "0.00 " & Me.rodapeCodigoMoeda.Text

        End If

        ' For an FT the whole amount to pay is put on term, replacing whatever split the payment
        ' form had set.
        If UCase(Me.rodapeCodigoTipoDocumento.Text) = "FT" Then
            Me.rodapeValorPrazo.Text = Apagar.ToString
            Me.rodapeValorCaixa.Text = "0"
            Me.rodapeValorBanco.Text = "0"
        End If

    End Sub

    Private Sub VALIDA_PRAZOS_DE_PAGAMENTO()

        Dim Resposta As String = "Sim"

    End Sub

    Private Sub textoValorBanco_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

    End Sub
    Private Sub textoValorBanco_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Handles the single-form path. The amount typed in the cash box is in the sale's currency and
    ''' becomes base currency through the rate (10 typed at a rate of 420 gives 4200 delivered). The
    ''' whole total, not the typed amount, goes to one part chosen by the form's related account.
    ''' rodapeTotalGeralaPagar must already hold a number, because it is converted without a check.
    ''' </summary>
    Private Sub digitar_valor_da_caixa()

        Dim Mode As String = Me.rodapeContaFormaPagamento.Text

        Dim ValorEntregue As Double = 0
        If IsNumeric(Me.textoValorCaixa.Text) Then
            ValorEntregue = Me.textoValorCaixa.Text * Me.rodapeTaxaCambio.Text
        End If

        Dim TotalGeral As Double = Me.rodapeTotalGeralaPagar.Text

        ' The account set by SELECCIONAR_FORMA decides the part, ignoring case: "CAIXA" gives
        ' cash, "BANCO" gives bank, and anything else, including "Múltiplas", gives term. Example:
        ' a total of 4200 on a "BANCO" form gives bank 4200, cash 0 and term 0.
        If UCase(Mode) = "CAIXA" Then
            Me.rodapeValorCaixa.Text = TotalGeral
            Me.rodapeValorBanco.Text = 0
            Me.rodapeValorPrazo.Text = 0

        ElseIf UCase(Mode) = "BANCO" Then
            Me.rodapeValorCaixa.Text = 0
            Me.rodapeValorBanco.Text = TotalGeral
            Me.rodapeValorPrazo.Text = 0

        Else
            Me.rodapeValorCaixa.Text = 0
            Me.rodapeValorBanco.Text = 0
            Me.rodapeValorPrazo.Text = TotalGeral

        End If

        Me.rodapeValorEntregue.Text = ValorEntregue

        Dim NomeDaFormaDePagamento As String = Me.ComboFormaDePagamento.Text
        Dim CodigoDaFormaDePagamento As String = Me.rodapeCodigoForma.Text

        Dim ModoPadrao As New Lanrobex.FormaDePgmtDaFacturaresumo
        ' The payment text stored here is what CONTINUAR_COM_A_VENDA_NOVA sends as the document's
        ' payment forms.
        ModoPadrao = Lanrobex.ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(Me.ComboFormaDePagamento.Text, CodigoDaFormaDePagamento, Mode, TotalGeral)
        Me.rodapeFormasDePagamento.Text = ModoPadrao.Texto

        CALCULA_TROCO()

    End Sub


    ''' <summary>
    ''' Loads the client by code from the "Cliente" table into the footers. The available credit is
    ''' the credit limit minus what the client owes now: a limit of 100000 with 30000 owed leaves
    ''' 70000, which the confirmation compares with the term part of an FT.
    ''' </summary>
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(ByVal Codigo_do_Cliente50 As String)

        Dim kilapi3 As New Lanrobex.KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim Tabela_De_Cliente As String = "Cliente"
        Dim acto_Cliente As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Tabela_De_Cliente)
        Dim Cliente_Actual As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Tabela_De_Cliente)
        ' The object built on the line above is replaced by the one the lookup returns.
        Cliente_Actual = acto_Cliente.BUSCAR_UM_CLIENTE_POR_CODIGO(Tabela_De_Cliente, Codigo_do_Cliente50)

        Me.rodapeCodigoCliente.Text = Cliente_Actual.Codigo_Cliente
        Me.rodapeApelido.Text = Cliente_Actual.Nome_Cliente
        Me.rodapeApelido2.Text = Cliente_Actual.Nome_Cliente

        Dim ValorQuantoDevo As Double = kilapi3.QUANTO_DEVE_ESTE_CLIENTE(Cliente_Actual.Codigo_Cliente)
        Dim CreditoDisponivel As Double = Cliente_Actual.Limite_de_credito - ValorQuantoDevo

        Me.rodapeMoradaDoClienteXML.Text = Cliente_Actual.MoradaDoClienteXML

        Me.rodapeCreditoActual.Text = ValorQuantoDevo
        Me.rodapeVolumeCredito.Text = Cliente_Actual.Limite_de_credito
        Me.rodapeCreditoClienteDisponivel.Text = CreditoDisponivel

        Me.rodapeNIFCli.Text = Cliente_Actual.Contribuinte
        Me.rodapeTelefoneCliente.Text = Cliente_Actual.Telefones_Todos
        Me.rodapeNumeroDeCompras.Text = Cliente_Actual.NumeroTotalDeComprasGERAL

        ' The delivery address starts as the client's own address; EDITAR_ENDERECO_DE_DESCARGA can
        ' replace it, and its readable form is derived from the same XML.
        Me.rodapeEnderecoDeDescargaXML.Text = Cliente_Actual.MoradaDoClienteXML
        Me.rodapeEnderecoLegivel.Text = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(Cliente_Actual.MoradaDoClienteXML)

    End Sub

    ''' <summary>
    ''' Every click goes to EXCLUIR_OU_VER_LOTEAMENTO, which acts only on column 6.
    ''' </summary>
    Private Sub tabelaProdutos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        EXCLUIR_OU_VER_LOTEAMENTO()
    End Sub

    ''' <summary>
    ''' SELECCIONAR_FORMA already runs digitar_valor_da_caixa for a single form, so the second call
    ''' gives the same split. With "Múltiplas Formas" the account is "Múltiplas", so this call puts
    ''' the whole total on term, with nothing delivered until the table is filled.
    ''' </summary>
    Private Sub ComboFormaDePagamento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        SELECCIONAR_FORMA()
        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    ''' <summary>
    ''' Runs on every change of the text, so the delivered amount, the split, the change and the
    ''' validation follow each keystroke; text that is not numeric counts as 0 delivered.
    ''' </summary>
    Private Sub textoValorCaixa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoValorCaixa.TextChanged

        digitar_valor_da_caixa()
        VALIDAR_VENDA()

    End Sub

    ''' <summary>
    ''' This handler and the three below all recompute everything from the whole payments table, so
    ''' running the calculation several times for one edit gives the same footers.
    ''' </summary>
    Private Sub TabelaPagamentos2_CellValidated(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValidated

        calcular_total_ENTREGU_MULTIPLAMENTE()

    End Sub

    Private Sub TabelaPagamentos2_CellValidating(sender As System.Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles TabelaPagamentos2.CellValidating
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    Private Sub TabelaPagamentos2_CellValueChanged(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValueChanged
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    Private Sub TabelaPagamentos2_MouseLeave(sender As Object, e As System.EventArgs) Handles TabelaPagamentos2.MouseLeave
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    ''' <summary>
    ''' Reads the currency chosen in comboMoeda through BUSCAR_UM_IMPOSTO_POR_CODIGO, which returns
    ''' a Moeda. It then builds the currency XML from the code, the USD total rounded to 4 decimals
    ''' and the rate. rodapeTotalGeralaPagarUSD must hold a number for CDbl.
    ''' </summary>
    Private Sub DEFINIR_MOEDA()

        Dim kixne9 As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        ' The object built on the line above is replaced by the lookup's result.
        kixne9 = xx1.BUSCAR_UM_IMPOSTO_POR_CODIGO(Me.comboMoeda.Text)
        Dim Preco_em_DOLAR As Double = Lanrobex.ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(CDbl(Me.rodapeTotalGeralaPagarUSD.Text), 4)

        Dim MOXML As Object = Lanrobex.MoedaAGT.CRIAR_MOEDA_XML(kixne9.CodigoMoeda, Preco_em_DOLAR, kixne9.TaxaDeCambio)

        ' These three footers are read later by the totals, the change legend and the final
        ' document.
        Me.rodapeCodigoMoeda.Text = kixne9.CodigoMoeda
        Me.rodapeTaxaCambio.Text = kixne9.TaxaDeCambio
        Me.rodapeMoedaXML.Text = MOXML


    End Sub


    ''' <summary>
    ''' The currency is set first so that the totals reload with the new rate; the cash split and
    ''' validation then use the reloaded amount to pay.
    ''' </summary>
    Private Sub comboMoeda_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged

        DEFINIR_MOEDA()
        CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
        digitar_valor_da_caixa()
        VALIDAR_VENDA()

    End Sub

    ''' <summary>
    ''' A reader sends Enter (character 13) after the code. Validation runs on every key, whether or
    ''' not a product was added.
    ''' </summary>
    Private Sub TextBox8_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8.KeyPress
        If e.KeyChar = Chr(13) Then
            ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS1()
        End If

        VALIDAR_VENDA()

    End Sub


    ''' <summary>
    ''' The combo shows product names, so the name is turned back into a product code and detailed
    ''' as type 1 (product code).
    ''' </summary>
    Private Sub comboProduto_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProduto.SelectedIndexChanged

        Dim kixne51 As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Codigo_do_produto As String = kixne51.BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(Me.comboProduto.Text)
        DETALHAR_UM_PRODUTO(Codigo_do_produto, 1)
    End Sub

    ''' <summary>
    ''' Needs a detailed product (the code footer is not "Vazio") and either a name in the combo or
    ''' at least two characters in the manual-code box. Example: an empty combo with manual code "A"
    ''' is refused. The price used is the product's price without discount and without tax.
    ''' </summary>
    Private Sub botaoAddProduto_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddProduto.Click

        If Me.rodapeCodigoProduto.Text <> "Vazio" And (Me.comboProduto.Text.Length > 0 Or Me.textoPesquisaPorCodigo.Text.Length > 1) Then

            If IsNumeric(Me.TextBox1.Text) Then
                Dim QUANT As Double = Me.TextBox1.Text
                Dim NovoPreco As Double = Me.rodapePrecoSemDescontoSemImposto.Text
                ADICIONAR_PRODUTO_NO_CESTO(NovoPreco, QUANT)
            Else
                Dim msgq As String = EU2.Adjectivo & "POR FAVOR INDIQUE UMA QUANTIDADE VÁLIDA"
                MessageBox.Show(msgq, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If

        Else

            Dim msgb As String = EU2.Adjectivo & "POR FAVOR SELECCIONE UM PRODUTO"
            MessageBox.Show(msgb, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If

        ' Runs after either branch, so a changed total reaches the cash split and the confirmation
        ' button.
        SELECCIONAR_FORMA()
        VALIDAR_VENDA()

    End Sub


    ''' <summary>
    ''' On Enter, the manual code is checked before the product is detailed as type 3; an unknown
    ''' code only changes the description text.
    ''' </summary>
    Private Sub textoPesquisaPorCodigo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textoPesquisaPorCodigo.KeyPress

        If e.KeyChar = Chr(13) Then

            Dim Codigo_do_produto As String = Me.textoPesquisaPorCodigo.Text

            Dim existe_este_codigo As Boolean = pp.EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_MANUAL(Codigo_do_produto)
            If existe_este_codigo = True Then
                DETALHAR_UM_PRODUTO(Codigo_do_produto, 3)

            Else
                Me.textoDescricaoProduto.Text = "PRODUTO NÃO ENCONTRADO!"

            End If

        End If

    End Sub


    ''' <summary>
    ''' Asks first. Every basket row is returned to stock, and only when all of them succeed is the
    ''' unconfirmed sale deleted and the form closed. If any row fails, the sale record stays and
    ''' the form stays open, and the rows that did succeed stay reversed.
    ''' </summary>
    Private Sub ANULAR_EMISSAO_DO_DOCUMENTO()

        Dim msg10 As String = "Tem certeza de que deseja cancelar" & vbNewLine & "a emissão deste documento?"
        Dim resposta As DialogResult = MessageBox.Show(msg10, "Ango Gestão/Cancelando uma venda!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If resposta = DialogResult.Yes Then
            '1. VOLTAR A POR O ESTOQUE QUE HÁ NA TABELA
            Dim Este_formulario_fechado As Boolean = LIMPAR_TODA_TABELA()
            ' Despite its name, this holds whether every row was reversed, as returned by
            ' LIMPAR_TODA_TABELA.
            If Este_formulario_fechado = True Then

                Dim Codigo_da_factura As String = Me.rodapeCodigoFactura.Text

                Dim Tudo_eliminado As Boolean = vvvvv.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(Codigo_da_factura)
                If Tudo_eliminado = True Then
                    MessageBox.Show("A emissão do documento foi cancelada!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Close()
                Else
                    MessageBox.Show("Falha: Não foi possívelmcancelar a venda!")
                End If

            Else
                Dim msg11 As String = "Não foi possível cancelar a eemissão do documento"
                Dim msg As String = String.Concat({msg11})
                MessageBox.Show(msg, "Confrmação de saída", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If

    End Sub

    ''' <summary>
    ''' A Yes only closes the form: the sale, its lines and the stock already taken stay as they
    ''' are. INICIALIZAR_VENDA reloads such a sale when rodapeCodigoDaVendaAberta names it.
    ''' </summary>
    Private Sub PAUSAR_A_EMISSAO()

        Dim msgs As String = String.Concat({"Esta opção permite manter o documento aberto"})
        Dim msgs1 As String = String.Concat({"E posteriormente poderá ser retomada!", vbNewLine, vbNewLine, "Deseja pausar a emissão do documento?"})
        Dim msgf As String = msgs & msgs1

        Dim resposta As DialogResult = MessageBox.Show(msgf, "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If resposta = DialogResult.Yes Then
            Me.Close()
        End If

    End Sub

#Region "INDRODUTOR DE DESCONTO"

    ''' <summary>
    ''' Applies three checks in order. A computer date earlier than the stored date opens the
    ''' warning window. An empty basket is refused. Then the credit test: confirmation goes ahead
    ''' when the available credit covers the term part, or the limit is not enforced, or the
    ''' document is not an FT.
    ''' </summary>
    Private Sub botaoConfirmarSo_Click(sender As System.Object, e As System.EventArgs) Handles botaoConfirmarSo.Click

        ' rodapeDataUltmoDocumento is set to the day the sale was started, at midnight, so this
        ' fails only when the clock now reads earlier than that.
        If (CDate(Me.rodapeDataUltmoDocumento.Text) <= Now) Then

            If ((Me.tabelaProdutos.Rows.Count) > 0) Then

                Dim CreditoDisponivel As Double = Me.rodapeCreditoClienteDisponivel.Text
                Dim TotalAprazo As Double = Me.rodapeValorPrazo.Text

                Dim ImporLimiteCredito As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Impor_limite_de_credito

                Dim Volume346 As Boolean = (CreditoDisponivel >= TotalAprazo)

                ' Example: 70000 available and 80000 on term blocks an FT while the limit is
                ' enforced; the same amounts on an FR pass.
                If Volume346 = True Or ImporLimiteCredito = False Or (UCase(Me.rodapeCodigoTipoDocumento.Text) <> "FT") Then

                    CONTINUAR_COM_A_VENDA_NOVA()

                Else

                    Dim motivo As String = "NÃO É POSSÍVEL CONTINUAR COM A VENDA!"
                    Dim descricao As String = "Porque excedeu o limite máximo de crédito do cliente."
                    Dim msg2 As String = motivo & vbNewLine & descricao
                    MessageBox.Show(msg2, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Stop)

                End If

            Else
                Dim msg3 As String = EU2.Adjectivo & "Não existem produtos no cexto!"
                Dim msg4 As String = "Portanto, a venda não serã confirmada."
                Dim msg As String = msg3 & vbNewLine & msg4
                MessageBox.Show(msg, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If

        Else
            Dim janela As New FrmRecuouDataBisbilhotando
            janela.ShowDialog()

        End If '##data

    End Sub


#End Region

#Region "FUNÇÕES DE SUPORTE OU DE APOIO À VENDA ACTUAL"

    ''' <summary>
    ''' Needs the financial-discount permission. The discount window receives the sale code and its
    ''' total with tax; after it closes, the totals reload from the database so the new discount
    ''' appears in the footers.
    ''' </summary>
    Private Sub EFECTUAR_DESCONTO()
        If EUPOSSO.FAZER_DESCONTO_FINANCEIRO = True Then

            Dim Janela_de_Desconto As New FrmAcordos

            Janela_de_Desconto.rodapeCodigoVenda.Text = Me.rodapeCodigoFactura.Text
            Janela_de_Desconto.rodapeValorDaVenda.Text = Me.rodapeTotalGeralComImposto.Text
            Janela_de_Desconto.rodapeActividade.Text = "Venda"
            Janela_de_Desconto.ShowDialog()

            VALIDAR_VENDA()
            CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
        Else
            Dim msg As String = EU2.Adjectivo & vbNewLine & "Não tem permissão para Fazer desconto Financeiro" & vbNewLine & "Contacte o administrador do Sistema."
            MessageBox.Show(msg, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If

    End Sub


    ''' <summary>
    ''' Only a client other than code "0" and not named "CONSUMIDOR FINAL" can have a delivery
    ''' address chosen. The choosing window returns its answer through the shared Codigo_do_momento,
    ''' reset to "Vazio" just before, so a code left by an earlier window is not mistaken for a
    ''' choice.
    ''' </summary>
    Private Sub EDITAR_ENDERECO_DE_DESCARGA()

        If UCase(Me.rodapeCodigoCliente.Text) <> "0" And Me.rodapeApelido2.Text <> "CONSUMIDOR FINAL" Then
            '0h: ANALISAR CONDIÇÕES PARA EXECUTAR O PROTOCOLO

            Codigo_do_momento = "Vazio"
            String_do_momento = "Vazio"

            Dim janela_de_Novos_enderecos_de_Cliente As New FrmEscolherEndereco
            janela_de_Novos_enderecos_de_Cliente.rodapeCodigoEntidade.Text = "Cliente"
            janela_de_Novos_enderecos_de_Cliente.rodapeCodigoCliente.Text = Me.rodapeCodigoCliente.Text
            janela_de_Novos_enderecos_de_Cliente.ShowDialog()

            ' Any value other than "Vazio", in any case, is taken as the code of the chosen
            ' address.
            If UCase(Codigo_do_momento) <> "VAZIO" And UCase(Codigo_do_momento) <> "VAZIO" Then

                Dim kixnetinta As New Lanrobex.EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
                Dim kixnecoach8 As New Lanrobex.EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
                ' The object built on the line above is replaced by the address the lookup
                ' returns.
                kixnecoach8 = kixnetinta.BUSCAR_UM_ENDERECO_POR_CODIGO(Codigo_do_momento)

                Me.rodapeEnderecoDeDescargaXML.Text = kixnecoach8.EnderecoXML
                Me.rodapeEnderecoLegivel.Text = kixnecoach8.EnderecoCompletoCALCULADO
                ' Ticking home delivery makes CONTINUAR_COM_A_VENDA_NOVA send this address as the
                ' place of delivery instead of the company's own.
                Me.selectorEntregaAoDomicilio.Checked = True

                Dim msg1 As String = String.Concat({"O endereço do cliente foi alterado com sucesso!"})
                Dim msg2 As String = "NOVO ENDEREÇO: " & kixnecoach8.EnderecoCompletoCALCULADO
                Dim msgfinal As String = String.Concat(msg1, vbNewLine, vbNewLine, msg2)

                MessageBox.Show(msgfinal, "Ango Gestão/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else
                Dim msg2d As String = String.Concat({"O endereço Não foi alterado!"})
                MessageBox.Show(msg2d, "Ango Gestão/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Stop)

            End If

        Else
            Dim msg3d As String = String.Concat({"A morada do consumidor final não será alterada!"})
            MessageBox.Show(msg3d, "Ango Gestão/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If

    End Sub



    ''' <summary>
    ''' rodapeGereStock is compared with True as text. After the stock window closes, the product is
    ''' detailed again so that the stock figures and the minimum-stock alert show the new quantity.
    ''' </summary>
    Private Sub ADICIONAR_ESTOQUE()

        '2:1 VERIFICA SE O USER TEM PERMISSAO
        If Me.rodapeGereStock.Text = True Then
            Dim Codigo_Da_Cesta1 As String = Me.rodapeCodigoDaVendaAberta.Text
            Dim Codigo_produto_Actual3 As String = Me.rodapeCodigoProduto.Text

            Dim Janela_Stock_add_Familiares As New FrmEstoqueAddPro2
            Janela_Stock_add_Familiares.rodapeCodigoProduto.Text = Codigo_produto_Actual3
            Janela_Stock_add_Familiares.ShowDialog()
            DETALHAR_UM_PRODUTO(Codigo_produto_Actual3, 1)

        Else
            Dim msg11, msg22, msg44, msgfinal As String
            msg11 = "Está tentando adicionar stock!"
            msg22 = "Mas, notamos que não tem permissão para isso."
            msg44 = "Por favor, contacte o administrador."
            msgfinal = String.Concat(msg11, vbNewLine, msg22, vbNewLine, vbNewLine, msg44)
            MessageBox.Show(msgfinal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If

    End Sub

    ''' <summary>
    ''' Counts the basket rows whose column 1 (the product name) equals the given name, ignoring
    ''' case, so "Arroz" matches "ARROZ". Returns True for one or more matches and False for an
    ''' empty basket.
    ''' </summary>
    Private Function ESTE_PRODUTO_TA_NO_SEXTO(ByVal Nome_do_Produto50 As String) As Boolean

        Dim MyStyle3 As New System.Windows.Forms.DataGridViewCellStyle

        Dim LinhasNoFormulario As Integer = Me.tabelaProdutos.Rows.Count
        Dim Numero_de_produtos As Double = 0
        Dim ValorActual As String
        For L As Integer = 0 To LinhasNoFormulario - 1
            ValorActual = Me.tabelaProdutos.Rows(L).Cells(1).Value ' Nome do produto

            If UCase(ValorActual) = UCase(Nome_do_Produto50) Then
                Numero_de_produtos = Numero_de_produtos + 1

            End If

        Next
        ESTE_PRODUTO_TA_NO_SEXTO = (Numero_de_produtos) > 0

    End Function

    ''' <summary>
    ''' Only a sales chief may edit, and only a product that is not in the basket, checked by the
    ''' name in comboProduto. After editing, the product is detailed again so the footers match what
    ''' was saved.
    ''' </summary>
    Private Sub EDITAR_PRODUTO()

        ' 1: PODE EDITAR ANTES DE EDITAR O PRODUTO
        If Me.rodapeEhChefeDeVendas.Text = True Then

            Dim Codigo_da_Factura_Actual As String = Me.rodapeCodigoFactura.Text
            Dim Codigo_produto_Actual As String = Me.rodapeCodigoProduto.Text

            Dim Quant_que_tem_no_sexto As Boolean = ESTE_PRODUTO_TA_NO_SEXTO(Me.comboProduto.Text)

            If Not Quant_que_tem_no_sexto = True Then
                Dim Janela_de_Edicao_de_Produto As New F02ProdutosPro
                Janela_de_Edicao_de_Produto.rodapeCodigoProduto.Text = Codigo_produto_Actual
                Janela_de_Edicao_de_Produto.ShowDialog()
                DETALHAR_UM_PRODUTO(Codigo_produto_Actual, 1)
            Else
                Dim msg11, msg22 As String
                msg11 = "O produto que pretende editar está no cesto!"
                msg22 = "Exclua ele do cesto e tente novamente."
                Dim msg_final As String = msg11 & vbNewLine & msg22
                MessageBox.Show(msg_final, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Else
            Dim msg11, msg22, msg44, msgfinal As String
            msg11 = "Está tentando Editar o produto!"
            msg22 = "Mas, notamos que não tem permissão para isso."
            msg44 = "Por favor, contacte o administrador."
            msgfinal = String.Concat(msg11, vbNewLine, msg22, vbNewLine, vbNewLine, msg44)
            MessageBox.Show(msgfinal, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If

    End Sub

    ''' <summary>
    ''' The finder returns through the shared Codigo_do_momento, cleared first. Only a code that is
    ''' neither empty nor "Vazio" loads a client. This changes only the footers; the sale receives
    ''' the new client when CONTINUAR_COM_A_VENDA_NOVA sends them at confirmation.
    ''' </summary>
    Private Sub BUSCAR_CLIENTE()

        String_do_momento = ""
        Codigo_do_momento = ""

        Dim Janela_buscador_de_Clientes As New FrmClienteTelaDeVenda
        Janela_buscador_de_Clientes.ShowInTaskbar = False
        Janela_buscador_de_Clientes.rodapeEntidade.Text = "Cliente"

        Janela_buscador_de_Clientes.ShowDialog()
        If UCase(Codigo_do_momento) <> "VAZIO" And Codigo_do_momento <> "" Then

            BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_momento)

        End If

    End Sub

    Private Sub botaoCambiarEndereco_Click(sender As System.Object, e As System.EventArgs)
        EDITAR_ENDERECO_DE_DESCARGA()
    End Sub

    Private Sub botaoDescontoGlobal_Click(sender As System.Object, e As System.EventArgs)
        EFECTUAR_DESCONTO()
    End Sub

    ''' <summary>
    ''' Acts on the selected cell rather than on the event's cell: column 1 (the name) changes the
    ''' price, column 3 (the quantity) changes the quantity, and any other column does nothing.
    ''' Coluna_actual holds a row index.
    ''' </summary>
    Private Sub tabelaProdutos_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        Dim Coluna_actual As Integer = Me.tabelaProdutos.SelectedCells(0).RowIndex
        Dim precol As Integer = 1
        Dim Quantc As Integer = 3
        If Me.tabelaProdutos.SelectedCells(0).ColumnIndex = precol Then
            ALTERAR_PRECO()
        ElseIf Me.tabelaProdutos.SelectedCells(0).ColumnIndex = Quantc Then
            ALTERAR_QUANTIDADE()
        End If


    End Sub

    ''' <summary>
    ''' A double-click on the stock alert opens stock entry for the product currently detailed.
    ''' </summary>
    Private Sub textoAlertaStck_DoubleClick(sender As System.Object, e As System.EventArgs) Handles textoAlertaStck.DoubleClick
        ADICIONAR_ESTOQUE()
    End Sub
#End Region

    Private Sub botaoAdicionar_Click(sender As System.Object, e As System.EventArgs)
        BUSCAR_CLIENTE()

    End Sub

    Private Sub rodapeApelido2_DoubleClick(sender As System.Object, e As System.EventArgs) Handles rodapeApelido2.DoubleClick
        BUSCAR_CLIENTE()

    End Sub

#Region "A VENDA NO CESTO"

    ''' <summary>
    ''' Footers of the test mode, the date, the title, the series of the document type, the
    ''' currency and the company's activity.
    ''' </summary>
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()
        ' The footer labels, which carry the screen's state, are visible only in test mode.
        Dim EmTeste As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        For Each Rodape As Control In {Rodape1, Rodape2, Rodape3, Rodape4, Rodape5, Rodape6, Rodape7, ContentorMeusRodape}
            Rodape.Visible = EmTeste
        Next
        rodapeData.Text = Now.Date
        ' Only VD has its own title; every other type, FT included, gets the factura/recibo title.
        If UCase(rodapeCodigoTipoDocumento.Text) = "VD" Then
            Me.Text = "EMISSÃO DE VENDA À DINHEIRO"
        Else
            Me.Text = "EMISSÃO DE FACTURA/RECIBO"
        End If
        ' FT keeps its own series; every other type takes the FR series.
        Dim Tipo As String = If(UCase(rodapeCodigoTipoDocumento.Text) = "FT", "FT", "FR")
        rodapeCodigoSerie.Text = Lanrobex.Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Tipo)
        ' The text is set while the list is still empty, so no change of currency runs yet.
        comboMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeCodigoMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeTaxaCambio.Text = NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio
        ' Only the codes returned by LISTAR_TODOS_CODIGOS can be picked; the current code was
        ' already placed in the text above.
        comboMoeda.Items.Clear()
        For Each CodigoMoeda As String In xx1.LISTAR_TODOS_CODIGOS()
            comboMoeda.Items.Add(CodigoMoeda)
        Next
        ' The CAE is passed when a new sale is opened and again at confirmation.
        rodapeCAE.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE
    End Sub

    ''' <summary>
    ''' The same names fill the drop-down list and its autocomplete, and
    ''' comboProduto_SelectedIndexChanged turns the chosen name back into a code, so these names act
    ''' as lookup keys.
    ''' </summary>
    Private Sub LISTAR_PRODUTOS_NO_BOMBO_BOX()
        comboProduto.Items.Clear()
        For Each Nome As String In pp.LISTAR_TODOS_NOMES_DOS_PRODUTOS(False)
            comboProduto.Items.Add(Nome)
            comboProduto.AutoCompleteCustomSource.Add(Nome)
        Next
    End Sub

    ''' <summary>
    ''' With no open sale a new one is opened for the client in the footer (the callers leave the
    ''' invoice "Novo" or "Vazio"); an open sale, or an invoice code given, is loaded.
    ''' </summary>
    Private Sub INICIALIZAR_VENDA()
        Dim Aberta As String = UCase(rodapeCodigoDaVendaAberta.Text)
        Dim Factura As String = UCase(rodapeCodigoFactura.Text)
        ' An empty or "Vazio" client becomes "0" before the lookup, so the lookup always receives
        ' a code.
        If rodapeCodigoCliente.Text = "" Or UCase(rodapeCodigoCliente.Text) = "VAZIO" Then rodapeCodigoCliente.Text = "0"
        BUSCAR_E_TETALHAR_CLIENTE(rodapeCodigoCliente.Text)
        ' This is the date that botaoConfirmarSo_Click compares with the clock.
        rodapeDataUltmoDocumento.Text = Now.Date
        ' A new sale is created only when neither an open sale nor an invoice is given. Examples:
        ' open "" with invoice "Novo" creates one, with status "P"; open "" with invoice "123"
        ' keeps 123 and loads it; an open sale code replaces the invoice code.
        If (Aberta = "VAZIO" Or Aberta = "") And (Factura = "NOVO" Or Factura = "VAZIO" Or Factura = "") Then
            ' The returned code becomes the invoice footer, which every later read or write of
            ' this sale uses.
            rodapeCodigoFactura.Text = vvvvv.ADICIONAR_VENDA_INICIALIZADA(rodapeCodigoCaixa.Text, NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual,
                        NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual, rodapeCodigoCliente.Text, rodapeApelido.Text, Now, rodapeCodigoTipoDocumento.Text,
                        rodapeNIFCli.Text, rodapeTelefoneCliente.Text, "P", NAVEGANDO.NÓS_SOMOS.EnderecoXML, rodapeEnderecoDeDescargaXML.Text,
                        EU2.USER_NAME, EU2.USER_NAME, EU2.NOME_COMPLETO, rodapeCAE.Text, "Aqui", rodapeCodigoPreVenda.Text, rodapeCodigoPreVendaAGT.Text)
        ElseIf Not (Aberta = "VAZIO" Or Aberta = "") Then
            rodapeCodigoFactura.Text = rodapeCodigoDaVendaAberta.Text
        End If
        If UCase(rodapeCodigoTipoDocumento.Text) = "FT" Then
            ' FT is confirmed without payment and carries the due period.
            ComboFormaDePagamento.Enabled = False
            textoValorCaixa.Enabled = False
            ' The due period for an FT comes from the settings and, at confirmation, sets the
            ' debt's due date; every other type gets 0 days.
            rodapePrazo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura
        Else
            rodapePrazo.Text = "0"
        End If
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    ''' <summary>
    ''' The sale's lines in the basket and its totals (from the lines, the financial discount and
    ''' the advance) in the footers and the legends, in the sale's currency.
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(ByVal Codigo_Venda50 As String)
        Dim Moeda As String = rodapeCodigoMoeda.Text
        ' A rate that is not numeric, or is zero, falls back to 1, so the divisions below cannot
        ' divide by zero and the legends then show base amounts.
        Dim Cambio As Double = If(IsNumeric(rodapeTaxaCambio.Text) AndAlso CDbl(rodapeTaxaCambio.Text) <> 0, CDbl(rodapeTaxaCambio.Text), 1)
        ' All totals come from the sale's lines in the database, computed for this currency and
        ' rate.
        Dim Totais As New Lanrobex.VendaDetalheResumoGeral2(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Codigo_Venda50, Moeda, Cambio)
        rodapeTotalGeralCMV.Text = Totais.TotalCurstoDasExistencias
        rodapeTotalGeralSemDesconto.Text = Totais.TotalSemDescontos
        rodapeTotalGeralDescontoComercial.Text = Totais.TotalDescontoComercial
        rodapeTotalGeralDescontoFinanceiro.Text = Totais.TotalDescontoFinanceiro
        rodapeTotalGeralIva.Text = Totais.TotalDoIva
        rodapeTotalGeralComImposto.Text = Totais.TotalComDescontoComercialComIva
        rodapeTotalGeralComDescontoFinanceiro.Text = Totais.TotalComDescontoFinanceiro
        rodapeTotalGeralTributavel.Text = Totais.TotalTributavel
        rodapeTotalGeralDebitoOuCredito.Text = Totais.ValorDebitoOuCredito
        rodapeValorAdiantado.Text = Totais.ValorAdiantado
        rodapeTotalGeralaPagar.Text = Totais.TotalFinalaPagarAOA
        rodapeTotalGeralaPagarUSD.Text = Totais.TotalFinalaPagarUSD
        rodapeTotalRetencaoNaFonte.Text = "0"
        ' A null or empty agreements value becomes "Vazio", the placeholder used across the
        ' footers.
        rodapeAcordosXML.Text = If(IsDBNull(Totais.AcordosXML) OrElse CStr(Totais.AcordosXML) = "", "Vazio", CStr(Totais.AcordosXML))
        rodapeTotalDeItens.Text = Totais.Lista_de_Itens.Count

        ' The base amounts are divided by the rate to appear in the sale's currency: 42000 at a
        ' rate of 420 shows as 100. The final legend below takes the USD total as given, without
        ' dividing.
        legendaPrecoTotal.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Totais.TotalSemDescontos / Cambio, True, Moeda, 4)
        legendaDesconto.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Totais.TotalDescontoComercial / Cambio, True, Moeda, 4)
        legendaIVA.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Totais.TotalDoIva / Cambio, True, Moeda, 4)
        legendaDescontoGlobal.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Totais.TotalDescontoFinanceiro / Cambio, True, Moeda, 4)
        legendaAdiantamento.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Totais.ValorAdiantado / Cambio, True, Moeda, 4)
        legendaPrecoFinal2.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Totais.TotalFinalaPagarUSD, True, Moeda, 4)

        ' Columns: 1 name, 3 quantity, 5 line code, 8 product code, 9 unit price without tax.
        tabelaProdutos.Rows.Clear()
        Dim Numero As Integer = 0
        For Each Item As Lanrobex.VendaDetalheResumo00 In Totais.Lista_de_Itens
            Numero += 1
            tabelaProdutos.Rows.Add(Numero, Item.Nome_Prod, Item.Preco_Unitario_Com_imposto.ToString("#,##0.00"), Item.Qtd,
                                    Item.Total_com_imposto.ToString("#,##0.00"), Item.Codigo_Item, Nothing, "Lotes", Item.CodigoProduto, Item.Preco_Unitario_nao_descontado_sem_IVA)
        Next
        ' No cell stays selected after the rebuild, so the click handlers act only on a cell the
        ' user then clicks.
        tabelaProdutos.ClearSelection()
    End Sub

    ''' <summary>
    ''' Loads a product found by its code (1), bar code (2) or manual code (3) into the footers,
    ''' with its stock; a stock at or under the minimum blinks the alert.
    ''' </summary>
    Private Sub DETALHAR_UM_PRODUTO(ByVal Codigo_do_Produto_Informado50 As String, ByVal Tipo_1Codigo_2Barcode_3ManualCode50 As Integer)
        ' Type 2 searches by bar code and type 3 by manual code; every other value, 1 included,
        ' searches by product code. The configured maximum-limit flag is passed to each search.
        Dim Limite As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo
        Dim Produto As Lanrobex.Produto
        If Tipo_1Codigo_2Barcode_3ManualCode50 = 2 Then
            Produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_DE_BARRAS(Codigo_do_Produto_Informado50, Limite)
        ElseIf Tipo_1Codigo_2Barcode_3ManualCode50 = 3 Then
            Produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_MANUAL(Codigo_do_Produto_Informado50, Limite)
        Else
            Produto = pp.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Codigo_do_Produto_Informado50, Limite)
        End If
        ' A product not found sets the code footer to "Vazio", which the add button and the reader
        ' check. The other footers keep the values of the previous product.
        If String.IsNullOrEmpty(Produto.CodigoProduto) Then
            rodapeCodigoProduto.Text = "Vazio"
            textoDescricaoProduto.Text = "PRODUTO NÃO ENCONTRADO!"
            Exit Sub
        End If
        textoDescricaoProduto.Text = Produto.Designacao
        rodapeCodigoProduto.Text = Produto.CodigoProduto
        rodapePrecoSemDescontoSemImposto.Text = Produto.Preco_de_Venda_sem_Desconto_Sem_Imposto
        rodapeDescontodeUmProduto.Text = Produto.Desconto_Comercial_de_Promocao
        rodapeTaxaDesconto.Text = Produto.TaxaDesconto_de_Promocao
        rodapePrecoComDescontoSemIVA.Text = Produto.Preco_de_Venda_com_Desconto_Sem_Imposto
        rodapeTaxaDoIVA.Text = Produto.Taxa_do_IVA
        rodapeIVA.Text = Produto.Imposto_de_Consumo
        rodapePrecoComDescontoComIVA.Text = Produto.Preco_de_Venda_Com_Desconto_Com_Imposto
        textoPrecoUnitarioVisulizacao.Text = Produto.Preco_de_Venda_Com_Desconto_Com_Imposto.ToString("#,##0.00")
        rodapeValeIva.Text = Produto.Vale_IVA
        rodapeCodigoMotivo.Text = Produto.CodigoMotivo
        rodapeMotivo.Text = Produto.Nome_motivo
        rodapeUnidade.Text = Produto.Nome_Unidade
        rodapeTempodeGarantia.Text = Produto.TempoDeGarantia
        rodapeCodigoImposto.Text = Produto.CodigoDoImpostoAGT
        rodapeNomeImposto.Text = Produto.NomeDoImposto
        rodapeCodigoCategoriaImposto.Text = Produto.CodigoCategoriaImposto

        ' Available stock is set equal to the stock on hand. ADICIONAR_PRODUTO_NO_CESTO checks
        ' against it, and ALTERAR_QUANTIDADE adds the line's own units to it.
        Dim Stock As Integer = New Lanrobex.LoteEstoque(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_QUANTIDADE_EXISTENTE_NO_ESTOQUE_DESTE_PRODUTO_AGORA(Produto.CodigoProduto)
        rodapeEstoque.Text = Stock
        rodapeEstoqueMinimo.Text = Produto.StockMinimo
        rodapeEstoqueDisponivel.Text = Stock
        textoStockExistente.Text = Stock & " " & Produto.Nome_Unidade
        ' Example: stock 3 with a minimum of 5 starts the blinking and shows the indicator; stock
        ' 6 stops it and hides the indicator.
        Timer1.Enabled = Stock <= Produto.StockMinimo
        indicadorMinimo.Visible = Stock <= Produto.StockMinimo
    End Sub

    ''' <summary>
    ''' Takes the quantity out of stock and puts it in the basket at the price given (the unit
    ''' tax follows the price): a new line, or more on the product's line.
    ''' </summary>
    Private Sub ADICIONAR_PRODUTO_NO_CESTO(ByVal Preco50 As Double, ByVal Quantidade50 As Double)
        ' Zero or negative quantities are refused, and so is a quantity above the available stock,
        ' except in module "PS".
        If Quantidade50 <= 0 Then
            MessageBox.Show("A quantidade deve ser maior que zero!")
        ElseIf CDbl(rodapeEstoqueDisponivel.Text) < Quantidade50 And UCase(rodapeCodigoModulo.Text) <> "PS" Then
            MessageBox.Show("Não existe stock para a quantidade solicitada!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim Venda As String = rodapeCodigoFactura.Text
            Dim Produto As String = rodapeCodigoProduto.Text
            Dim Motivo As String = "Na emissão de uma venda (REF. " & Venda & ")"
            ' Stock is reduced before the basket changes; the lots it returns give the cost of
            ' goods sold (CMV) for this quantity.
            Dim Lotes As List(Of Lanrobex.ItemDetalhe) = est.REDUZIR_PRODUTOS_NO_STOCK(Produto, Quantidade50, EU2.USER_NAME, Motivo, False, ControlarStoque)
            Dim CMV As Double = New Lanrobex.LoteamentoCALC(Lotes).CMV
            ' When the product already has a line, only its quantity, CMV and lots grow, and
            ' Preco50 is not used. REFAZER_LINHA removes the line first so that the new price is
            ' applied.
            If dv.JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(Venda, Produto) Then
                dv.INCREMENTAR_QUANTIDADE(dv.BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(Venda, Produto), Venda, Produto, Quantidade50, CMV, Lotes)
            Else
                ' Only a product liable to VAT carries its rate. The unit VAT is the discounted
                ' price times the rate: price 1000, discount 100 and rate 14 give (1000 − 100) ×
                ' 14 / 100 = 126.
                Dim Taxa As Double = If(CBool(rodapeValeIva.Text), CDbl(rodapeTaxaDoIVA.Text), 0)
                Dim Desconto As Double = rodapeDescontodeUmProduto.Text
                Dim Iva As Double = (Preco50 - Desconto) * Taxa / 100
                dv.ADICIONAR1(Venda, Produto, textoDescricaoProduto.Text, Preco50, Quantidade50, CMV, Iva, Taxa, Now.Date, Desconto, rodapeUnidade.Text,
                              rodapeMotivo.Text, rodapeCodigoMotivo.Text, rodapeTempodeGarantia.Text, rodapeCodigoImposto.Text, rodapeNomeImposto.Text,
                              rodapeCodigoCategoriaImposto.Text, Lotes, rodapeTaxaDesconto.Text)
            End If
            rodapeTotalGeralDescontoFinanceiro.Text = "0"
            ' The reload brings the new line and totals from the database; detailing the product
            ' again then shows its stock after the reduction, so the next add is checked against
            ' it.
            CARREGAR_TODOS_DETALHES_DA_VENDA(Venda)
            DETALHAR_UM_PRODUTO(Produto, 1)
        End If
    End Sub

    ' The reader's code ends with Enter: the product of that bar code goes in the basket, one unit.
    Private Sub ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS1()
        ' One unit is added at the price without discount or tax; the box is cleared afterwards
        ' whether or not the code was found, ready for the next scan.
        DETALHAR_UM_PRODUTO(TextBox8.Text, 2)
        If rodapeCodigoProduto.Text <> "Vazio" Then
            ADICIONAR_PRODUTO_NO_CESTO(CDbl(rodapePrecoSemDescontoSemImposto.Text), 1)
        End If
        TextBox8.Text = ""
        SELECCIONAR_FORMA()
    End Sub

    ''' <summary>
    ''' The line's product goes back to stock and comes in again with the new price or quantity.
    ''' </summary>
    Private Sub REFAZER_LINHA(ByVal Linha As DataGridViewRow, ByVal Preco50 As Double, ByVal Quantidade50 As Double)
        ' The product code is in column 8 and the line code in column 5. EXCLUIR_ITEM1 returns the
        ' line's units to stock and removes the line, so the add that follows creates a new line
        ' at the given price instead of incrementing.
        Dim Produto As String = CStr(Linha.Cells(8).Value)
        Dim Razao As String = "Alteração na venda nº " & rodapeCodigoFactura.Text & ", pelo utilizador [" & EU2.USER_NAME & "]"
        If ff1.EXCLUIR_ITEM1(Produto, CStr(Linha.Cells(5).Value), EU2.USER_NAME, ControlarStoque, Razao) Then
            ' The product is detailed again so the available stock includes the units just
            ' returned, before the add checks it.
            DETALHAR_UM_PRODUTO(Produto, 1)
            ADICIONAR_PRODUTO_NO_CESTO(Preco50, Quantidade50)
            ' The reload also covers the case where the add is refused: the basket is then shown
            ' without the removed line.
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
            SELECCIONAR_FORMA()
        Else
            MessageBox.Show("Não foi possível actualiar os dados!" & vbNewLine & "Por favor, tente novamente", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Needs the product-management permission. The input starts from the line's price without tax
    ''' (column 9), and the line's quantity (column 3) is kept. Cancelling gives "" and does
    ''' nothing; "0" is accepted; "-5" or "abc" shows the error.
    ''' </summary>
    Private Sub ALTERAR_PRECO()
        Dim Linha As DataGridViewRow = tabelaProdutos.Rows(tabelaProdutos.SelectedCells(0).RowIndex)
        If EUPOSSO.GERIR_PRODUTO = True Then
            Dim Preco As String = InputBox("DIGITE O NOVO PREÇO (SEM IMPOSTO):", "Alterando o preço:", CStr(Linha.Cells(9).Value))
            If IsNumeric(Preco) AndAlso CDbl(Preco) >= 0 Then
                REFAZER_LINHA(Linha, CDbl(Preco), CDbl(Linha.Cells(3).Value))
            ElseIf Preco <> "" Then
                MessageBox.Show("O valor deve ser positivo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Está tentando alterar o preço!" & vbNewLine & "Mas, notamos que não tem permissão para tal.", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub ALTERAR_QUANTIDADE()
        Dim Linha As DataGridViewRow = tabelaProdutos.Rows(tabelaProdutos.SelectedCells(0).RowIndex)
        ' The input starts from the line's current quantity (column 3), and the price in column 9
        ' is kept.
        Dim Quantidade As String = InputBox("DIGITE A QUANTIDADE:", "Alterando a quantidade:", CStr(Linha.Cells(3).Value))
        If IsNumeric(Quantidade) AndAlso CDbl(Quantidade) > 0 Then
            ' The line's own units go back to stock first, so they count as available.
            DETALHAR_UM_PRODUTO(CStr(Linha.Cells(8).Value), 1)
            ' Example: 2 in stock plus 3 on the line allows up to 5, while 6 is refused; module
            ' "PS" skips the check.
            If CDbl(rodapeEstoqueDisponivel.Text) + CDbl(Linha.Cells(3).Value) >= CDbl(Quantidade) Or UCase(rodapeCodigoModulo.Text) = "PS" Then
                REFAZER_LINHA(Linha, CDbl(Linha.Cells(9).Value), CDbl(Quantidade))
            Else
                MessageBox.Show("Não existe stock para a quantidade pretendida!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        ElseIf Quantidade <> "" Then
            MessageBox.Show("A quantidade deve ser maior que zero!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ' A click on the EXCLUIR column (6) takes the line out of the basket and its units back to stock.
    Private Sub EXCLUIR_OU_VER_LOTEAMENTO()
        ' Nothing happens when no cell is selected or the selected cell is not in column 6.
        If tabelaProdutos.SelectedCells.Count = 0 OrElse tabelaProdutos.SelectedCells(0).ColumnIndex <> 6 Then Exit Sub
        Dim Linha As DataGridViewRow = tabelaProdutos.Rows(tabelaProdutos.SelectedCells(0).RowIndex)
        Dim Razao As String = "Cancelamento da venda nº " & rodapeCodigoFactura.Text & ", pelo utilizador [" & EU2.USER_NAME & "]"
        ' Only on success is the basket reloaded and the payment form refreshed, so the totals
        ' drop by the removed line.
        If ff1.EXCLUIR_ITEM1(CStr(Linha.Cells(8).Value), CStr(Linha.Cells(5).Value), EU2.USER_NAME, ControlarStoque, Razao) Then
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
            SELECCIONAR_FORMA()
        Else
            MessageBox.Show("Não foi possível excluir este item!" & vbNewLine & "Por favor, tente novamente", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Fills both the payment combo and the several-forms table from the payment forms. Each table
    ''' row holds the code, the name, an empty amount and the related account. Clearing the table
    ''' here also discards any amounts already typed in it.
    ''' </summary>
    Private Sub LISTAR_FORMA_DE_PAGAMENTO()
        ComboFormaDePagamento.Items.Clear()
        TabelaPagamentos2.Rows.Clear()
        For Each Forma As Lanrobex.FormasDePagamentoBD In fm.LISTAR_TODAS_FORMAS(True)
            ComboFormaDePagamento.Items.Add(Forma.Designacao)
            ' "MF" is offered in the combo but gets no row in the table of several forms.
            If Forma.CodigoAGT <> "MF" Then TabelaPagamentos2.Rows.Add(Forma.CodigoAGT, Forma.Designacao, "", Forma.ContaRelacionada)
        Next
        ' This entry is added last and is the text that SELECCIONAR_FORMA tests to switch to the
        ' table.
        ComboFormaDePagamento.Items.Add("Múltiplas Formas")
        ' The panel grows with the number of rows: 4 rows give 16 + 24 × 4 + 5 = 117.
        PanelMultiplosPagamentos.Height = 16 + 24 * TabelaPagamentos2.Rows.Count + 5
    End Sub

    ''' <summary>
    ''' One payment form fills the footers from its record (an empty choice is "Numerário") and
    ''' takes what is typed in the cash box; "Múltiplas Formas" opens the table of forms instead.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()
        ' For a single form, the form found by its name gives the account that decides the cash,
        ' bank or term part in digitar_valor_da_caixa, and the code that goes into the payment
        ' text.
        If ComboFormaDePagamento.Text <> "Múltiplas Formas" Then
            PanelMultiplosPagamentos.Visible = False
            PanelEsquerdaCaixa.Visible = True
            Dim Designacao As String = If(Trim(ComboFormaDePagamento.Text) = "", "Numerário", ComboFormaDePagamento.Text)
            Dim Forma As Lanrobex.FormasDePagamentoBD = dd1.BUSCAR_UMA_FORMA(Designacao)
            rodapeContaFormaPagamento.Text = Forma.ContaRelacionada
            rodapeCodigoForma.Text = Forma.CodigoAGT
            digitar_valor_da_caixa()
        Else
            ' With several forms, the footers become "Múltiplas", the table is listed again with
            ' empty amounts and nothing counts as delivered until it is filled. Clearing the cash
            ' box also raises its TextChanged handler when the text changes.
            PanelMultiplosPagamentos.Visible = True
            PanelEsquerdaCaixa.Visible = False
            rodapeFormasDePagamento.Text = "Múltiplas"
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoForma.Text = "Múltiplas"
            textoValorCaixa.Text = ""
            LISTAR_FORMA_DE_PAGAMENTO()
            rodapeValorEntregue.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' The confirmation stays off until the discount is not negative, what was handed over covers
    ''' what is to pay (an FT is paid later) and the basket holds a product.
    ''' </summary>
    Private Sub VALIDAR_VENDA()
        ' Text that is not numeric counts as 0. The first rule broken sets the message: a negative
        ' discount, then too little delivered (not checked for an FT), then an empty basket.
        ' Example: an FR with 4200 to pay and 4000 delivered fails, while the same FT goes on to
        ' the basket check.
        Dim Entregue As Double = If(IsNumeric(rodapeValorEntregue.Text), CDbl(rodapeValorEntregue.Text), 0)
        Dim APagar As Double = If(IsNumeric(rodapeTotalGeralaPagar.Text), CDbl(rodapeTotalGeralaPagar.Text), 0)
        Dim Desconto As Double = If(IsNumeric(rodapeTotalGeralDescontoFinanceiro.Text), CDbl(rodapeTotalGeralDescontoFinanceiro.Text), 0)
        Dim Mensagem As String = "Correcto!"
        If Desconto < 0 Then
            Mensagem = "O valor do desconto informado é negativo!"
        ElseIf Entregue < APagar And UCase(rodapeCodigoTipoDocumento.Text) <> "FT" Then
            Mensagem = "O valor entregue é inferior ao Valor líquido!"
        ElseIf tabelaProdutos.Rows.Count = 0 Then
            Mensagem = "Não existe produtos no cexto!"
        End If
        legendaValidaPagamento.Text = Mensagem
        legendaValidaPagamento.ForeColor = If(Mensagem = "Correcto!", Color.Green, Color.Red)
        legendaValidaPagamento.Visible = True
        botaoConfirmarSo.Enabled = Mensagem = "Correcto!"
    End Sub

    ''' <summary>
    ''' Finishes the sale: its footers go to the AGT register, which numbers and signs the
    ''' document; the sale is confirmed with them, the client's statistics move, an FT's part on
    ''' credit becomes a debt, and the document is printed.
    ''' </summary>
    Private Sub CONTINUAR_COM_A_VENDA_NOVA()
        ' Numero reads every footer amount, turning text that is not a number into 0, so the sale
        ' is built even from empty footers.
        Dim Numero = Function(Texto As String) If(IsNumeric(Texto), CDbl(Texto), 0)
        ' With home delivery ticked, the delivery address is the client's chosen one and the place
        ' is "Ali"; otherwise it is the company's own address and "Aqui". An FT sends "Vazio" as
        ' its payment forms.
        Dim Entrega As Boolean = selectorEntregaAoDomicilio.Checked
        Dim Venda As New Lanrobex.FinalizacaoDeVenda With {
            .CodigoVenda = rodapeCodigoFactura.Text, .CodigoCliente = rodapeCodigoCliente.Text, .NomeCliente = rodapeApelido.Text,
            .NIF = rodapeNIFCli.Text, .TelefoneCliente = rodapeTelefoneCliente.Text, .CodigoTipoDoc = rodapeCodigoTipoDocumento.Text,
            .CaeAGT = rodapeCAE.Text, .Serie = rodapeCodigoSerie.Text, .Username = EU2.USER_NAME, .DataVenda = Now.Date, .DataHoraVenda = Now,
            .DataDataEntrega = textoDataEnvioDaMercadoria.Value.Date, .EnderecoCargaXML = NAVEGANDO.NÓS_SOMOS.EnderecoXML,
            .EnderecoDescargaXML = If(Entrega, rodapeEnderecoDeDescargaXML.Text, NAVEGANDO.NÓS_SOMOS.EnderecoXML),
            .LocalDeEntregaDosProdutosJalnevan80 = If(Entrega, "Ali", "Aqui"), .MoradaDoClienteXML80 = rodapeMoradaDoClienteXML.Text,
            .FormasDePagamentoJalnevan = If(UCase(rodapeCodigoTipoDocumento.Text) = "FT", "Vazio", rodapeFormasDePagamento.Text),
            .FormasDePagamentoAgtXML = rodapeFormasDePagamento.Text, .MoedaXML = rodapeMoedaXML.Text, .AcordosXML = rodapeAcordosXML.Text,
            .OrderReferencesXML50 = "Vazio", .ReferencesXML50 = "Vazio", .Dalbenia_NsabiYeto50 = VARIAVEIS_DE_CONEXAO.dalbenia.NsabiYamePrivada,
            .TotalBrutoSemDescontoComercial = Numero(rodapeTotalGeralSemDesconto.Text), .TotalDescontoComercial = Numero(rodapeTotalGeralDescontoComercial.Text),
            .TotalBrutoComDescontoComercial = Numero(rodapeTotalGeralDebitoOuCredito.Text),
            .TotalDescontoFinanceiro = Numero(rodapeTotalGeralDescontoFinanceiro.Text), .TotalIVA = Numero(rodapeTotalGeralIva.Text),
            .TotalBrutoComIVA = Numero(rodapeTotalGeralComImposto.Text), .TotalAdiantamentos = Numero(rodapeValorAdiantado.Text),
            .TotalRetencaoNaFonte = Numero(rodapeTotalRetencaoNaFonte.Text), .TotalPorPagar = Numero(rodapeTotalGeralaPagar.Text),
            .Valortributavel = Numero(rodapeTotalGeralTributavel.Text), .Credito = Numero(rodapeTotalGeralDebitoOuCredito.Text),
            .ValorCaixa = Numero(rodapeValorCaixa.Text), .ValorBanco = Numero(rodapeValorBanco.Text), .ValorCliente = Numero(rodapeValorPrazo.Text),
            .ValorEntregue = Numero(rodapeValorEntregue.Text), .CMV = Numero(rodapeTotalGeralCMV.Text), .PrazoEmDias = Numero(rodapePrazo.Text),
            .NumeroPrestacoes = Numero(rodapeNumeroPrestacoes.Text), .CodigocaixaGeral = rodapeCodigoCaixa.Text,
            .CodigocaixaIndividual = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, .CodigoMoeda50 = rodapeCodigoMoeda.Text, .TaxaCambio50 = rodapeTaxaCambio.Text}

        ' The standard sale (code "0") is not registered with AGT and keeps these defaults.
        Dim Assinatura As New Lanrobex.PreAssinatura(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao) With {.Quatro_caracteres = "mnta", .Codigo_do_documentoAgt = "FR " & Now.Year & "/0"}
        ' Only a sale that is not standard and whose code is not "0" is registered by
        ' ADICIONAR_VENDA24, and the signature it returns replaces the defaults.
        If EhVendaPadrao80 = False And Venda.CodigoVenda <> "0" Then Assinatura = gggg.ADICIONAR_VENDA24(Venda)

        ' The sale is confirmed with the document number and the four characters of the signature,
        ' whether they came from the registration or are the defaults.
        Dim Confirmada As Boolean = ssa.CONFIRMAR_VENDA_ACTUALIZANDO_A2(Venda, Assinatura.Codigo_do_documentoAgt, Assinatura.Quatro_caracteres)
        ' A purchase count that is not numeric, or is zero, marks this as the client's first
        ' purchase.
        Dim PrimeiraCompra As Boolean = Not IsNumeric(rodapeNumeroDeCompras.Text) OrElse CInt(rodapeNumeroDeCompras.Text) = 0
        Dim Cliente As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
        ' Because of AndAlso, the client's statistics and movement are recorded only when the
        ' confirmation succeeded.
        Dim Movimentado As Boolean = Confirmada AndAlso Cliente.ACTUALIZAESTATISTICA_e_REGISTAR_MOVIMENTO_DEPOIS_DA_VENDA8888888(Venda.CodigoCliente, Venda.TotalPorPagar, 0, Now.Date,
                                        PrimeiraCompra, "V", EU2.USER_NAME, Venda.CodigoTipoDoc, Assinatura.Codigo_do_documentoAgt, "Compra de mercadoria (Produtos)")
        ' If either step failed, the form stays open: no debt is recorded and nothing is printed.
        If Not (Confirmada And Movimentado) Then
            MessageBox.Show("Algumas operações falharam!", "TORVALOR/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Only the term part of a non-standard FT becomes a debt, due the given number of days
        ' from today: 30 days on a sale made today falls due 30 days later.
        If UCase(Venda.CodigoTipoDoc) = "FT" And EhVendaPadrao80 = False And Venda.ValorCliente > 0 Then
            kd.ADICIONAR(Venda.CodigocaixaIndividual, "Venda de mercadoria (Factura nº " & Venda.CodigoVenda & ")", "Venda", Venda.CodigoCliente, Venda.ValorCliente, 0,
                         Venda.PrazoEmDias, Now.Date, Now.Date.AddDays(Venda.PrazoEmDias), Venda.CodigoVenda, Assinatura.Codigo_do_documentoAgt,
                         NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual, EU2.USER_NAME, EU2.USER_NAME, Venda.TotalRetencaoNaFonte)
        End If
        ' A4 size or an FT prints on the large invoice, shown once for each configured copy with
        ' that copy's number; a setting of 0 copies shows none. Every other case goes to the small
        ' format.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA = "A4" Or UCase(Venda.CodigoTipoDoc) = "FT" Then
            Dim Factura As New FrmFacturaBig2023
            Factura.rodapeActividade.Text = "VD"
            Factura.rodapeVia.Text = "1"
            Factura.rodapeCodigoFactura.Text = Venda.CodigoVenda
            Factura.rodapeModelo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FT_MERCADORIA
            Factura.rodapeCodigoTipoDocumento.Text = Venda.CodigoTipoDoc
            For Copia As Integer = 1 To NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FACTURA_NumeroDeCopias
                Factura.RodapeNumeroDaDuplicidade.Text = Copia
                Factura.ShowDialog()
            Next
        Else
            ModuloFACTURINHA.CARREGAR_FACTURA("VD", "FR", Venda.CodigoVenda, 1, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TAMANHO_FR_MERCADORIA,
                                              NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.MODELO_DE_FR_MERCADORIA, 1)
        End If
        ' Closing ends this sale's screen; reaching this line means the confirmation and the
        ' client update succeeded.
        Me.Close()
    End Sub

#End Region

End Class
