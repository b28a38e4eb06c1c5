' Runs the actions of a sale-entry form: it computes change, splits the sale total between cash,
' bank and deferred payment, loads a customer with their available credit, switches currency, adds
' and searches basket products, and confirms, pauses or cancels the document. Most event handlers
' call shared helpers and then VALIDAR_VENDA, so the sale is re-checked after each edit. The
' footer text boxes (rodape...) act as the form's shared state. DEFINIR_MOEDA writes the currency
' code and exchange rate that digitar_valor_da_caixa and CALCULA_TROCO read, and
' digitar_valor_da_caixa ends by calling CALCULA_TROCO. Picker dialogs hand back their choice
' through Moduloteste.Codigo_do_momento, which callers reset before showing the dialog.
Imports Lanrobex.EnderecoAGT
Imports System.Data.OleDb
Imports Lanrobex
Imports System.Windows.Forms.DataVisualization.Charting
Imports PelvoBex.EU2
Partial Public Class FrmQTelaDeVenda2021_FR
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Change is the amount tendered minus the total due, both read from footer text boxes, with
    ''' non-numeric text counted as 0. Example: tendered 1000 and total 850 give 150 in
    ''' rodapeValorTroco; with a rate of 2, legendaTroco shows 75 in the selected currency,
    ''' formatted to 4 decimals. A negative difference displays 0 instead.
    ''' </summary>
    Private Sub CALCULA_TROCO()
        Dim VALOR_TR As Double
        Dim VALOR_ENTREGUE As Double = 0.0
        Dim ISTO_NUMERO As Boolean = False


        ISTO_NUMERO = IsNumeric(Me.rodapeValorEntregue.Text) 'DETERMINA QUANDO UM VALOR É UM NUMERO
        If ISTO_NUMERO = True Then
            VALOR_ENTREGUE = Me.rodapeValorEntregue.Text
        End If

        Dim VALOR_TOTAL_DA_VENDA As Double = 0.0
        ISTO_NUMERO = IsNumeric(Me.rodapeTotalGeralaPagar.Text) 'DETERMINA QUANDO UM VALOR É UM NUMERO
        If ISTO_NUMERO = True Then
            VALOR_TOTAL_DA_VENDA = Me.rodapeTotalGeralaPagar.Text
        End If

        VALOR_TR = VALOR_ENTREGUE - VALOR_TOTAL_DA_VENDA

        If VALOR_TR >= 0 Then 'SE CASO, O TROCO FOR MAIOR OU IGUAL A ZERO...
            ' Divides by the text of rodapeTaxaCambio, which DEFINIR_MOEDA fills. That box must
            ' already hold a number here, or the implicit conversion throws.
            Dim VALOR_DO_TROCO_EM_DIVISA As Double = 0.0 : VALOR_DO_TROCO_EM_DIVISA = VALOR_TR / Me.rodapeTaxaCambio.Text
            Me.rodapeValorTroco.Text = VALOR_TR
            Me.legendaTroco.Text = ConversaoPARAELIMINAR.COLOCAR_NO_FORMATO_CLIENTE(VALOR_DO_TROCO_EM_DIVISA, True, Me.rodapeCodigoMoeda.Text, 4)
        Else
            Me.rodapeValorTroco.Text = "0"
            Me.legendaTroco.Text = "0.00" & " " & Me.rodapeCodigoMoeda.Text
        End If

        ' For documents of type FT the whole total is written as the deferred amount, replacing
        ' whatever digitar_valor_da_caixa put there. botaoConfirmarSo_Click compares this value
        ' with the customer's available credit.
        If UCase(Me.rodapeCodigoTipoDocumento.Text) = "FT" Then
            Me.rodapeValorPrazo.Text = VALOR_TOTAL_DA_VENDA.ToString
        End If


    End Sub

    Private Sub VALIDA_PRAZOS_DE_PAGAMENTO()

        Dim xxy As String = "Sim"

    End Sub

    Private Sub textoValorBanco_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)


    End Sub

    Private Sub textoValorBanco_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The amount typed in textoValorCaixa is in the selected currency, so it is multiplied by the
    ''' exchange rate to get the tendered amount. For example, 50 at a rate of 20 gives 1000. The
    ''' whole sale total then goes to exactly one of cash, bank or deferred, chosen from the
    ''' payment-form text.
    ''' </summary>
    Private Sub digitar_valor_da_caixa()


        Dim FORMA_DE_PAGAMENTO As String = ""
        Dim VALOR_ENTREGUE As Double = 0.0
        Dim ISTO_NUMERO As Boolean
        FORMA_DE_PAGAMENTO = Me.rodapeContaFormaPagamento.Text
        ISTO_NUMERO = IsNumeric(Me.textoValorCaixa.Text) 'DETERMINA QUANDO UM VALOR É UM NUMERO
        If ISTO_NUMERO = True Then
            VALOR_ENTREGUE = Me.textoValorCaixa.Text * rodapeTaxaCambio.Text
        End If
        Dim VALOR_TOTAL_DA_VENDA As Double = 0.0
        ' Unlike the tendered amount, the total is converted without an IsNumeric check, so
        ' rodapeTotalGeralaPagar must hold a number when this runs.
        VALOR_TOTAL_DA_VENDA = Me.rodapeTotalGeralaPagar.Text

        ' The comparison ignores case. "CAIXA" sends the total to cash and "BANCO" sends it to
        ' bank; any other text, including empty, falls to the deferred branch.
        If UCase(FORMA_DE_PAGAMENTO) = "CAIXA" Then
            Me.rodapeValorCaixa.Text = VALOR_TOTAL_DA_VENDA
            Me.rodapeValorBanco.Text = 0
            rodapeValorPrazo.Text = 0
        ElseIf UCase(FORMA_DE_PAGAMENTO) = "BANCO" Then
            Me.rodapeValorCaixa.Text = 0
            Me.rodapeValorBanco.Text = VALOR_TOTAL_DA_VENDA
            rodapeValorPrazo.Text = 0
        Else

            Me.rodapeValorCaixa.Text = 0
            Me.rodapeValorBanco.Text = 0
            rodapeValorPrazo.Text = VALOR_TOTAL_DA_VENDA
        End If

        rodapeValorEntregue.Text = VALOR_ENTREGUE
        Dim FORMA_DE_PAGN_ESCOLHIDA As String = ComboFormaDePagamento.Text
        Dim FORMA_DE_PAGN_CODIGO As String = Me.rodapeCodigoForma.Text

        Dim ModainformaNo_cliente As FormaDePgmtDaFacturaresumo
        ModainformaNo_cliente = New FormaDePgmtDaFacturaresumo

        ' The converter builds the payment summary from the combo text, the form code, the
        ' payment-form name and the total. Only its Texto is used, and it is shown in
        ' rodapeFormasDePagamento. The instance created just above is replaced by this result.
        ModainformaNo_cliente = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(ComboFormaDePagamento.Text, FORMA_DE_PAGN_CODIGO, FORMA_DE_PAGAMENTO, VALOR_TOTAL_DA_VENDA)

        rodapeFormasDePagamento.Text = ModainformaNo_cliente.Texto

        ' Runs last so the change uses the rodapeValorEntregue value written a few steps earlier.
        CALCULA_TROCO()


    End Sub


    ''' <summary>
    ''' Loads the customer by code and copies its name, tax number, phones, purchase count and
    ''' address into the footer. Available credit is the credit limit minus the debt reported by
    ''' KilapiDado. For example, a limit of 5000 with 1200 owed leaves 3800, which the confirm
    ''' button later compares with the deferred amount.
    ''' </summary>
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(ByVal Codigo_do_Cliente50 As String)

        Dim Buscar_divida_do_Cliente As New KilapiDado(dalbenia.String_de_Conexao)

        Dim DIVIDA_DO_CLIENTE, CRED_DISP As Double

        Dim NOME_DA_TABELA_DOS_CLIENTES As String = "Cliente"

        Dim CliCodif As New Cliente(dalbenia.String_de_Conexao, NOME_DA_TABELA_DOS_CLIENTES)

        Dim CLIE As New Cliente(dalbenia.String_de_Conexao, NOME_DA_TABELA_DOS_CLIENTES)

        ' CliCodif only performs the lookup; the CLIE instance created above is overwritten by the
        ' returned customer.
        CLIE = CliCodif.BUSCAR_UM_CLIENTE_POR_CODIGO(NOME_DA_TABELA_DOS_CLIENTES, Codigo_do_Cliente50)


        Me.rodapeCodigoCliente.Text = CLIE.Codigo_Cliente


        Me.rodapeApelido.Text = CLIE.Nome_Cliente
        Me.rodapeApelido2.Text = CLIE.Nome_Cliente

        DIVIDA_DO_CLIENTE = Buscar_divida_do_Cliente.QUANTO_DEVE_ESTE_CLIENTE(CLIE.Codigo_Cliente) : CRED_DISP = CLIE.Limite_de_credito - DIVIDA_DO_CLIENTE

        Me.rodapeMoradaDoClienteXML.Text = CLIE.MoradaDoClienteXML

        Me.rodapeCreditoActual.Text = DIVIDA_DO_CLIENTE
        Me.rodapeVolumeCredito.Text = CLIE.Limite_de_credito
        Me.rodapeCreditoClienteDisponivel.Text = CRED_DISP
        Me.rodapeNIFCli.Text = CLIE.Contribuinte
        Me.rodapeTelefoneCliente.Text = CLIE.Telefones_Todos
        Me.rodapeNumeroDeCompras.Text = CLIE.NumeroTotalDeComprasGERAL


        ' The delivery address is reset to the customer's main address, in both its XML and
        ' readable forms. This replaces any address chosen earlier through
        ' EDITAR_ENDERECO_DE_DESCARGA.
        Me.rodapeEnderecoDeDescargaXML.Text = CLIE.MoradaDoClienteXML : rodapeEnderecoLegivel.Text = CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(CLIE.MoradaDoClienteXML)


    End Sub

    ''' <summary>
    ''' Clicking any cell of the basket grid goes to EXCLUIR_OU_VER_LOTEAMENTO.
    ''' </summary>
    Private Sub tabelaProdutos_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick


        EXCLUIR_OU_VER_LOTEAMENTO()
    End Sub
    ''' <summary>
    ''' SELECCIONAR_FORMA runs before the cash/bank/deferred split, and validation runs after both.
    ''' </summary>
    Private Sub ComboFormaDePagamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        SELECCIONAR_FORMA()
        digitar_valor_da_caixa()
        VALIDAR_VENDA()

    End Sub
    ''' <summary>
    ''' Each change to the cash text recomputes the payment split and the change, then re-validates
    ''' the sale.
    ''' </summary>
    Private Sub textoValorCaixa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoValorCaixa.TextChanged

        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    ''' <summary>
    ''' The four grid handlers below all call calcular_total_ENTREGU_MULTIPLAMENTE, so a single edit
    ''' can trigger it several times (validating, validated, value changed, mouse leaving). It must
    ''' give the same result when repeated.
    ''' </summary>
    Private Sub TabelaPagamentos2_CellValidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValidated

        calcular_total_ENTREGU_MULTIPLAMENTE()

    End Sub

    Private Sub TabelaPagamentos2_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles TabelaPagamentos2.CellValidating

        calcular_total_ENTREGU_MULTIPLAMENTE()


    End Sub

    Private Sub TabelaPagamentos2_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValueChanged

        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    Private Sub TabelaPagamentos2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabelaPagamentos2.MouseLeave


        calcular_total_ENTREGU_MULTIPLAMENTE()

    End Sub

    ''' <summary>
    ''' The currency chosen in comboMoeda is fetched through xx1. The USD total is rounded to 4
    ''' decimals and combined with the currency code and rate into the currency XML. Code, rate and
    ''' XML are stored in the footer for the payment and change calculations.
    ''' </summary>
    Private Sub DEFINIR_MOEDA()

        Dim moedaEscolhida As New Moeda(dalbenia.String_de_Conexao)

        moedaEscolhida = xx1.BUSCAR_UM_IMPOSTO_POR_CODIGO(comboMoeda.Text)


        Dim TOTALEMKZ As Double = 0

        TOTALEMKZ = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(rodapeTotalGeralaPagarUSD.Text, 4)

        Dim ModademoedaNO_xml As Object

        ModademoedaNO_xml = MoedaAGT.CRIAR_MOEDA_XML(moedaEscolhida.CodigoMoeda, TOTALEMKZ, moedaEscolhida.TaxaDeCambio)

        Me.rodapeCodigoMoeda.Text = moedaEscolhida.CodigoMoeda
        Me.rodapeTaxaCambio.Text = moedaEscolhida.TaxaDeCambio
        rodapeMoedaXML.Text = ModademoedaNO_xml

    End Sub
    ''' <summary>
    ''' The currency is set first, so reloading the sale details and recomputing the split both use
    ''' the new rate.
    ''' </summary>
    Private Sub comboMoeda_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged


        DEFINIR_MOEDA()
        CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)

        digitar_valor_da_caixa() : VALIDAR_VENDA()

    End Sub

    ''' <summary>
    ''' Enter (character 13) adds a product by barcode. VALIDAR_VENDA runs on every keypress, not
    ''' only on Enter.
    ''' </summary>
    Private Sub TextBox8_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8.KeyPress

        If e.KeyChar = Chr(13) Then

            ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS1()
        End If
        VALIDAR_VENDA()
    End Sub

    ''' <summary>
    ''' Resolves the product code from the name shown in the combo, then details that product.
    ''' </summary>
    Private Sub comboProduto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboProduto.SelectedIndexChanged

        Dim COM As New Produto(dalbenia.String_de_Conexao) : Dim COD As String


        COD = COM.BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(comboProduto.Text)


        DETALHAR_UM_PRODUTO(COD, 1)


    End Sub
    Private Sub botaoAddProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAddProduto.Click


        Dim escolheu_user_algum_produto As Boolean
        ' A product counts as chosen when rodapeCodigoProduto is not the literal "Vazio" and
        ' either the product combo has text or the code search box holds at least 2 characters.
        escolheu_user_algum_produto = Me.rodapeCodigoProduto.Text <> "Vazio" And (Me.comboProduto.Text.Length > 0 Or Me.textoPesquisaPorCodigo.Text.Length > 1)

        If escolheu_user_algum_produto = True Then

            Dim QUANTIDADE As Integer = 0
            ' The implicit conversion to Integer throws on non-numeric text and rounds fractions,
            ' so "2.6" becomes 3.
            QUANTIDADE = Me.TextBox1.Text
            ADICIONAR_PRODUTO_NO_CESTO(QUANTIDADE)

        Else


            Dim ÁREA_DE_TEXTO As String
            ÁREA_DE_TEXTO = EU2.Adjectivo & "POR FAVOR SELECCIONE UM PRODUTO"

            MessageBox.Show(ÁREA_DE_TEXTO, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If


        ' Runs whether or not a product was added, so the payment form and validation are
        ' refreshed in both cases.
        SELECCIONAR_FORMA()

        VALIDAR_VENDA()

    End Sub


    Private Sub textoPesquisaPorCodigo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles textoPesquisaPorCodigo.KeyPress

        ' Only Enter triggers the search. If the code check returns True the product is detailed;
        ' otherwise the description box shows a not-found text.
        If e.KeyChar = Chr(13) Then

            Dim CODIGO_DO_PRODUTO As String = Me.textoPesquisaPorCodigo.Text
            Dim EXISTE_ESTA_REF As Boolean : EXISTE_ESTA_REF = False

            EXISTE_ESTA_REF = pp.EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_MANUAL(CODIGO_DO_PRODUTO)


            If EXISTE_ESTA_REF = True Then

                DETALHAR_UM_PRODUTO(CODIGO_DO_PRODUTO, 3)
            Else

                textoDescricaoProduto.Text = "PRODUTO NÃO ENCONTRADO!"

            End If

        End If

    End Sub

    ''' <summary>
    ''' After the user confirms, every basket line is removed first through LIMPAR_TODA_TABELA. Only
    ''' if all lines were removed is the unconfirmed sale record deleted and the form closed. If any
    ''' line fails, the sale record is kept and a message is shown instead.
    ''' </summary>
    Private Sub ANULAR_EMISSAO_DO_DOCUMENTO()

        Dim TEXTO_DA_MENSAGEM As String : TEXTO_DA_MENSAGEM = "Tem certeza de que deseja cancelar" & vbNewLine & "a emissão deste documento?"


        If MessageBox.Show(TEXTO_DA_MENSAGEM, "Ango Gestão/Cancelando uma venda!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim ESTA_VAZIA_A_TABELA As Boolean
            ESTA_VAZIA_A_TABELA = LIMPAR_TODA_TABELA()

            If ESTA_VAZIA_A_TABELA = True Then

                Dim CODIGO_DA_FACTURA As String : CODIGO_DA_FACTURA = Me.rodapeCodigoFactura.Text
                If vvvvv.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(CODIGO_DA_FACTURA) = True Then
                    MessageBox.Show("A emissão do documento foi cancelada!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    Me.Close()

                Else

                    MessageBox.Show("Falha: Não foi possívelmcancelar a venda!")

                End If

            Else
                Dim TEXT() As String = {"Não foi possível cancelar a eemissão do documento"}

                Dim TEXTO_DA_MENSAGEM_2 As String : TEXTO_DA_MENSAGEM_2 = String.Concat(TEXT)
                MessageBox.Show(TEXTO_DA_MENSAGEM_2, "Confrmação de saída", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            End If
        End If

    End Sub
    ''' <summary>
    ''' Closes the form after confirmation without deleting lines or the sale record, so the
    ''' document stays open and can be resumed later.
    ''' </summary>
    Private Sub PAUSAR_A_EMISSAO()

        Dim texto_caixa(0) As String : texto_caixa(0) = "Esta opção permite manter o documento aberto"
        Dim texto_caixa_1 As String = String.Concat(texto_caixa)

        Dim texto_caixa_2 As String : texto_caixa_2 = "E posteriormente poderá ser retomada!" & vbNewLine & vbNewLine & "Deseja pausar a emissão do documento?"
        Dim TEXTO_DA_MENSAGEM As String = texto_caixa_1 & texto_caixa_2


        If MessageBox.Show(TEXTO_DA_MENSAGEM, "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.Close()

        End If

    End Sub
    ''' <summary>
    ''' Three checks run in order. First, the date of the last document must not be later than now;
    ''' otherwise FrmRecuouDataBisbilhotando is shown. Second, the basket must have rows. Third, the
    ''' credit rule must pass.
    ''' </summary>
    Private Sub botaoConfirmarSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoConfirmarSo.Click


        If Me.rodapeDataUltmoDocumento.Text <= Now Then

            Dim a_linha_da_tabela As Boolean
            a_linha_da_tabela = Me.tabelaProdutos.Rows.Count > 0

            If a_linha_da_tabela = True Then

                ' CDbl throws on non-numeric text, so both the available credit and the deferred
                ' amount must hold numbers here.
                Dim CREDITO_DISPONIVEL As Double : CREDITO_DISPONIVEL = CDbl(Me.rodapeCreditoClienteDisponivel.Text)
                Dim VALOR_DA_VENDA_A_PRAZO As Double : VALOR_DA_VENDA_A_PRAZO = CDbl(Me.rodapeValorPrazo.Text)
                Dim PERMITE_VENDER_PARA_LIMITE_DE_CREDITO_POSITIVO_DAO As Boolean : PERMITE_VENDER_PARA_LIMITE_DE_CREDITO_POSITIVO_DAO = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Impor_limite_de_credito

                Dim ESTA_LIVRE_DE_IMPORTACAO_DO_LIMITE As Boolean : ESTA_LIVRE_DE_IMPORTACAO_DO_LIMITE = CREDITO_DISPONIVEL >= VALOR_DA_VENDA_A_PRAZO

                ' The sale continues if the deferred amount fits the available credit, the
                ' credit-limit setting is off, or the document type is not FT. Example: available
                ' 3800, deferred 4000, limit enforced and type FT, so the sale is blocked.
                If ESTA_LIVRE_DE_IMPORTACAO_DO_LIMITE = True Or PERMITE_VENDER_PARA_LIMITE_DE_CREDITO_POSITIVO_DAO = False Or UCase(Me.rodapeCodigoTipoDocumento.Text) <> "FT" Then

                    CONTINUAR_COM_A_VENDA_NOVA()

                Else
                    Dim ÁREA_DE_TEXTO As String
                    Dim ÁREA_DE_TEXTO_2 As String
                    Dim MsgMsg As String
                    ÁREA_DE_TEXTO = "NÃO É POSSÍVEL CONTINUAR COM A VENDA!"
                    ÁREA_DE_TEXTO_2 = "Porque excedeu o limite máximo de crédito do cliente."

                    MsgMsg = ÁREA_DE_TEXTO & vbNewLine & ÁREA_DE_TEXTO_2

                    MessageBox.Show(MsgMsg, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Else
                Dim ÁREA_DE_TEXTO As String
                Dim ÁREA_DE_TEXTO_2 As String
                Dim MsgMsg As String
                ÁREA_DE_TEXTO = EU2.Adjectivo & "Não existem produtos no cexto!"
                ÁREA_DE_TEXTO_2 = "Portanto, a venda não serã confirmada."

                MsgMsg = ÁREA_DE_TEXTO & vbNewLine & ÁREA_DE_TEXTO_2

                MessageBox.Show(MsgMsg, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else

            Dim telini As New FrmRecuouDataBisbilhotando

            telini.ShowDialog()

        End If

    End Sub
    ''' <summary>
    ''' Needs the discount permission from EUPOSSO and a total with tax above 0 (non-numeric text
    ''' counts as 0). FrmAcordos opens modally with the sale code and total. After it closes, the
    ''' sale is re-validated and its details are reloaded so the discount appears.
    ''' </summary>
    Private Sub EFECTUAR_DESCONTO()

        Dim IMPORTADOR_ESTA_A_AUTORIZADO_A_DESCONTAR As Boolean
        IMPORTADOR_ESTA_A_AUTORIZADO_A_DESCONTAR = EUPOSSO.FAZER_DESCONTO_FINANCEIRO

        If IMPORTADOR_ESTA_A_AUTORIZADO_A_DESCONTAR = True Then

            Dim VALOR_TOTAL_DA_VENDA As Double : VALOR_TOTAL_DA_VENDA = 0.0
            If IsNumeric(Me.rodapeTotalGeralComImposto.Text) = True Then

                VALOR_TOTAL_DA_VENDA = Me.rodapeTotalGeralComImposto.Text

            End If

            If VALOR_TOTAL_DA_VENDA > 0.0 Then


                Dim VOU_DAR_DESCONTOS As New FrmAcordos

                VOU_DAR_DESCONTOS.rodapeCodigoVenda.Text = Me.rodapeCodigoFactura.Text
                VOU_DAR_DESCONTOS.rodapeValorDaVenda.Text = VALOR_TOTAL_DA_VENDA
                VOU_DAR_DESCONTOS.rodapeActividade.Text = "Venda"

                VOU_DAR_DESCONTOS.ShowDialog()

                VALIDAR_VENDA()
                CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)

            Else

                Dim MsgMsg() As String = {EU2.Adjectivo, vbNewLine, "Notamos que o Valor total da venda é 0", vbNewLine, "Confirme se realmente adicionaou produtos no cexto!"}
                Dim MsgMsg2 As String = String.Concat(MsgMsg)

                MessageBox.Show(MsgMsg2, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else


            Dim MsgMsg() As String = {EU2.Adjectivo, vbNewLine, "Não tem permissão para Fazer desconto Financeiro", vbNewLine, "Contacte o administrador do Sistema."}
            Dim MsgMsg2 As String = String.Concat(MsgMsg)

            MessageBox.Show(MsgMsg2, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub
    ''' <summary>
    ''' Only a chosen customer other than code "0" and the name "CONSUMIDOR FINAL" can change the
    ''' delivery address.
    ''' </summary>
    Private Sub EDITAR_ENDERECO_DE_DESCARGA()

        'SE O UTILIZADOR JA ESCOLHEU UM CLIENTE EXCLUINDO O CONSUMIDOR FINAL...

        If UCase(Me.rodapeCodigoCliente.Text) <> "0" And Me.rodapeApelido2.Text <> "CONSUMIDOR FINAL" Then

            'CAPTURANDO O CODIGO DO CLIENTE QUE JA EXISTE..
            Moduloteste.Codigo_do_momento = "Vazio"
            ' Both shared values are set to "Vazio" before the dialog opens. If they are unchanged
            ' afterwards, no address was chosen.
            Moduloteste.String_do_momento = "Vazio"

            Dim DaEnde As New FrmEscolherEndereco

            DaEnde.rodapeCodigoEntidade.Text = "Cliente"
            DaEnde.rodapeCodigoCliente.Text = Me.rodapeCodigoCliente.Text
            DaEnde.ShowDialog()

            If UCase(Moduloteste.Codigo_do_momento) <> "VAZIO" And UCase(Moduloteste.Codigo_do_momento) <> "VAZIO" Then

                Dim EndeDeprodX As New EnderecosDeCliente(dalbenia.String_de_Conexao, "Cliente")
                Dim EndeDeprodY As New EnderecosDeCliente(dalbenia.String_de_Conexao, "Cliente")


                EndeDeprodY = EndeDeprodX.BUSCAR_UM_ENDERECO_POR_CODIGO(Moduloteste.Codigo_do_momento)


                Me.rodapeEnderecoDeDescargaXML.Text = EndeDeprodY.EnderecoXML
                Me.rodapeEnderecoLegivel.Text = EndeDeprodY.EnderecoCompletoCALCULADO

                ' Choosing another address also ticks home delivery.
                selectorEntregaAoDomicilio.Checked = True


                Dim MsgMsg() As String = {"O endereço do cliente foi alterado com sucesso!"}
                Dim Texto_ As String = String.Concat(MsgMsg)

                Dim Texto_dois As String : Texto_dois = "NOVO ENDEREÇO: " & EndeDeprodY.EnderecoCompletoCALCULADO

                Dim MsgMsg_final As String : MsgMsg_final = Texto_ & vbNewLine & vbNewLine & Texto_dois

                MessageBox.Show(MsgMsg_final, "Ango Gestão/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Else

                Dim MsgMsg() As String = {"O endereço Não foi alterado!"}
                Dim Texto_ As String = String.Concat(MsgMsg)

                MessageBox.Show(Texto_, "Ango Gestão/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else

            Dim MsgMsg() As String = {"A morada do consumidor final não será alterada!"}
            Dim Texto_ As String = String.Concat(MsgMsg)

            MessageBox.Show(Texto_, "Ango Gestão/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)


        End If


    End Sub
    ''' <summary>
    ''' The permission comes from the text of rodapeGereStock converted to Boolean. "True" or
    ''' "False" convert; other text throws.
    ''' </summary>
    Private Sub ADICIONAR_ESTOQUE()

        Dim PODE_ADICIONAR_STOCK As Boolean
        PODE_ADICIONAR_STOCK = rodapeGereStock.Text


        If PODE_ADICIONAR_STOCK = True Then
            Dim CODIGO_DA_VENDA, CODIGO_DO_PRODUTO_ As String
            CODIGO_DA_VENDA = Me.rodapeCodigoDaVendaAberta.Text
            CODIGO_DO_PRODUTO_ = Me.rodapeCodigoProduto.Text

            Dim ADICIONAR_STOCK As New FrmEstoqueAddPro2

            ADICIONAR_STOCK.rodapeCodigoProduto.Text = CODIGO_DO_PRODUTO_

            ADICIONAR_STOCK.ShowDialog()

            ' Re-details the product after the stock dialog closes, so the screen shows the
            ' updated stock.
            DETALHAR_UM_PRODUTO(CODIGO_DO_PRODUTO_, 1)



        Else

            Dim TEXTO_DA_MENSAGEM As String
            Dim TEXTO_DA_MENSAGEM_2 As String
            Dim MsgMsg As String

            TEXTO_DA_MENSAGEM = "Está tentando adicionar stock!"
            TEXTO_DA_MENSAGEM_2 = "Mas, notamos que não tem permissão para isso."
            MsgMsg = TEXTO_DA_MENSAGEM & vbNewLine & TEXTO_DA_MENSAGEM_2 & vbNewLine & vbNewLine & "Por favor, contacte o administrador."

            MessageBox.Show(MsgMsg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub
    ''' <summary>
    ''' Compares column 1 of each basket row with the given text, ignoring case, and returns True if
    ''' at least one row matches. An empty basket returns False.
    ''' </summary>
    Private Function ESTE_PRODUTO_TA_NO_SEXTO(ByVal Nome_do_Produto50 As String) As Boolean

        Dim Stil As New DataGridViewCellStyle

        Dim CONTAGEM As Integer : CONTAGEM = Me.tabelaProdutos.Rows.Count

        Dim ESTE_PROD_TA_MESMO_NO_CESTO As Boolean
        Dim CONTA_AUX As Double = 0
        Dim codigo_Da_Redact As String

        For i As Integer = 0 To CONTAGEM - 1

            codigo_Da_Redact = tabelaProdutos.Rows(i).Cells(1).Value

            If UCase(codigo_Da_Redact) = UCase(Nome_do_Produto50) Then

                CONTA_AUX = CONTA_AUX + 1

            End If

        Next

        ESTE_PROD_TA_MESMO_NO_CESTO = CONTA_AUX > 0

        Return ESTE_PROD_TA_MESMO_NO_CESTO

    End Function
    'EDITAR PRODUTO
    Private Sub EDITAR_PRODUTO()


        ' Editing depends on the text of rodapeEhChefeDeVendas converting to True. Editing is also
        ' refused while the product selected in the combo is in the basket.
        Dim POSSO_EDITAR_PRODUTO As Boolean : POSSO_EDITAR_PRODUTO = Me.rodapeEhChefeDeVendas.Text


        If POSSO_EDITAR_PRODUTO = True Then

            Dim CODIGO_DA_VENDA, CODIGO_DO_PRODUTO_ As String
            CODIGO_DA_VENDA = Me.rodapeCodigoFactura.Text
            CODIGO_DO_PRODUTO_ = Me.rodapeCodigoProduto.Text

            Dim ESTE_PROD_TA_MESMO_NO_CESTO As Boolean : ESTE_PROD_TA_MESMO_NO_CESTO = ESTE_PRODUTO_TA_NO_SEXTO(Me.comboProduto.Text)
            If ESTE_PROD_TA_MESMO_NO_CESTO = False Then

                Dim EDITAR_PROD As New F02ProdutosPro


                EDITAR_PROD.rodapeCodigoProduto.Text = CODIGO_DO_PRODUTO_

                EDITAR_PROD.ShowDialog()

                ' Reloads the product after the edit dialog so the form reflects the saved
                ' changes.
                DETALHAR_UM_PRODUTO(CODIGO_DO_PRODUTO_, 1)

            Else

                Dim TEXTO_DA_MENSAGEM As String
                Dim TEXTO_DA_MENSAGEM_2 As String
                Dim MsgMsg As String

                TEXTO_DA_MENSAGEM = "O produto que pretende editar está no cesto!"
                TEXTO_DA_MENSAGEM_2 = "Exclua ele do cesto e tente novamente."
                MsgMsg = TEXTO_DA_MENSAGEM & vbNewLine & TEXTO_DA_MENSAGEM_2


                MessageBox.Show(MsgMsg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else

            Dim TEXTO_DA_MENSAGEM As String
            Dim TEXTO_DA_MENSAGEM_2 As String
            Dim MsgMsg As String

            TEXTO_DA_MENSAGEM = "Está tentando Editar o produto!"
            TEXTO_DA_MENSAGEM_2 = "Mas, notamos que não tem permissão para isso."
            MsgMsg = TEXTO_DA_MENSAGEM & vbNewLine & TEXTO_DA_MENSAGEM_2 & vbNewLine & vbNewLine & "Por favor, contacte o administrador."

            MessageBox.Show(MsgMsg, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)


        End If

    End Sub

    ''' <summary>
    ''' Clears the shared code before opening the picker. The customer is loaded only if the code
    ''' comes back neither empty nor "Vazio" (ignoring case), so closing the picker without a choice
    ''' keeps the current customer.
    ''' </summary>
    Private Sub BUSCAR_CLIENTE()

        'CAPTURANDO O CODIGO DO CLIENTE QUE JA EXISTE..
        Moduloteste.String_do_momento = ""
        Moduloteste.Codigo_do_momento = ""

        Dim CLIENTES_DA_VENDA As New FrmClienteTelaDeVenda

        CLIENTES_DA_VENDA.ShowInTaskbar = False
        CLIENTES_DA_VENDA.rodapeEntidade.Text = "Cliente"
        CLIENTES_DA_VENDA.ShowDialog()

        If UCase(Moduloteste.Codigo_do_momento) <> "VAZIO" And Moduloteste.Codigo_do_momento <> "" Then

            BUSCAR_E_TETALHAR_CLIENTE(Moduloteste.Codigo_do_momento)

        End If


    End Sub

    Private Sub botaoCambiarEndereco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        EDITAR_ENDERECO_DE_DESCARGA()


    End Sub

    Private Sub botaoDescontoGlobal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        EFECTUAR_DESCONTO()


    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick

        ALTERAR_PRECO_OU_QUANTIDADE()
    End Sub

    Private Sub textoAlertaStck_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoAlertaStck.DoubleClick

        ADICIONAR_ESTOQUE()

    End Sub

    Private Sub botaoAdicionar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        BUSCAR_CLIENTE()


    End Sub

    ''' <summary>
    ''' Double-clicking the customer name opens the same picker as the add button.
    ''' </summary>
    Private Sub rodapeApelido2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rodapeApelido2.DoubleClick

        BUSCAR_CLIENTE()

    End Sub

    ''' <summary>
    ''' For each basket row, the column 8 value, the lot code from column 5, the user name,
    ''' ControlarStoque and a reason text naming the sale and user go to ff1.EXCLUIR_ITEM1. Each
    ''' success is counted. The result is True only when the count equals the row count read at the
    ''' start, so an empty basket gives 0 = 0 and returns True.
    ''' </summary>
    Private Function LIMPAR_TODA_TABELA() As Boolean

        Dim Quanitas_Linhas As String : Quanitas_Linhas = Me.tabelaProdutos.Rows.Count

        Dim CODIGO_DA_VENDA As String
        CODIGO_DA_VENDA = Me.rodapeCodigoFactura.Text


        Dim CONTAnTE As Integer = 0

        For Each Linha As DataGridViewRow In tabelaProdutos.Rows


            Dim INDICE As Integer : INDICE = Linha.Index
            Dim CODIGO_LOTE As String : CODIGO_LOTE = tabelaProdutos.Rows(INDICE).Cells(5).Value
            Dim SECRECAO As String
            Dim CODIGO_PROD As String
            Dim QUANTIDADE_DO_ITEM As String
            Dim CODIGO_REG As String
            Dim NOVO_INDICE As String

            CODIGO_PROD = tabelaProdutos.Rows(INDICE).Cells(1).Value
            QUANTIDADE_DO_ITEM = tabelaProdutos.Rows(INDICE).Cells(3).Value
            NOVO_INDICE = tabelaProdutos.Rows(INDICE).Cells(8).Value
            SECRECAO = "Cancelamento da venda nº " & CODIGO_DA_VENDA & "], pelo utilizador [" & EU2.USER_NAME & "]"
            CODIGO_REG = ff1.EXCLUIR_ITEM1(NOVO_INDICE, CODIGO_LOTE, EU2.USER_NAME, ControlarStoque, SECRECAO)
            If CODIGO_REG Then
                CONTAnTE = CONTAnTE + 1
            End If
        Next


        ' Quanitas_Linhas is held as text but compared as a number here. For example, 3 successes
        ' against "3" returns True, and 2 against "3" returns False.
        If CONTAnTE = Quanitas_Linhas Then
            Return True
        Else
            Return False
        End If

    End Function
    'QUANDO CLICAMOS NO BOTAO ANULAR PARA CANCELAR A EMISSAO

    Private Sub botaoAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAnular.Click

        ANULAR_EMISSAO_DO_DOCUMENTO()

    End Sub

    Private Sub botaoPausarEmissao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        PAUSAR_A_EMISSAO()

    End Sub

    ''' <summary>
    ''' Opens the comment dialog for this sale with activity "VD" and the proforma flag set to
    ''' "False".
    ''' </summary>
    Private Sub AdicionarComentárioNaFacturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Dim ADICIONAR_COMENTARIO_NA_FT As New FrmComentarioDeFT

        ADICIONAR_COMENTARIO_NA_FT.rodapeActividade.Text = "VD"
        ADICIONAR_COMENTARIO_NA_FT.rodapeEhProforma.Text = "False"
        ADICIONAR_COMENTARIO_NA_FT.rodapeCodigoVenda.Text = Me.rodapeCodigoFactura.Text

        ADICIONAR_COMENTARIO_NA_FT.ShowDialog()


    End Sub


End Class
