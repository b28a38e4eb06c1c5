' Runs the ticket sale screen's workflow. It opens or creates a sale record, adds and removes
' service items, and rebuilds the totals and item grid from stored data. It then splits the amount
' delivered across cash, bank and deferred payment. Finally it registers and confirms the sale,
' updates the client and seat, and prints the ticket. The footer ("rodape") text boxes hold the
' state these methods share. rodapeCodigoFactura names the current sale, and rodapeEhProforma is
' read back as a Boolean by most calls. DETALHAR_UM_PRODUTO must fill the service footers before
' ADICIONAR_ITEM reads them, and CARREGAR_TODOS_DETALHES_DA_VENDA must fill the totals before
' ENTREGAR_VALOR and VENDA_DO_RODAPE use them.
Imports Lanrobex
Imports System.Windows.Forms.DataVisualization.Charting
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Xml.XPath
Imports Ionic
Imports Torvalor.Converter
Imports Torvalor.UniversalForms

Partial Public Class FrmTelaDeVendaBilhetes
    Inherits System.Windows.Forms.Form



    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '      LIMPAR_TODA_TABELA()
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Sub LIMPAR_TODA_TABELA()

        ' Counts only the rows whose database deletion EXCLUIR_ITEM reported as successful; this
        ' count alone decides which message is shown and whether the sale is reloaded.
        Dim CONTADOR_DE_ITENS As Integer = 0

        ' Column 5 holds the item code, as laid out by CARREGAR_TODOS_DETALHES_DA_VENDA. The grid
        ' is rebuilt only after the loop, so deleting database records here never changes the row
        ' collection being walked.
        For Each LINHA As DataGridViewRow In tabelaProdutos.Rows()
            Dim codigo_item50 As String = LINHA.Cells(5).Value
            Dim codigo_venda50 As String = rodapeCodigoFactura.Text
            ' CBool throws InvalidCastException when the proforma footer is neither Boolean text
            ' nor a number, so this footer must be set before any deletion.
            Dim estado30 As String = CStr(CBool(rodapeEhProforma.Text))
            Dim ehproforma50 As Boolean = rodapeEhProforma.Text
            ' A new data object is built for each row, carrying the proforma flag so the deletion
            ' targets the matching set of records.
            Dim INSTANCIA_produtos_da_venda As New Lanrobex.ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, ehproforma50)
            Dim validacao10 As Boolean = INSTANCIA_produtos_da_venda.EXCLUIR_ITEM(codigo_venda50, codigo_item50)
            If validacao10 = True Then
                CONTADOR_DE_ITENS = CONTADOR_DE_ITENS + 1
            End If
        Next

        ' Example: with three rows and two successful deletions the text reads "(2) SERVIÇOS FORAM
        ' RETIRADOS DA LISTA!"; with none the grid is left as it was and an error box is shown.
        If CONTADOR_DE_ITENS > 0 Then
            Dim texto19 As String = "(" & CONTADOR_DE_ITENS & ")" & " SERVIÇOS FORAM RETIRADOS DA LISTA!"
            MessageBox.Show(texto19, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Rebuilds the grid and totals from the database, so rows whose deletion failed
            ' reappear with current values.
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        Else
            Dim texto19() As String = {"Não existem produtos para excluir!"}
            ' Concatenating the one-element array yields just its single message.
            Dim txt As String = String.Concat(texto19)
            MessageBox.Show(txt, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '      LISTAR_FORMA_DE_PAGAMENTO
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Sub LISTAR_FORMA_DE_PAGAMENTO()
        Dim LISTA_TODAS_FORMAS As New List(Of FormasDePagamentoBD)
        ' The list built on the line above is replaced by the list returned here; the True
        ' argument is passed as it stands.
        LISTA_TODAS_FORMAS = dd.LISTAR_TODAS_FORMAS(True)

        ' Both targets are cleared first so repeated calls (PREPARAR_PAGAMENTOS calls this each
        ' time) do not duplicate entries.
        ComboFormaDePagamento.Items.Clear()
        TabelaPagamentos2.Rows.Clear()

        For Each item As FormasDePagamentoBD In LISTA_TODAS_FORMAS
            ComboFormaDePagamento.Items.Add(item.Designacao)
            ' The "MF" entry still appears in the combo but gets no grid row. Grid columns are AGT
            ' code, designation, an empty amount to be typed, and related account; ENTREGAR_VALOR
            ' reads this grid in multi-payment mode.
            If item.CodigoAGT <> "MF" Then
                TabelaPagamentos2.Rows.Add(item.CodigoAGT, item.Designacao, "", item.ContaRelacionada)
            End If
        Next

        ' Added last as the multi-payment choice; ENTREGAR_VALOR switches to grid-based payment
        ' when the upper-cased combo text equals "MÚLTIPLAS FORMAS", so these texts must stay
        ' equal apart from case.
        ComboFormaDePagamento.Items.Add("Múltiplas Formas")
        TabelaPagamentos2.Dock = DockStyle.Fill

        Dim NUMERO_DE_LINHAS_DO_GRID As Integer = TabelaPagamentos2.Rows.Count
        Dim CABECALHO_DO_GRI As Integer = 16
        Dim TAMANHO_DE_CADA_LINHA As Integer = 24

        ' Height estimate: 16 for the header plus 24 per row plus 5, e.g. four payment rows give
        ' 16 + 96 + 5 = 117.
        Dim VALOR_NO_FINAL_DO_CAMPO As Integer = TAMANHO_DE_CADA_LINHA * NUMERO_DE_LINHAS_DO_GRID
        Dim NOVO_TAMANHO As Integer = CABECALHO_DO_GRI + VALOR_NO_FINAL_DO_CAMPO + 5

    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '      BUSCAR_E_TETALHAR_CLIENTE(codigo_do_Cliente50 As String)
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_Cliente50 As String)

        ' The same literal is passed to both constructors and to the search call.
        Dim NOME_DO_CLIENTE50 As String = "Cliente"
        Dim INSTANCIA_DE_CLIENTE_PARA_BUSCA As New Lanrobex.Cliente(dalbenia.String_de_Conexao, NOME_DO_CLIENTE50)
        Dim CLIENTE_BUSCADO As New Lanrobex.Cliente(dalbenia.String_de_Conexao, NOME_DO_CLIENTE50)

        ' The object returned by the search replaces the one built above, and its fields are then
        ' copied into the footers and labels.
        CLIENTE_BUSCADO = INSTANCIA_DE_CLIENTE_PARA_BUSCA.BUSCAR_UM_CLIENTE_POR_CODIGO(NOME_DO_CLIENTE50, Codigo_do_Cliente50)
        rodapeCodigoCliente.Text = CLIENTE_BUSCADO.Codigo_Cliente
        rodapeApelido.Text = CLIENTE_BUSCADO.Nome_Cliente
        textoApelido2.Text = CLIENTE_BUSCADO.Nome_Cliente
        ' CONTINUAR_COM_A_VENDA_NOVA reads this count to decide whether the sale is the client's
        ' first purchase.
        rodapeNumeroDeVendas1.Text = CLIENTE_BUSCADO.NumeroTotalDeComprasGERAL

        '****** CALCULA CREDITO ACTUAL
        Dim credito_actual As Double = kd.QUANTO_DEVE_ESTE_CLIENTE(CLIENTE_BUSCADO.Codigo_Cliente)
        ' Available credit is the limit minus what the client owes, e.g. limit 100000 and debt
        ' 35000 give 65000; a negative result means the debt exceeds the limit.
        Dim VOLUME_DE_CRECIDO_DISPONIVEL As Double = CLIENTE_BUSCADO.Limite_de_credito - credito_actual

        ' The comparison is upper-cased, so any casing of "CONTABILIDADE ORGANIZADA" both enables
        ' and ticks the selector; any other type disables and clears it.
        selectorRetencao.Enabled = UCase(CLIENTE_BUSCADO.TipoContabilidade) = "CONTABILIDADE ORGANIZADA"
        selectorRetencao.Checked = UCase(CLIENTE_BUSCADO.TipoContabilidade) = "CONTABILIDADE ORGANIZADA"
        ' The same XML address goes to the client-address footer and, below, to the
        ' unloading-address footer; VENDA_DO_RODAPE uses the unloading one only when home delivery
        ' is selected.
        rodapeMoradaDoClienteXML.Text = CLIENTE_BUSCADO.MoradaDoClienteXML
        rodapeCreditoActual.Text = credito_actual
        rodapeVolumeCredito.Text = CLIENTE_BUSCADO.Limite_de_credito
        rodapeCreditoClienteDisponivel.Text = VOLUME_DE_CRECIDO_DISPONIVEL

        ' RODAPE CLIENTE
        rodapeNIFCli.Text = CLIENTE_BUSCADO.Contribuinte
        rodapeTelefoneCliente.Text = CLIENTE_BUSCADO.Telefones_Todos
        rodapeEnderecoDeDescargaXML.Text = CLIENTE_BUSCADO.MoradaDoClienteXML
        ' The XML address is turned into readable text for display only; the XML footers are what
        ' the sale record receives.
        rodapeEnderecoLegivel.Text = EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(CLIENTE_BUSCADO.MoradaDoClienteXML)

    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '      PREPARAR_AMBIENTE_AO_CARREGAR
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()

        Dim VARIACAO_DE_AMBIENTE As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        '-----------------------
        Dim data31 As Date = Now.Date.Date
        ' Now.Date drops the time part, so the footer shows only the day.
        rodapeData.Text = data31

        ' This test is case-sensitive, while the series test below upper-cases the text, so "vd"
        ' gets the invoice-receipt title.
        If comboTipoDocumento.Text = "VD" Then
            Me.Text = "EMISSÃO DE VENDA À DINHEIRO"
        Else
            Me.Text = "EMISSÃO DE FACTURA/RECIBO"
        End If

        ' Only "FR" gets the FR series; "VD" and every other type take the "FT" series.
        If UCase(comboTipoDocumento.Text) = "FR" Then
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FR")
        Else
            ' The series is looked up with the connection string and the document code and written
            ' to the footer that VENDA_DO_RODAPE sends as the sale's series.
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FT")
        End If

        '-----------------------
        comboMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        ' The default currency code and exchange rate are placed in the footers before
        ' LISTAR_MOEDAS runs, so later totals use this rate until DEFINIR_MOEDA replaces it.
        rodapeCodigoMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeTaxaCambio.Text = NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio
        LISTAR_MOEDAS()

        '-----------------------
        rodapeCAE.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE

    End Sub


    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '      LISTAR_CORES()
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Sub LISTAR_CORES()
        ' Fills ComboBox1 with the names in table "Tb00Cores"; ADICIONAR_ITEM reads ComboBox1.Text
        ' as the employee stored on each new item.
        TabelaUniversalmente.LISTAR_TODOS_NOMES_NO_COMBO_BOX(dalbenia.String_de_Conexao, "Tb00Cores", ComboBox1)
    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '      DETALHAR_UM_PRODUTO
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Sub DETALHAR_UM_PRODUTO(codigo_servico50 As String)
        Dim INSTANCIA_DESTE_SERVICO As New Lanrobex.Servico(dalbenia.String_de_Conexao)
        ' The freshly built service is replaced by the lookup result for the given code.
        INSTANCIA_DESTE_SERVICO = ss.BUSCAR_UM_SERVICO_POR_CODIGO(codigo_servico50)
        ' Each footer filled here is read back as text by ADICIONAR_ITEM, so this method must run
        ' for the chosen service before an item is added.
        rodapeCodigoServico.Text = INSTANCIA_DESTE_SERVICO.Codigo_Servico
        rodapePrecoBruto.Text = INSTANCIA_DESTE_SERVICO.Preco_Sem_Desconto
        rodapePrecoUnitarioComDesconto.Text = INSTANCIA_DESTE_SERVICO.Preco_Com_Desconto_Sem_IVA
        rodapeTaxaDoIVA.Text = INSTANCIA_DESTE_SERVICO.TaxaDoImposto
        rodapeIVA.Text = INSTANCIA_DESTE_SERVICO.Valor_Iva
        rodapeCodigoCategoriaImposto.Text = INSTANCIA_DESTE_SERVICO.CodigoCategoriaDoImposto
        rodapeCodigoImposto.Text = INSTANCIA_DESTE_SERVICO.CodigoDoImpostoAGT
        rodapeNomeImposto.Text = INSTANCIA_DESTE_SERVICO.NomeDoImposto
        rodapeMotivoDeIsencao.Text = INSTANCIA_DESTE_SERVICO.MotivoDeIsencaoDoImposto
        rodapeCodigoMotivoDeIsencao.Text = INSTANCIA_DESTE_SERVICO.CodigoMotivoDeIsencao
        rodapeCategoriaServico.Text = INSTANCIA_DESTE_SERVICO.Codigo_Categoria

        ' The promotional discount becomes the manual discount that ADICIONAR_ITEM turns into a
        ' percentage.
        rodapeDescontoUnitario.Text = INSTANCIA_DESTE_SERVICO.DescontoDePromocao

        CALCULAR()

    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '      ADICIONAR_ITEM
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *

    Private Sub ADICIONAR_ITEM()


        ' "Vazio" in the code footer means no service has been chosen; an empty name label is also
        ' refused.
        If rodapeCodigoServico.Text <> "Vazio" And legendaNomeServico.Text.Length > 0 Then
            '=========================
            Dim NOME_DO_PRODUTO94 As String = legendaNomeServico.Text
            ' Each call adds one unit; a service already on the sale is incremented by one instead
            ' of added again.
            Dim varQuantidadeCalculada94 As Double = 1
            Dim CODIGO_DO_PRODUTO94 As String = rodapeCodigoServico.Text
            Dim ehproforma50 As Boolean = rodapeEhProforma.Text
            Dim CODIGO_DA_VENDA94 As String = rodapeCodigoFactura.Text

            Dim USER_MANAGER94 As String = USER_NAME
            Dim PRECO_UNITARIO94 As Double = rodapePrecoBruto.Text
            Dim desconto_manual94 As Double = 0
            ' An empty discount footer means no discount; any other text is converted implicitly
            ' and throws if it is not numeric.
            If rodapeDescontoUnitario.Text <> "" Then
                desconto_manual94 = rodapeDescontoUnitario.Text
            End If
            Dim taxa_de_desconto As Double = 0
            ' Example: price 2000 and discount 300 give 300 / 2000 * 100 = 15 percent; a zero
            ' price leaves the rate at 0, avoiding division by zero.
            If PRECO_UNITARIO94 > 0 Then
                taxa_de_desconto = desconto_manual94 / PRECO_UNITARIO94 * 100
            End If
            Dim preco_total94 As Double = PRECO_UNITARIO94 * varQuantidadeCalculada94

            Dim ehproforma94 As Boolean = rodapeEhProforma.Text
            ' Both proforma flags here come from the same footer, so the new item and the
            ' existence check target the same record set.
            Dim INSTANCIA_venda_servico94 As New Lanrobex.ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, ehproforma94)

            Dim EXISTE_JA_ESTE_SERVICO94 As Boolean

            Dim novo_item_a94 As String
            Dim descontounitario94 As Double = 0
            Dim taxadoiva As Double = rodapeTaxaDoIVA.Text

            ' The result decides between inserting a new item line and incrementing the quantity
            ' of the existing one.
            EXISTE_JA_ESTE_SERVICO94 = INSTANCIA_venda_servico94.JA_EXISTE_ESTE_SERVICO_NO_SEXTO(CODIGO_DA_VENDA94, CODIGO_DO_PRODUTO94)
            Dim funcionario94 As String = ComboBox1.Text

            Dim TOTAL_IMPOSTO10 As Double = rodapeIVA.Text
            ' The due date stored on the item is the opening date of the current cash register,
            ' not today's date.
            Dim data_de_vencimento94 As DateTime = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura

            Dim CodigoMotivoDeIsencao20 As String = rodapeCodigoMotivoDeIsencao.Text
            Dim motivoDeIsencao20 As String = rodapeMotivoDeIsencao.Text

            Dim unidade20 As String = "Un"
            ' CInt throws on non-numeric text and rounds half to even, so "2.5" becomes 2, before
            ' the value is stored as text.
            Dim garantia As String = CInt(rodapeGarantia.Text)
            Dim categoriaImposto As String = rodapeCodigoCategoriaImposto.Text
            Dim CodigoAgt10 As String = rodapeCodigoImposto.Text
            Dim NomeImposto10 As String = rodapeNomeImposto.Text

            If EXISTE_JA_ESTE_SERVICO94 = False Then
                ' A new line receives the manual discount and its percentage, the tax data filled
                ' by DETALHAR_UM_PRODUTO, and a unit discount of 0; the returned code is kept only
                ' locally.
                novo_item_a94 = INSTANCIA_venda_servico94.ADICIONAR_NOVO_ITEM(CODIGO_DA_VENDA94, CODIGO_DO_PRODUTO94, NOME_DO_PRODUTO94, PRECO_UNITARIO94, varQuantidadeCalculada94, taxadoiva, desconto_manual94, funcionario94, descontounitario94, TOTAL_IMPOSTO10, data_de_vencimento94, taxa_de_desconto, CodigoMotivoDeIsencao20, motivoDeIsencao20, unidade20, garantia, CodigoAgt10, NomeImposto10, categoriaImposto, ehproforma50)
                '------
            Else
                ' Nothing here reloads the grid or totals, so the new quantity shows only after
                ' CARREGAR_TODOS_DETALHES_DA_VENDA runs.
                INSTANCIA_venda_servico94.INCREMENTAR_QUANTIDADE(CODIGO_DA_VENDA94, CODIGO_DO_PRODUTO94, varQuantidadeCalculada94, descontounitario94)
            End If
            '=========================

        Else
            ' EU2.Adjectivo is prefixed to the warning text as it stands.
            Dim TEXTO As String = EU2.Adjectivo & "POR FAVOR SELECCIONE UM SERVÍÇO"
            MessageBox.Show(TEXTO, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If

    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '   CONTINUAR_COM_A_VENDA_NOVA
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    ''' <summary>
    ''' Finishes the ticket sale: the AGT register numbers and signs it, the sale is confirmed with
    ''' that number and the client's statistics move; then the chosen seat is taken on the trip (its
    ''' vacancies counted again) and named on the ticket and the sale, and the ticket is printed.
    ''' </summary>
    Private Sub CONTINUAR_COM_A_VENDA_NOVA()
        ' One footer snapshot feeds both registration and confirmation, so totals must be loaded
        ' and payment split before this call.
        Dim Venda As FinalizacaoDeVenda = VENDA_DO_RODAPE()
        ' REGISTAR_DOCUMENTO_NA_AGT1 builds its own snapshot and overwrites it with these
        ' arguments; debit is sent as 0 and credit as the debit-or-credit footer total.
        Dim Assinatura As PreAssinatura = REGISTAR_DOCUMENTO_NA_AGT1(Venda.CodigoVenda, Venda.CodigoCliente, Venda.TotalBrutoSemDescontoComercial, Venda.TotalDescontoComercial,
                                                                     Venda.TotalIVA, 0, Venda.Credito, Venda.DataDataEntrega, Venda.FormasDePagamentoAgtXML, Venda.MoedaXML,
                                                                     "Vazio", "Vazio", Venda.EnderecoCargaXML, Venda.EnderecoDescargaXML)
        Dim LogicaDaVenda As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, Venda.EhProForma50)
        ' Confirmation records the AGT document code and the four characters returned with the
        ' signature.
        Dim Confirmada As Boolean = LogicaDaVenda.ACTUALIZAR_CONCLUINDO_A_VENDA(Venda, Assinatura.Codigo_do_documentoAgt, Assinatura.Quatro_caracteres)
        ' OrElse keeps CInt from running on non-numeric text: "" or "0" mean a first purchase, "3"
        ' does not.
        Dim PrimeiraCompra As Boolean = Not IsNumeric(rodapeNumeroDeVendas1.Text) OrElse CInt(rodapeNumeroDeVendas1.Text) = 0
        Dim Cliente As New Cliente(dalbenia.String_de_Conexao, "Cliente")
        ' AndAlso skips the client update when confirmation failed; "PP" and "OR" documents add 0
        ' to the amount owed, other types add TotalPorPagar.
        Dim Movimentado As Boolean = Confirmada AndAlso Cliente.ACTUALIZAESTATISTICA_e_REGISTAR_MOVIMENTO_DEPOIS_DA_VENDA8888888(Venda.CodigoCliente, If(Venda.CodigoTipoDoc = "PP" Or Venda.CodigoTipoDoc = "OR", 0, Venda.TotalPorPagar), 0, Now.Date,
                                        PrimeiraCompra, "S", USER_NAME, Venda.CodigoTipoDoc, Assinatura.Codigo_do_documentoAgt, "Compra (de Serviços)")
        ' The seat is taken only by a confirmed sale.
        If Not (Confirmada AndAlso Movimentado AndAlso ACTUALIZAR_OCUPACAO_DO_ASSENTO(Venda.CodigoVenda, Assinatura.Codigo_do_documentoAgt, selectorComCriancao.Checked, selectorComBagagem.Checked) _
                AndAlso ADICIONAR_DETALHES() AndAlso ACTUALIZAR_DETALHE_PARA_NUMERO_DO_ASSENTO()) Then
            ' The chain stops at the first False: seat occupation, then ADICIONAR_DETALHES, then
            ' the seat number on the detail. Steps already done are not reversed, nothing is
            ' printed and the form stays open.
            MessageBox.Show("Algumas operações falharam!", "TORVALOR/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' One print per configured copy, each given its copy number; a count of 0 prints nothing
        ' and the form still closes.
        For Copia As Integer = 1 To NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.FACTURA_Numero_De_Copias
            AbreRelatorio_de_PS_Bilhetes(Venda.CodigoVenda, 1, Copia, Venda.EhProForma50, Venda.CodigoTipoDoc)
        Next
        ' Reached only when every step succeeded, so closing signals a finished sale.
        Me.Close()
    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '      CADASTRAR_NOVO
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Sub cadastrar_novo()

        ' An open-sale code other than "VAZIO" or empty takes precedence and is simply reloaded.
        If UCase(rodapeCodigoDaVendaAberta.Text) = "VAZIO" Or UCase(rodapeCodigoDaVendaAberta.Text) = "" Then
            Dim codigo_cliente51 As String = rodapeCodigoCliente.Text
            ' "NOVO" in the invoice footer asks for a new record; any other code is treated as an
            ' existing sale.
            If UCase(rodapeCodigoFactura.Text) = "NOVO" Then
                Dim ddddd As Date = Now
                Dim data_do_documento31 As Date = ddddd.Date
                ' The document date is written as text and holds today's date without time.
                rodapeDataUltmoDocumento.Text = data_do_documento31

                Dim INSTANCIA_DESTE_SERVICO As New Lanrobex.VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, rodapeEhProforma.Text)

                Dim nif61 As String = rodapeNIFCli.Text
                Dim telefone As String = rodapeTelefoneCliente.Text
                Dim TipoDoDocumento20 As String = comboTipoDocumento.Text
                Dim Criador20 = NOME_COMPLETO
                '---
                Dim CodigoCAE As String = rodapeCAE.Text
                ' These fixed codes and the "0" account strings below are passed to the data layer
                ' as they stand.
                Dim grl As String = "GRL"
                Dim modDeExploracao As String = "P"
                Dim entidadeFacturadora As String = NAVEGANDO.NÓS_SOMOS.EnderecoXML
                Dim enderecoDoCliente As String = rodapeMoradaDoClienteXML.Text

                ' The same "Aqui" literal is what VENDA_DO_RODAPE uses for sales without home
                ' delivery.
                Dim SISTEMA_DE_TAXA As String = "Aqui"

                Dim dscontopagamentoantescontabilidade As Double = 0

                Dim codigo_categoria11 As String = rodapeCategoriaServico.Text
                Dim codigo_apelido11 As String = textoApelido2.Text
                Dim codigo_mesa11 As String = ""
                Dim codigo_carro11 As String = ""
                Dim codigo_matricula11 As String = ""
                Dim codigo_modelo11 As String = ""
                Dim codigo_caixa50 As String = rodapeCodigoCaixa.Text
                Dim codigo_caixa_individual As String = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
                Dim estado30 As String = CStr(CBool(rodapeEhVendaPadrao.Text))
                '=============================================================


                '    *****************************************************************
                '    *****************************************************************
                '           '******** CONTA SERVIÇOS ******************
                Dim sede33 As String = "0"
                Dim stocidade50 As String = "0"
                Dim despesa99 As String = "0"

                '    *****************************************************************
                '    *****************************************************************

                Dim novo_item_a94 As String

                ' Creates the sale header and returns its code; an empty result is treated as
                ' failure below.
                novo_item_a94 = INSTANCIA_DESTE_SERVICO.ADICIONAR_VENDA_INICIALIZADA(codigo_caixa50, codigo_caixa_individual, codigo_cliente51,
                                                                                    codigo_apelido11, dscontopagamentoantescontabilidade, data_do_documento31,
                                                                                     USER_NAME, USER_NAME, codigo_categoria11, codigo_carro11,
                                                                                     codigo_matricula11, codigo_modelo11, "", NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual,
                                                                                     nif61, telefone,
                                                                                     TipoDoDocumento20, Criador20,
                                                                                     CodigoCAE, grl, modDeExploracao, entidadeFacturadora, enderecoDoCliente,
                                                                                     SISTEMA_DE_TAXA, stocidade50, despesa99, sede33)


                ' Both tests check the same thing, since "" equals String.Empty.
                If novo_item_a94 <> "" And novo_item_a94 <> String.Empty Then
                    ' Storing the new code replaces "NOVO", so a second call reloads this sale
                    ' instead of creating another, and item, delete and reload calls target it.
                    rodapeCodigoFactura.Text = novo_item_a94
                    '        '********************
                    CARREGAR_TODOS_DETALHES_DA_VENDA(novo_item_a94)
                    ' CARREGAR_TODOS_DETALHES_DA_VENDA runs first, so its totals use the retention
                    ' selector as it stood before this client's accounting type set it.
                    BUSCAR_E_TETALHAR_CLIENTE(codigo_cliente51)

                Else
                    Dim mesagemError As String = EU2.Adjectivo & "Não foi possível registar o servíço!" & vbNewLine & "Verifique oa dados e tente novamente"
                    MessageBox.Show(mesagemError, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                ' Existing sale: its items and totals are reloaded, then the footer's client is
                ' detailed again.
                CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
                BUSCAR_E_TETALHAR_CLIENTE(codigo_cliente51)
            End If
        Else
            ' Reloads the open sale and the client already in the footer, leaving the invoice
            ' footer unchanged.
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoDaVendaAberta.Text)
            BUSCAR_E_TETALHAR_CLIENTE(rodapeCodigoCliente.Text)
        End If

    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '      ECLUIR_ITEM_DA_LISTA
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Sub ECLUIR_ITEM_DA_LISTA()

        ' Requires a selected row: SelectedRows(0) throws when none is selected, which is the
        ' state CARREGAR_TODOS_DETALHES_DA_VENDA leaves. Column 5 is the item code.
        Dim codigo_item51 As String = tabelaProdutos.SelectedRows(0).Cells(5).Value
        Dim codigo_venda50 As String = rodapeCodigoFactura.Text
        Dim estado30 As String = CStr(CBool(rodapeEhProforma.Text))

        Dim ehproforma50 As Boolean = rodapeEhProforma.Text
        Dim INSTANCIA_produtos_da_venda As New Lanrobex.ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, ehproforma50)
        ' Deletes by sale code and item code; the grid and totals are reloaded only on success.
        Dim validacao11 As Boolean = INSTANCIA_produtos_da_venda.EXCLUIR_ITEM(codigo_venda50, codigo_item51)

        If validacao11 = True Then
            MessageBox.Show("O SERVÍÇO FOI REMOVIDO DA LISTA", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        Else
            MessageBox.Show("Falha: Não foi possível concluír a acçaõ!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '      EDITAR_SOMENTE_O_PRECO()
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Sub EDITAR_SOMENTE_O_PRECO()

        ' Exactly one selected row is required, so the cell reads below cannot fail on an empty
        ' selection.
        If tabelaProdutos.SelectedRows.Count = 1 Then

            ' Columns 3, 5 and 7 hold quantity, item code and product code as laid out by
            ' CARREGAR_TODOS_DETALHES_DA_VENDA.
            Dim quantidade As String = tabelaProdutos.SelectedRows(0).Cells(3).Value
            Dim ID_item_servico As String = tabelaProdutos.SelectedRows(0).Cells(5).Value
            Dim client_servico As String = tabelaProdutos.SelectedRows(0).Cells(7).Value
            Dim proforma As String = rodapeCodigoFactura.Text
            Dim ehproforma50 As Boolean = rodapeEhProforma.Text

            Dim EDITOR_SERVICO As New F02ServicosEdicaoNaVenda()


            ' ToString writes "True" or "False", which the editor can convert back like this form
            ' does.
            EDITOR_SERVICO.rodapeEhProforma.Text = ehproforma50.ToString
            EDITOR_SERVICO.rodapeCodigoServico.Text = client_servico
            EDITOR_SERVICO.rodapeCodigoVenda.Text = proforma
            EDITOR_SERVICO.rodapeCodigoItem.Text = ID_item_servico
            EDITOR_SERVICO.rodapeQuantidade.Text = quantidade
            ' The editor is modal, so the reload below sees whatever it saved.
            EDITOR_SERVICO.ShowDialog()
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
            ' Called explicitly because the reload reruns it only when the cash text actually
            ' changes.
            ENTREGAR_VALOR()
        Else
            MessageBox.Show("pOR FAVOR, SELECCIONE UM SERVIÇO!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '      REGISTAR_DOCUMENTO_NA_AGT1(codigo_da_venda50 As String, codigo_cli80 As String)
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Function REGISTAR_DOCUMENTO_NA_AGT1(Codigo_da_Venda50 As String, Codigo_Cli80 As String,
                                                TotalSemDesconto50 As Double, TotalDesconto50 As Double,
                                                TotalImposto80 As Double, Valor_Debito80 As Double,
                                                Valor_Credito80 As Double, Data_Envio50 As DateTime,
                                                Formas_de_Pagamento_SML_SIGENATICA50 As String,
                                                MoedaXML50 As Object, Order_referenceXML50 As Object, ReferencesXML50 As Object,
                                                EnderecoDeCarga80 As Object, EnderecoDeDescargaCliente80 As Object) As Lanrobex.PreAssinatura
        ' Starts from the current footers; fields not overwritten below keep their footer values.
        Dim Venda As FinalizacaoDeVenda = VENDA_DO_RODAPE()
        Venda.CodigoVenda = Codigo_da_Venda50 : Venda.CodigoCliente = Codigo_Cli80
        Venda.TotalBrutoSemDescontoComercial = TotalSemDesconto50 : Venda.TotalDescontoComercial = TotalDesconto50 : Venda.TotalIVA = TotalImposto80
        Venda.Debito = Valor_Debito80 : Venda.Credito = Valor_Credito80 : Venda.DataDataEntrega = Data_Envio50
        Venda.FormasDePagamentoAgtXML = Formas_de_Pagamento_SML_SIGENATICA50 : Venda.MoedaXML = MoedaXML50
        Venda.OrderReferencesXML50 = Order_referenceXML50 : Venda.ReferencesXML50 = ReferencesXML50
        Venda.EnderecoCargaXML = EnderecoDeCarga80 : Venda.EnderecoDescargaXML = EnderecoDeDescargaCliente80
        ' Returns the signature data that CONTINUAR_COM_A_VENDA_NOVA uses for confirmation and the
        ' client movement.
        Return ww.ADICIONAR_VENDA24(Venda)
    End Function

    ''' <summary>The sale as its footers hold it, for the AGT register and the confirmation.</summary>
    Private Function VENDA_DO_RODAPE() As FinalizacaoDeVenda
        ' Non-numeric footer text counts as 0, e.g. "" gives 0 and "1500" gives 1500, so missing
        ' totals never throw here.
        Dim Numero = Function(Texto As String) If(IsNumeric(Texto), CDbl(Texto), 0)
        ' Home delivery chooses the client's unloading address and "Ali"; otherwise the company's
        ' own address and "Aqui".
        Dim Entrega As Boolean = selectorEntregaAoDomicilio.Checked
        ' Withholding is derived as the total with tax minus the total to pay, e.g. 11400 - 10830
        ' = 570. FT documents get "Vazio" as their payment text. Credit and the discounted gross
        ' total both come from the debit-or-credit footer. The exchange rate text is assigned
        ' without the numeric guard.
        Return New FinalizacaoDeVenda With {
            .CodigoVenda = rodapeCodigoFactura.Text, .CodigoCliente = rodapeCodigoCliente.Text, .NomeCliente = textoApelido2.Text,
            .NIF = rodapeNIFCli.Text, .TelefoneCliente = rodapeTelefoneCliente.Text, .CodigoTipoDoc = rodapeCodigoTipoDocumento.Text,
            .CaeAGT = rodapeCAE.Text, .Serie = rodapeCodigoSerie.Text, .EhPrestacaoDeServico50 = True, .Username = EU2.USER_NAME,
            .DataVenda = Now.Date, .DataHoraVenda = Now, .DataDataEntrega = textoDataEnvioDaMercadoria.Value.Date,
            .EnderecoCargaXML = NAVEGANDO.NÓS_SOMOS.EnderecoXML, .EnderecoDescargaXML = If(Entrega, rodapeEnderecoDeDescargaXML.Text, NAVEGANDO.NÓS_SOMOS.EnderecoXML),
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
            .CodigocaixaIndividual = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual, .CodigoMoeda50 = rodapeCodigoMoeda.Text, .TaxaCambio50 = rodapeTaxaCambio.Text}
    End Function


    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '   PREPARAR_PAGAMENTOS - PREPARAR_PAGAMENTOS
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *

    Private Sub PREPARAR_PAGAMENTOS()
        ' The list is filled before the default is set, so the default text can match an entry.
        LISTAR_FORMA_DE_PAGAMENTO()
        ComboFormaDePagamento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO

        TabelaPagamentos2.Dock = DockStyle.Fill
        ' Called after the default form is in place, so it works on that choice.
        SELECCIONAR_FORMA()

        ' Each flag is True when its service method returns False.
        Dim validacao10 As Boolean = dd.UNIFORMA_DE_PAGAMENTO() = False
        Dim validacao11 As Boolean = ggg.EH_SISTEMA_UNIMOEDA() = False
        ' Example: an FR with the first flag True shows the payment combo; FT and PP hide it
        ' whatever the flag.
        Dim validacao20 As Boolean = (validacao10 = True) And (UCase(rodapeCodigoTipoDocumento.Text) <> "FT") And (UCase(rodapeCodigoTipoDocumento.Text) <> "PP")
        '****************************'
        ComboFormaDePagamento.Visible = validacao20
        Label16.Visible = validacao20

        comboMoeda.Visible = validacao11
        Label3.Visible = validacao11

        ' The side panel is hidden only when both the payment and currency choices are hidden.
        PanelEsquerdaPagamentoeMoedas.Visible = (validacao10 = True) Or (validacao11 = True)
    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '   DEFINIR_MOEDA 
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Sub DEFINIR_MOEDA()
        Dim INSTANCIA_IVA10 As New Lanrobex.Moeda(dalbenia.String_de_Conexao)
        ' The freshly built object is replaced by the lookup for the currency code chosen in the
        ' combo.
        INSTANCIA_IVA10 = ggg.BUSCAR_UM_IMPOSTO_POR_CODIGO(comboMoeda.Text)
        ' The USD total text is rounded to four decimals before it goes into the XML.
        Dim varTotalEmKZ As Double = Lanrobex.ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(rodapeTotalGeralaPagarUSD.Text, 4)
        ' The XML combines currency code, amount and rate; VENDA_DO_RODAPE copies the footer text
        ' into the sale's MoedaXML.
        Dim OBJECTO_XML_MOEDA As Object = Lanrobex.MoedaAGT.CRIAR_MOEDA_XML(INSTANCIA_IVA10.CodigoMoeda, varTotalEmKZ, INSTANCIA_IVA10.TaxaDeCambio)
        rodapeCodigoMoeda.Text = INSTANCIA_IVA10.CodigoMoeda
        ' CARREGAR_TODOS_DETALHES_DA_VENDA and ENTREGAR_VALOR read this rate, so totals and change
        ' follow the chosen currency after the next reload.
        rodapeTaxaCambio.Text = INSTANCIA_IVA10.TaxaDeCambio
        rodapeMoedaXML.Text = OBJECTO_XML_MOEDA
    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '      CARREGAR_TODOS_DETALHES_DA_VENDA
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(Codigo_Venda50 As String)
        ' CBool throws when the proforma footer is not Boolean text, and CDbl below throws on a
        ' non-numeric rate, so both must be set before any reload.
        Dim EhProforma As Boolean = CBool(rodapeEhProforma.Text)
        Dim Moeda As String = rodapeCodigoMoeda.Text
        ' Withholding applies to a client with organised accounting ("O"), as the client's selector shows.
        Dim TOTAIS As New VendaServRealizadoRESUMO2REAL_Copia23(dalbenia.String_de_Conexao, EhProforma, Codigo_Venda50,
                                                               CDbl(rodapeTaxaCambio.Text), If(selectorRetencao.Checked, "O", "D"))
        ' Each totals figure is copied into its own footer as text; VENDA_DO_RODAPE later reads
        ' them back through its numeric guard.
        rodapeTotalGeralCMV.Text = TOTAIS.Total_CMV
        rodapeTotalGeralDescontoComercial.Text = TOTAIS.DescontoComercial
        rodapeTotalGeralDescontoFinanceiro.Text = TOTAIS.DescontoFinanceiro
        rodapeTotalGeralSemDesconto.Text = TOTAIS.Total_Sem_Imposto_Sem_desconto
        rodapeTotalGeralComImposto.Text = TOTAIS.Total_Com_Imposto_Com_desconto
        ' Every reload resets agreements to "Vazio" and the advance to "0", discarding earlier
        ' values in these footers.
        rodapeAcordosXML.Text = "Vazio"
        rodapeDataUltmoDocumento.Text = Now()
        rodapeTotalGeralDebitoOuCredito.Text = TOTAIS.ValorDebitoOuCredito11
        rodapeTotalGeralComDescontoFinanceiro.Text = TOTAIS.DescontoFinanceiro
        rodapeValorAdiantado.Text = "0"
        ' Both the KZ and USD totals are kept: ENTREGAR_VALOR compares against the KZ total,
        ' DEFINIR_MOEDA reads the USD text.
        rodapeTotalGeralaPagar.Text = TOTAIS.Total_a_Pagar_KZ
        rodapeTotalGeralaPagarUSD.Text = TOTAIS.Total_a_Pagar_USD
        rodapeTotalGeralIva.Text = TOTAIS.Total_Imposto
        rodapeTotalGeralTributavel.Text = TOTAIS.Total_Tributavel
        ' AOA shows the local total, any other currency the USD total.
        legendaTotalMaoDeObra.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(If(UCase(Moeda) = "AOA", TOTAIS.Total_a_Pagar_KZ, TOTAIS.Total_a_Pagar_USD), True, Moeda, 4)

        Dim Servicos As New ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, EhProforma)
        Dim Item_numero As Integer = 0
        ' The grid is rebuilt from scratch: row numbers restart at 1, prices are formatted in "Kz"
        ' with four decimals, column 5 keeps the item code and column 7 the product code.
        tabelaProdutos.Rows.Clear()
        For Each im As ServicosRealizadosDeUmaPSREAL23 In Servicos.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda50)
            Item_numero = Item_numero + 1
            tabelaProdutos.Rows.Add(Item_numero, im.NomeDoProduto, Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(im.PU_Comm_Imposto, False, "Kz", 4), im.Quantidade,
                                    Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(im.PT_com_IMposto, False, "Kz", 4), im.CodigoItem, "---", im.CodigoProduto)
        Next
        ' No row stays selected after a reload, so delete and edit need a fresh selection.
        tabelaProdutos.ClearSelection()
        ' Setting the cash text reruns ENTREGAR_VALOR. For an FR without change handling, the
        ' cash field starts at the full total.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Gerir_troco_na_tela_de_venda = False And rodapeCodigoTipoDocumento.Text = "FR" Then
            ' ENTREGAR_VALOR multiplies the cash text by rodapeTaxaCambio before comparing it with
            ' the total to pay.
            textoValorCaixa.Text = TOTAIS.Total_a_Pagar_USD
        Else
            ' An empty cash field counts as nothing delivered in ENTREGAR_VALOR.
            textoValorCaixa.Text = ""
        End If
    End Sub

    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    '  ENTREGAR_VALOR 
    '******** * * * ******** * * * ******** * * * ******** * * * ******** * * * ******** * * *
    Private Sub ENTREGAR_VALOR()


        Dim TOTAL_A_PAGAR50 As Double = 0
        ' A non-numeric total counts as 0, which lets any delivered amount pass the check below.
        If IsNumeric(rodapeTotalGeralaPagar.Text) Then
            TOTAL_A_PAGAR50 = rodapeTotalGeralaPagar.Text
        End If

        Dim varTOTAL_GERAL As Double = 0
        Dim valor_caixa As Double = 0
        Dim valor_banco As Double = 0
        Dim valor_a_prazo As Double = 0

        Dim varValorEntregue As Double = 0
        Dim texto20 As String = 0

        ' The flag is also written as text to rodapeMultipagamento for other code to read.
        Dim ehMultipagamento20 As Boolean = UCase(ComboFormaDePagamento.Text) = "MÚLTIPLAS FORMAS"
        rodapeMultipagamento.Text = ehMultipagamento20
        If ehMultipagamento20 = True Then
            Dim PAGAMENTO_MULTIPLO As New Lanrobex.FormaDePgmtDaFacturaresumo
            ' Reads the payment grid into a total, per-account amounts and the payment text stored
            ' in the footer.
            PAGAMENTO_MULTIPLO = Lanrobex.ModoPgmtoConverter.DE_GRID_PARA_XML_E_TOTAL(TabelaPagamentos2)
            varValorEntregue = PAGAMENTO_MULTIPLO.Valor_Total
            valor_caixa = PAGAMENTO_MULTIPLO.Valor_Caixa
            valor_banco = PAGAMENTO_MULTIPLO.Valor_Banco
            valor_a_prazo = PAGAMENTO_MULTIPLO.Valor_a_prazo
            texto20 = PAGAMENTO_MULTIPLO.Texto
            rodapeFormasDePagamento.Text = PAGAMENTO_MULTIPLO.Texto
            ' ''-------
            If (valor_caixa + valor_banco) >= TOTAL_A_PAGAR50 Then
                valor_a_prazo = 0
                '
                If valor_caixa >= TOTAL_A_PAGAR50 Then
                    valor_banco = 0
                    valor_caixa = TOTAL_A_PAGAR50
                Else
                    valor_caixa = PAGAMENTO_MULTIPLO.Valor_Caixa
                    valor_banco = TOTAL_A_PAGAR50 - valor_caixa
                End If
            Else
                valor_caixa = PAGAMENTO_MULTIPLO.Valor_Caixa
                valor_banco = PAGAMENTO_MULTIPLO.Valor_Banco
                valor_a_prazo = TOTAL_A_PAGAR50 - (valor_caixa + valor_banco)
            End If
        Else

            Dim conta_da_forma_de_pagamento As String = rodapeContaFormaPagamento.Text
            '*********************************************************************
            If IsNumeric(textoValorCaixa.Text) Then
                ' Cash typed in the sale currency becomes local value, e.g. 100 at rate 850 gives
                ' 85000. Non-numeric cash leaves 0, and a non-numeric rate makes CDbl throw.
                varValorEntregue = CDbl(textoValorCaixa.Text) * CDbl(rodapeTaxaCambio.Text)
            End If

            ' The counted amount is capped at the total, e.g. 90000 delivered on 85000 counts
            ' 85000; the excess appears as change below.
            If varValorEntregue >= TOTAL_A_PAGAR50 Then
                varTOTAL_GERAL = TOTAL_A_PAGAR50
            Else
                varTOTAL_GERAL = varValorEntregue
            End If

            ' "CAIXA" and "BANCO" route the counted amount to one account; any other account
            ' leaves both at 0.
            If UCase(conta_da_forma_de_pagamento) = "CAIXA" Then
                valor_caixa = varTOTAL_GERAL
                valor_banco = 0
                valor_a_prazo = 0
            ElseIf UCase(conta_da_forma_de_pagamento) = "BANCO" Then
                valor_caixa = 0
                valor_banco = varTOTAL_GERAL
                valor_a_prazo = 0
            Else
                valor_caixa = 0
                valor_banco = 0
                valor_a_prazo = TOTAL_A_PAGAR50
            End If


            ' Overrides the deferred amount set above, so any shortfall is deferred whatever the
            ' account, e.g. 50000 cash on 85000 defers 35000.
            Dim valorTotalAPrazo As Double = TOTAL_A_PAGAR50 - varTOTAL_GERAL
            valor_a_prazo = valorTotalAPrazo


            Dim form_de_pgmto_facil As String = ComboFormaDePagamento.Text
            Dim cod_form_de_pgmto_facil As String = rodapeCodigoForma.Text

            Dim FORMA_UNICA As New Lanrobex.FormaDePgmtDaFacturaresumo
            ' The single-form text goes to the footer that VENDA_DO_RODAPE converts into AGT
            ' payment XML.
            FORMA_UNICA = Lanrobex.ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(ComboFormaDePagamento.Text, cod_form_de_pgmto_facil, conta_da_forma_de_pagamento, varTOTAL_GERAL)
            rodapeFormasDePagamento.Text = FORMA_UNICA.Texto
        End If

        '------------------------------------------------------------------------------


        '-----------------------    
        Dim taxa_do_momento As Double = 1
        Dim tt As Double = 0
        Dim varTroco As String = 0
        Dim varTextoTroco As String = 1
        Dim valor_entregue30 As Double = varValorEntregue
        ' Change in local value is delivered minus total, so a multi-payment grid over the total
        ' also yields change.
        Dim tyy As Double = valor_entregue30 - TOTAL_A_PAGAR50
        ' The rate stays 1 when the footer is not numeric, keeping the division below defined.
        If IsNumeric(rodapeTaxaCambio.Text) Then
            taxa_do_momento = rodapeTaxaCambio.Text
        End If


        varTroco = COLOCAR_NO_FORMATO_CLIENTE(tyy, True, rodapeCodigoMoeda.Text, 4)
        If tyy >= 0 Then
            ' Change shown in the sale currency, e.g. 5000 at rate 850 gives about 5.8824.
            Dim aa As Double = (tyy / taxa_do_momento)
            varTextoTroco = COLOCAR_NO_FORMATO_CLIENTE(aa, True, rodapeCodigoMoeda.Text, 4)

        Else
            ' A shortfall shows zero change rather than a negative amount.
            varTroco = "0"
            varTextoTroco = "0.00 " & rodapeCodigoMoeda.Text

        End If
        ' VENDA_DO_RODAPE reads these four footers as the delivered, cash, bank and client
        ' amounts.
        rodapeValorEntregue.Text = varValorEntregue
        rodapeValorCaixa.Text = valor_caixa
        rodapeValorBanco.Text = valor_banco
        rodapeValorPrazo.Text = valor_a_prazo

        rodapeValorTroco.Text = varTroco
        textoTroco.Text = varTextoTroco

        Dim varTipodeDocumento As String = UCase(comboTipoDocumento.Text)
        ' This test reads comboTipoDocumento, while payment setup reads rodapeCodigoTipoDocumento;
        ' FT, PP and OR enable confirmation even with nothing delivered.
        If varValorEntregue >= TOTAL_A_PAGAR50 Or varTipodeDocumento = "FT" Or varTipodeDocumento = "PP" Or varTipodeDocumento = "OR" Then
            botaoConfirmarSo.Enabled = True
            ValidacaoValorCaixa.Text = "O valo informado é suficiente!"
            ValidacaoValorCaixa.Visible = False
        Else
            botaoConfirmarSo.Enabled = False
            ValidacaoValorCaixa.Text = "O valor entregue não pode ser menor que o valor total!"
            ValidacaoValorCaixa.Visible = True
        End If
    End Sub


    '######### ################# ######### ########################## ##########################
    '   EFECTUAR_DESCONTO_FINANCEIRO
    '######### ################# ######### ########################## ##########################
    Private Sub EFECTUAR_DESCONTO_FINANCEIRO()
        ' The agreements dialog receives the sale code and the total with tax; after it closes,
        ' the sale is reloaded so its changes reach the footers.
        Dim DESCONTO_FINANCEIRO_SOBRE_O_TOTAL As New FrmAcordos
        DESCONTO_FINANCEIRO_SOBRE_O_TOTAL.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        DESCONTO_FINANCEIRO_SOBRE_O_TOTAL.rodapeValorDaVenda.Text = rodapeTotalGeralComImposto.Text
        DESCONTO_FINANCEIRO_SOBRE_O_TOTAL.ShowDialog()
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    '######### ################# ######### ########################## ##########################
    '   CALCULAR
    '######### ################# ######### ########################## ##########################
    Private Sub CALCULAR()
    End Sub
End Class
