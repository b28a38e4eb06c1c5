' Loads the payment receipt form: it fills the payment-method and currency lists, then, for VENDA
' or PS activity, either creates a new receipt or reopens an existing one and shows its debt
' summary. Methods share state through footer labels (rodape...) holding the receipt code, sale
' code, activity and computed amounts, so each step reads what an earlier one wrote.
' BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA builds its summary from the receipt code that INICIALIZAR
' leaves in rodapeCodigoRecibo.
Imports System.Data.OleDb
Imports Bunifu.Framework.UI
Imports Bunifu.Framework.Lib
Imports Microsoft.Reporting.WinForms
Imports System.Resources
Imports Lanrobex
Partial Public Class FrmReciboPagamentos
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'iniciar o combo da forma de pagamento
        ComboFormaDePagamento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO

        INICIALIZAR()
    End Sub

    ''' <summary>
    ''' Refills comboMoeda with every code returned by dd.LISTAR_TODOS_CODIGOS; the items are
    ''' cleared first so repeated calls don't add duplicates.
    ''' </summary>
    Private Sub LISTAR_MOEDAS()
        Dim LISTA As New List(Of String)

        LISTA = dd.LISTAR_TODOS_CODIGOS()

        comboMoeda.Items.Clear()
        For Each l As String In LISTA
            comboMoeda.Items.Add(l)
        Next
    End Sub

    Private Sub INICIALIZAR()
        Carregar_Tabela()
        LISTAR_FORMA_DE_PAGAMENTO()


        TabelaPagamentos.Dock = DockStyle.Fill

        ' These footer labels carry values between steps and are shown only when the test flag is
        ' on.
        Rodape0.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Rodape1.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape2.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        RODAPE5.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        RODAPE6.Visible = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Dim codigoCaixaLocal As String = NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual

        rodapeanoFiscal.Text = NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual
        Dim actividade As String = UCase(rodapeTipoActividade.Text)
        '---------------------------------------------------------------

        Select Case actividade
            Case "VENDA", "PS"
                ' The document type must be written before the series lookup, which takes it from
                ' this label to find the local series for receipts (RC).
                rodapeCodigoTipoDocumento.Text = "RC"
                rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(String_de_Conexao, rodapeCodigoTipoDocumento.Text)

                'INICIAR AS INFORMACOES RELATIVAS A MOEDA PORQUE ESTE SISTEMA SO TRATA DO KWANZA
                comboMoeda.Text = NÓS_MOEDAS.CodigoMoeda
                rodapeCodigoMoeda.Text = NÓS_MOEDAS.CodigoMoeda
                rodapeTaxaCambio.Text = NÓS_MOEDAS.TaxaDeCambio
                LISTAR_MOEDAS() 'ver se a moeda existe e vai funcionar

                ' The label text must convert to Boolean, such as "True" or "False"; other text
                ' makes this conversion throw.
                Dim eh_padrao As Boolean = rodapeEhPadrao.Text
                '--------------------------------------------------------
                Dim CodigoClientePago As String = rodapeCodigoCliente.Text
                Dim anoEconomico As Integer = NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual
                Select Case UCase(rodapeCodigoRecibo.Text)
                    ' NOVO means no receipt exists yet, so one is created for the client with both
                    ' cash codes, the fiscal year and the current user passed as both user
                    ' arguments.
                    Case "NOVO"
                        Dim ID_NOVO_RECIBO As String = rec.ADD_INICIALIZADO(CodigoClientePago,
                                                                         NÓS_A_NOSA_CAIXA.Codigo_Caixa,
                                                                         codigoCaixaLocal, anoEconomico, EU2.USER_NAME, EU2.USER_NAME, eh_padrao)
                        ' The label is written only after the result is checked. An empty ID means
                        ' creation failed, and the form stops without loading client data.
                        If ID_NOVO_RECIBO.Length > 0 Then
                            rodapeCodigoRecibo.Text = ID_NOVO_RECIBO
                            Dim codigoVendaStr As String = rodapeCodigoVenda.Text
                            ' The sale code picks the first item: VAZIO adds none, 0 adds the
                            ' default-sale item, and any other code, such as 1234, adds that sale
                            ' as the single item.
                            If UCase(codigoVendaStr) <> "VAZIO" Then
                                'Este é o tipo de venda avulso
                                If UCase(codigoVendaStr) <> "0" Then
                                    ADICIONAR_ITEM_UNICO_DO_PAGAMENTO(rodapeCodigoVenda.Text, actividade)
                                Else
                                    ADICIONAR_ITEM_UNICO_DO_PAGAMENTO_PARA_VENDA_PADRAO(actividade)
                                End If

                            End If

                        Else
                            MessageBox.Show("Falha ao adicionar!")
                            Exit Sub
                        End If

                        CARREGAR_DADOS_DO_CLIENTE()

                        BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()

                    ' An existing receipt code skips creation and only reloads the client data and
                    ' the debt summary.
                    Case Else
                        CARREGAR_DADOS_DO_CLIENTE()
                        BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()
                End Select

            Case Else

                ' Any other activity stops initialisation after this warning, so no receipt is
                ' created or summarised.
                MessageBox.Show("A actividade é incorrecta. deve ser: VENDA ou PS")

        End Select

    End Sub
    Private Sub BUSCAR_E_DETALHAR_A_DIVIDA_POR_TAXA()
        ' With more than one invoice the payment is locked at 100%; only a single invoice lets the
        ' user pick a partial percentage.
        If Tabela.Rows.Count > 1 Then

            comboPercentagem.Text = "100%"
            comboPercentagem.Enabled = False
        Else
            comboPercentagem.Enabled = True
        End If


        Dim PERC As Double = 0
        ' The percentage is the combo text without its sign: "50%" gives 50, and non-numeric text
        ' leaves 0.
        If IsNumeric(comboPercentagem.Text.Replace("%", "")) = True Then
            PERC = comboPercentagem.Text.Replace("%", "")
        End If

        ' The summary is computed for the receipt in the footer at this percentage, with "Taxa"
        ' passed as its last argument.
        Dim RESUMO_DIVIDA As New ReciboEmitidoDetalheResumo(String_de_Conexao, rodapeCodigoRecibo.Text, PERC, "Taxa")

        legendaNumeroDeFacturas.Text = RESUMO_DIVIDA.Numero_de_facturas
        legendaValorTotal.Text = RESUMO_DIVIDA.Valor_da_Divida.ToString("#,###.00, KZ")
        legendaDescontoTotal.Text = RESUMO_DIVIDA.Valor_desconto.ToString("#,###.00, KZ")

        legendaValorLiquido.Text = RESUMO_DIVIDA.Valor_a_pagar.ToString("#,###.00, KZ")

        'A segunda 
        legendaValorLiquido2.Text = RESUMO_DIVIDA.Valor_a_pagar.ToString("#,###.00, KZ")

        legendaValorResidual.Text = RESUMO_DIVIDA.Valor_Residual.ToString("#,###.00, KZ")
        'KILAPI***************
        rodapeValorKilapi.Text = RESUMO_DIVIDA.Valor_da_Divida
        rodapeTaxa.Text = RESUMO_DIVIDA.Taxa_da_parcela
        rodapeValorDaParcela.Text = RESUMO_DIVIDA.Valor_da_parcela
        rodapeDesconto.Text = RESUMO_DIVIDA.Valor_desconto
        rodapeValorApagar.Text = RESUMO_DIVIDA.Valor_a_pagar
        rodapeValorResidual.Text = RESUMO_DIVIDA.Valor_Residual



        ' The message depends on the invoice count: none, one (showing the most that can be paid),
        ' or several; the label is then hidden in every case.
        Dim INFO As String = "Nenhuma factura adicionada no recibo!"

        'Ver quantas preicsam de ser pagas
        Dim contagemPreenchimento As Integer = Tabela.Rows.Count
        If contagemPreenchimento > 0 Then
            If contagemPreenchimento = 1 Then
                INFO = "Existe uma factura para ser paga. Pode pagar até " & RESUMO_DIVIDA.Valor_da_Divida
            Else
                INFO = "Existe uma factura pa ser paga. Pode pagar 100% de todas facturas "

            End If

        End If

        legendaInformacao.Text = INFO
        legendaInformacao.Visible = False
        '************************

        SELECCIONAR_FORMA()


    End Sub

End Class
