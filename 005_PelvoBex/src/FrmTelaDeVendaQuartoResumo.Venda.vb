' Runs the room-sale summary form: on load it sets the document's due period, payment and currency
' controls, series and economic-activity code, then creates the sale record or reopens an existing
' one and copies the client's data into the footers. The hidden footer text boxes (rodape*) are
' the form's shared state, filled step by step and read back as text when totals are reloaded,
' items are removed or edited, and the sale is finished. Finishing builds one FinalizacaoDeVenda
' from those footers, gets a PreAssinatura from it, confirms the sale, updates the client's
' movement and prints the set number of copies. Several steps depend on earlier ones having filled
' the footers, so the load order in CARREGAMENTO_INICIAL matters.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Drawing.Text
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports Bunifu
Imports BunifuAnimatorNS
Imports System.Drawing.Printing
Imports Microsoft.Reporting.WinForms
Imports System.Data.OleDb
Imports System.Math
Imports Lanrobex

Partial Public Class FrmTelaDeVendaQuartoResumo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reloads the sale's lines and totals from the database using the code in the footer, then
    ''' calls ENTREGAR_VALOR, so the delivered value is checked against fresh totals.
    ''' </summary>
    Private Sub adicionar_item_de_facto()
        'Caregar nova venda
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        'Actualizar produto registado
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        'Verificar valor a entregar
        ENTREGAR_VALOR()
    End Sub

    ''' <summary>
    ''' Load sequence. The cash code and CAE must be in their footers before cadastrar_novo, because
    ''' the new sale record is created from them. The currency rate must also be numeric by then,
    ''' because cadastrar_novo calls CARREGAR_TODOS_DETALHES_DA_VENDA, which applies CDbl to it.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()
        Dim TIPO_DOCUMENTO As String

        TIPO_DOCUMENTO = rodapeCodigoTipoDocumento.Text

        ' Implicit String-to-Boolean conversion: the footer must hold "True", "False" or a number,
        ' or VB throws InvalidCastException.
        Dim EHPROFORMA As Boolean = rodapeEhProforma.Text

        CONTROLAR_VISIBILIDADE()

        Dim DATA_INICIAL As Date
        DATA_INICIAL = Now

        ' Date and time for now; PREPARAR_AMBIENTE_AO_CARREGAR later in this method replaces it
        ' with the date alone.
        rodapeData.Text = DATA_INICIAL

        'Listar Formas de pagamento
        LISTAR_FORMA_DE_PAGAMENTO()

        LISTAR_MOEDAS()

TESTAR_EM_C3:

        ' Or evaluates both settings. Columns are sized to the displayed cells when either the
        ' screen setting or the test setting is on.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Or NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        ' Upper-casing lets "ft" and "Ft" take the FT branch.
        TIPO_DOCUMENTO = UCase(rodapeCodigoTipoDocumento.Text)

        ' An FT gets its due period from the exposure settings; every other type gets 0 days.
        ' VENDA_DO_RODAPE later reads this footer through its Numero helper as PrazoEmDias, so an
        ' FR ends up with a PrazoEmDias of 0.
        If TIPO_DOCUMENTO = "FT" Then
            rodapePrazo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura
            'Empresa não retem 
            textoApelido2.Enabled = False
        Else
            rodapePrazo.Text = 0
            ' VENDA_DO_RODAPE takes the client's name from textoApelido2, so this box is the
            ' editable name for any type other than FT.
            textoApelido2.Enabled = True
        End If


        ' Applies the visibility rules again. PREPARAR_PAGAMENTOS, called at the end of this
        ' method, then sets ComboFormaDePagamento and Label16 by its own rule.
        CONTROLAR_VISIBILIDADE()

        ' VENDA_DO_RODAPE sends this as CodigocaixaGeral, and cadastrar_novo stores it on the new
        ' sale.
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

        'Preparar ambiente
        PREPARAR_AMBIENTE_AO_CARREGAR()

        ' Creates the sale record when the footer code is "NOVO"; otherwise reloads the existing
        ' sale. It also fills the client footers.
        cadastrar_novo()

        ' Lists the payment forms again, which clears and refills the combo and payment grid
        ' filled earlier in this method.
        PREPARAR_PAGAMENTOS()
        MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO()

    End Sub

    ''' <summary>
    ''' For FT, PP and OR the cash controls are hidden, the cash value is locked at 0 and the
    ''' payment-form footer gets the "Vazio" marker. For any other type the controls are shown and
    ''' the footer keeps whatever it held.
    ''' </summary>
    Private Sub CONTROLAR_VISIBILIDADE()
        Dim TIPO_DOCUMENTO As String

        TIPO_DOCUMENTO = UCase(rodapeCodigoTipoDocumento.Text)

        If TIPO_DOCUMENTO = "FT" Or TIPO_DOCUMENTO = "PP" Or TIPO_DOCUMENTO = "OR" Then
            'Esconder as formas de pagamento
            ComboFormaDePagamento.Visible = False
            Label16.Visible = False

            'Retirar a possibilidade de digitar por ve no valor da caixa
            textoValorCaixa.Enabled = False

            'esconder o texto
            Label17.Visible = False
            'Esconder estetico
            PanelEsquerdaCaixa.Visible = False

            ' The field is disabled above, so 0 stays as the cash value for these three types.
            textoValorCaixa.Text = 0

            'Devido ao facto de vir vazio causa problemas
            rodapeFormasDePagamento.Text = "Vazio"

        Else
            ComboFormaDePagamento.Visible = True
            Label16.Visible = True

            textoValorCaixa.Enabled = True

            Label17.Visible = True
            PanelEsquerdaCaixa.Visible = True


        End If
    End Sub

    ''' <summary>
    ''' Records a one-day room occupancy for the client, service and total given, with entry and
    ''' exit both at the current moment. A reply of zero or one character counts as failure, shows a
    ''' message and returns False.
    ''' </summary>
    Private Function ACTUALIZAR_OCUPACAO_DO_ASSENTO(ByVal ValorTotal50 As Double, ByVal Username50 As String) As Boolean

        'Registrar a ocupacao do hotel


        Dim CODIGO_QUARTO_aux As String = rodapeCodigoQuarto.Text
        Dim CODIGO_CATEGORIA_aux As String = rodapeCodigoCategoriaQuarto.Text
        Dim CODIGO_CLIENTE_aux As String = rodapeCodigoCliente.Text
        Dim CODIGO_DO_SERVICO_aux As String = rodapeCodigoServicoDoQuarto.Text
        Dim NUMERO_DE_DIAS_aux As Integer = 1

        Dim DATA_DE_ENTRADA_aux As Date = Now
        Dim DATA_DE_SAIDA_aux As Date = Now

        Dim RESPOSTA_estaOcupacao80 As String

        RESPOSTA_estaOcupacao80 = estaOcupacao80.ADICIONAR_UMA_OCUPACAO(CODIGO_QUARTO_aux, CODIGO_DO_SERVICO_aux,
                                                                        CODIGO_CLIENTE_aux, NUMERO_DE_DIAS_aux,
                                                                        DATA_DE_ENTRADA_aux, DATA_DE_SAIDA_aux,
                                                                        ValorTotal50, Username50)

        Dim ESTA_RESPOSTA As Boolean = False

        ' For example, a reply of "OC12" has length 4 and returns True, while "" returns False.
        If RESPOSTA_estaOcupacao80.Length > 1 Then
            ESTA_RESPOSTA = True
        Else
            MessageBox.Show("Não foi possivel registar ocupação do quarto!")
            ESTA_RESPOSTA = False
        End If

        Return ESTA_RESPOSTA
    End Function

    ''' <summary>
    ''' Refills the currency combo from ddww.LISTAR_TODOS_CODIGOS after clearing it, so repeated
    ''' calls leave no duplicate codes.
    ''' </summary>
    Private Sub LISTAR_MOEDAS()
        'Lista com valor 
        Dim LIST1 As New List(Of String)
        LIST1 = ddww.LISTAR_TODOS_CODIGOS

        'Actualizar a combo
        comboMoeda.Items.Clear()

        For Each rrr In LIST1
            comboMoeda.Items.Add(rrr)
        Next


    End Sub


    ''' <summary>
    ''' Deletes every line shown in the grid from the current sale, one call per row, using the line
    ''' code in column 5. It counts the deletions that succeed. The grid is reloaded only after the
    ''' loop, so the rows being enumerated are not changed mid-loop.
    ''' </summary>
    Private Sub LIMPAR_TODA_TABELA()
        Dim Numero As Integer = 0

        For Each rrr As DataGridViewRow In tabelaProdutos.Rows()
            Dim CODIGO_DO_ITEM As String = rrr.Cells(5).Value
            Dim CODIGO_DA_VENDA As String = rodapeCodigoFactura.Text
            Dim CODIGO_QUE_DEFINE_A_TABELA As String = CBool(rodapeEhProforma.Text)
            Dim EH_DD_PROFORMA As Boolean = rodapeEhProforma.Text
            'Abrir conexao 2 com a base de dados

            Dim V_CONEXAO3 As New ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao,
                                                                  EH_DD_PROFORMA)


            'Lista de items vindos da sessao
            Dim ACTUALIZOU_IMP As Boolean

            ACTUALIZOU_IMP = V_CONEXAO3.EXCLUIR_ITEM(CODIGO_DA_VENDA, CODIGO_DO_ITEM)

            If ACTUALIZOU_IMP = True Then
                Numero += 1


            End If

        Next

        ' For example, with three rows of which two deletions succeed, the message reads "(2)
        ' SERVIÇOS FORAM RETIRADOS DA LISTA!". With no success the grid is not reloaded.
        If Numero > 0 Then
            Dim texto5 As String = "(" & Numero & ") SERVIÇOS FORAM RETIRADOS DA LISTA!"
            MessageBox.Show(texto5, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

            'Actualizar DataGridView 
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        Else
            Dim texto5 As String = "Não existem produtos para excluir!"
            MessageBox.Show(texto5, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub


    ''' <summary>
    ''' Fills the payment combo with every form's designation, then adds a final "Múltiplas Formas"
    ''' entry. It also fills the payment grid with one row per form: the AGT code, the designation,
    ''' a blank third cell and the related account.
    ''' </summary>
    Private Sub LISTAR_FORMA_DE_PAGAMENTO()
        'Lista com valor 
        Dim LIST1 As New List(Of FormasDePagamentoBD)

        LIST1 = dd.LISTAR_TODAS_FORMAS(True)


        'Actualizar a combo
        ComboFormaDePagamento.Items.Clear()
        TabelaPagamentos2.Rows.Clear()

        For Each rrr In LIST1
            ComboFormaDePagamento.Items.Add(rrr.Designacao)

            ' A form whose AGT code is "MF" still appears in the combo but gets no grid row.
            If rrr.CodigoAGT <> "MF" Then
                TabelaPagamentos2.Rows.Add(rrr.CodigoAGT, rrr.Designacao, "", rrr.ContaRelacionada)

            End If
        Next

        ComboFormaDePagamento.Items.Add("Múltiplas Formas")

        TabelaPagamentos2.Dock = DockStyle.Fill


        Dim CONTAGEM1 As Integer = TabelaPagamentos2.Rows.Count()

        Dim PagamentoAltura As Integer = 16
        Dim RowAltura As Integer = 24
        Dim RowsTotal As Integer = (RowAltura * CONTAGEM1)
        Dim PagamentoXTotal As Integer = PagamentoAltura + RowsTotal + 5


    End Sub

    ''' <summary>
    ''' Loads the client from the "Cliente" table by code and copies their name, counts, credit
    ''' figures, NIF, phones and addresses into the footers that cadastrar_novo and VENDA_DO_RODAPE
    ''' read.
    ''' </summary>
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(ByVal Codigo_do_Cliente50 As String)
        Dim Tabela_Origem50 As String = "Cliente"

        Dim Cliente01 As New Cliente(dalbenia.String_de_Conexao, Tabela_Origem50)
        Dim Cliente02 As New Cliente(dalbenia.String_de_Conexao, Tabela_Origem50)

        Cliente02 = Cliente01.BUSCAR_UM_CLIENTE_POR_CODIGO(Tabela_Origem50, Codigo_do_Cliente50)
        rodapeCodigoCliente.Text = Cliente02.Codigo_Cliente
        rodapeApelido.Text = Cliente02.Nome_Cliente
        textoApelido2.Text = Cliente02.Nome_Cliente


        'Obriga a Retecao
        selectorRetencao.Enabled = UCase(Cliente02.TipoContabilidade) = "CONTABILIDADE ORGANIZADA"
        selectorRetencao.Checked = UCase(Cliente02.TipoContabilidade) = "CONTABILIDADE ORGANIZADA"

        'Numero de compras
        rodapeNumeroDeVendas1.Text = Cliente02.NumeroTotalDeComprasGERAL

        'tANTO ESTA DEVENDO

        Dim TANTO_ESTA_DEVENDO As Double = esteKilapiDado80.QUANTO_DEVE_ESTE_CLIENTE(Cliente02.Codigo_Cliente)
        'Tanto tem mas disponivel

        Dim TEM_MAS_DISPONIVEL As Double = Cliente02.Limite_de_credito - TANTO_ESTA_DEVENDO

        'MORADA XXML
        rodapeMoradaDoClienteXML.Text = Cliente02.MoradaDoClienteXML

        rodapeCreditoActual.Text = TANTO_ESTA_DEVENDO
        rodapeVolumeCredito.Text = Cliente02.Limite_de_credito
        rodapeCreditoClienteDisponivel.Text = TEM_MAS_DISPONIVEL


        'Preencher NIF do cliente
        rodapeNIFCli.Text = Cliente02.Contribuinte

        'Num. de Telefone
        rodapeTelefoneCliente.Text = Cliente02.Telefones_Todos

        'Endereco de descarga
        rodapeEnderecoDeDescargaXML.Text = Cliente02.MoradaDoClienteXML

        'Endereco legivel
        rodapeEnderecoLegivel.Text = EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(Cliente02.MoradaDoClienteXML)

    End Sub

    Private Sub PREPARAR_AMBIENTE_AO_CARREGAR()

TESTAR_EM_C3:
        If NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then

        Else

        End If

        'Data
        Dim HOJE_DATAU As Date = Now.Date.Date
        ' Date only. This replaces the date and time written earlier by CARREGAMENTO_INICIAL.
        rodapeData.Text = HOJE_DATAU

        'Titulo do Documento
        If comboTipoDocumento.Text = "VD" Then
            Me.Text = "EMISSÃO DE VENDA À DINHEIRO"
        Else
            Me.Text = "EMISSÃO DE FACTURA/RECIBO"
        End If

NODAR_ISSO_NO_FUTURO:
        ' Only FR gets its own series; every other type takes the FT series. VENDA_DO_RODAPE sends
        ' this footer as Serie.
        If UCase(comboTipoDocumento.Text) = "FR" Then
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FR")
        Else
            rodapeCodigoSerie.Text = Seriedor.BUSCAR_SERIE_LOCAL_DESTE_DOCUMENTO(dalbenia.String_de_Conexao, "FT")
        End If


        'Predefinir a moedas

        comboMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        ' The session's currency code and rate become the defaults.
        ' CARREGAR_TODOS_DETALHES_DA_VENDA reads both, and applies CDbl to the rate.
        rodapeCodigoMoeda.Text = NAVEGANDO.NÓS_MOEDAS.CodigoMoeda
        rodapeTaxaCambio.Text = NAVEGANDO.NÓS_MOEDAS.TaxaDeCambio


        'Revantar moedas
        LISTAR_MOEDAS()


        'Actividade Economica
        rodapeCAE.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Codigo_CAE

    End Sub

    ''' <summary>
    ''' Finishes the room sale: the AGT register numbers and signs it, the sale is confirmed with
    ''' that number and the client's statistics move; the stay itself was recorded when
    ''' Frm17DefineTempo put the room in the sale. Then the document is printed.
    ''' </summary>
    Private Sub CONTINUAR_COM_A_VENDA_NOVA()
        ' One snapshot of the footers serves the registration, the confirmation and the client
        ' update.
        Dim Venda As FinalizacaoDeVenda = VENDA_DO_RODAPE()
        ' Debit is passed as 0 and credit as the debit-or-credit total. The order references and
        ' references go as "Vazio". REGISTAR_DOCUMENTO_NA_AGT1 then writes these arguments over
        ' its own footer snapshot.
        Dim Assinatura As PreAssinatura = REGISTAR_DOCUMENTO_NA_AGT1(Venda.CodigoVenda, Venda.CodigoCliente, Venda.TotalBrutoSemDescontoComercial, Venda.TotalDescontoComercial,
                                                                     Venda.TotalIVA, 0, Venda.Credito, Venda.DataDataEntrega, Venda.FormasDePagamentoAgtXML, Venda.MoedaXML,
                                                                     "Vazio", "Vazio", Venda.EnderecoCargaXML, Venda.EnderecoDescargaXML)
        Dim LogicaDaVenda As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, Venda.EhProForma50)
        ' The sale is confirmed with the document code and the four characters returned in the
        ' PreAssinatura.
        Dim Confirmada As Boolean = LogicaDaVenda.ACTUALIZAR_CONCLUINDO_A_VENDA(Venda, Assinatura.Codigo_do_documentoAgt, Assinatura.Quatro_caracteres)
        ' A count that is empty, non-numeric or "0" marks a first purchase; a count of "3" does
        ' not.
        Dim PrimeiraCompra As Boolean = Not IsNumeric(rodapeNumeroDeVendas1.Text) OrElse CInt(rodapeNumeroDeVendas1.Text) = 0
        Dim Cliente As New Cliente(dalbenia.String_de_Conexao, "Cliente")
        ' AndAlso skips the client update when confirmation failed. PP and OR send 0 as the
        ' amount; other types send TotalPorPagar.
        Dim Movimentado As Boolean = Confirmada AndAlso Cliente.ACTUALIZAESTATISTICA_e_REGISTAR_MOVIMENTO_DEPOIS_DA_VENDA8888888(Venda.CodigoCliente, If(Venda.CodigoTipoDoc = "PP" Or Venda.CodigoTipoDoc = "OR", 0, Venda.TotalPorPagar), 0, Now.Date,
                                        PrimeiraCompra, "S", EU2.USER_NAME, Venda.CodigoTipoDoc, Assinatura.Codigo_do_documentoAgt, "Compra (de Serviços)")
        ' On any failure the method stops here, so nothing is printed and the form stays open.
        If Not (Confirmada AndAlso Movimentado) Then
            MessageBox.Show("Algumas operações falharam!", "TORVALOR/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Copies are numbered from 1 up to the configured count. A count of 0 or less prints
        ' nothing before the form closes.
        For Copia As Integer = 1 To NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.FACTURA_Numero_De_Copias
            AbreRelatorio_de_PS(Venda.CodigoVenda, 1, Copia, Venda.EhProForma50, Venda.CodigoTipoDoc)
        Next
        Me.Close()
    End Sub

    ''' <summary>The sale as its footers hold it, for the AGT register and the confirmation.</summary>
    Private Function VENDA_DO_RODAPE() As FinalizacaoDeVenda
        ' Turns non-numeric footer text such as "" or "Vazio" into 0 instead of letting CDbl
        ' throw.
        Dim Numero = Function(Texto As String) If(IsNumeric(Texto), CDbl(Texto), 0)
        ' With home delivery, the discharge address is the client's and the place is "Ali".
        ' Otherwise both addresses are the company's and the place is "Aqui".
        Dim Entrega As Boolean = selectorEntregaAoDomicilio.Checked
        ' Withholding is derived as the total with tax minus the total to pay. For example, 11400
        ' and 10830 give 570, and equal totals give 0.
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

    ''' <summary>
    ''' Takes one of three paths. When no open sale is waiting and the footer code is "NOVO", it
    ''' creates an empty sale with state "P" and adopts the returned code. When no sale is waiting
    ''' and the code is anything else, it reloads that sale. When a sale is waiting, it reloads that
    ''' sale instead. Each successful path then fills the client footers.
    ''' </summary>
    Private Sub cadastrar_novo()
        Dim codigo_do_cliente As String
        'Verificar Se Não Há uma vendazinha a espera
        If UCase(rodapeCodigoDaVendaAberta.Text) = "VAZIO" Or UCase(rodapeCodigoDaVendaAberta.Text) = "" Then

            codigo_do_cliente = rodapeCodigoCliente.Text

            If UCase(rodapeCodigoFactura.Text) = "NOVO" Then

                Dim regist As String
                Dim DataAgora50 As Date = Now.Date
                ' Records the current date as the last document date.
                rodapeDataUltmoDocumento.Text = DataAgora50

                Dim V_CONEXAO2 As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, rodapeEhProforma.Text)

                Dim NIF_DO_CLIENTE As String = rodapeNIFCli.Text
                Dim TELEFONE_DO_CLIENTE As String = rodapeTelefoneCliente.Text
                Dim TIPO_DE_DOCUMENTO As String = comboTipoDocumento.Text
                Dim NOME_DO_OPERADOR As String = EU2.NOME_COMPLETO
                Dim CODIGO_CAE_AQUI As String = rodapeCAE.Text
                Dim TIPO_GERAL As String = "GRL"
                Dim ESTADO_INICIAL As String = "P"
                Dim ENDERECO_DA_EMPRESA_XML As String = NAVEGANDO.NÓS_SOMOS.EnderecoXML
                Dim MORADA_DO_CLIENTE_XML As String = rodapeMoradaDoClienteXML.Text
                Dim LOCAL_DE_EMISSAO As String = "Aqui"

                ''Adicionar uma venda inicial
                Dim TotalSemDESCONTO50 As Double = 0

                Dim PRIMEIRO_CODIGO_CATEGORIA As String

                PRIMEIRO_CODIGO_CATEGORIA = rodapeCategoriaServico.Text

                Dim NOME_DO_CLIENTE_AQUI As String = textoApelido2.Text

                Dim TEXTO_ALUSIVO As String = ""

                Dim REFERENCIA_EXTRA1 As String = ""
                Dim REFERENCIA_EXTRA2 As String = ""
                Dim REFERENCIA_EXTRA3 As String = ""

                Dim CODIGO_DO_CAIXA_AQUI As String = rodapeCodigoCaixa.Text

                Dim CODIGO_CAIXA_INDIVIDUAL As String = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual


                Dim EH_O_METODO_PADRAO As String = CBool(rodapeEhVendaPadrao.Text)


                ' "0" marks no linked proforma, guide or order.
                Dim CODIGO_DA_PROFORMA As String = "0"
                Dim CODIGO_DA_GUIDE As String = "0"
                Dim CODIGO_DA_ORDER As String = "0"


                regist = V_CONEXAO2.ADICIONAR_VENDA_INICIALIZADA(CODIGO_DO_CAIXA_AQUI,
                                                      CODIGO_CAIXA_INDIVIDUAL,
                                                      codigo_do_cliente,
                                                      NOME_DO_CLIENTE_AQUI,
                                                      TotalSemDESCONTO50,
                                                      DataAgora50,
                                                      EU2.USER_NAME, EU2.USER_NAME,
                                                      PRIMEIRO_CODIGO_CATEGORIA,
                                                      REFERENCIA_EXTRA1, REFERENCIA_EXTRA2, REFERENCIA_EXTRA3, "",
                                                      NAVEGANDO.NÓS_GOSTAMOS.DE_GLOBAIS.Ano_Economico_Actual,
                                                      NIF_DO_CLIENTE, TELEFONE_DO_CLIENTE,
                                                      TIPO_DE_DOCUMENTO, NOME_DO_OPERADOR,
                                                      CODIGO_CAE_AQUI, TIPO_GERAL, ESTADO_INICIAL,
                                                      ENDERECO_DA_EMPRESA_XML, MORADA_DO_CLIENTE_XML,
                                                      LOCAL_DE_EMISSAO,
                                                      CODIGO_DA_PROFORMA, CODIGO_DA_GUIDE, CODIGO_DA_ORDER
                                           )
                ' VB string comparison treats Nothing as "", so an empty or Nothing code counts as
                ' failure and the footer keeps "NOVO".
                If regist <> "" And regist <> String.Empty Then
                    'Registado com sucesso
                    rodapeCodigoFactura.Text = regist

                    ''Carregando novos detalhes
                    CARREGAR_TODOS_DETALHES_DA_VENDA(regist)


                    'Buscar Cliente
                    BUSCAR_E_TETALHAR_CLIENTE(codigo_do_cliente)


                Else
                    Dim mess As String = EU2.Adjectivo & "Não foi possível registar o servíço!" & vbNewLine &
                        "Verifique oa dados e tente novamente"

                    MessageBox.Show(mess, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

                ''FIM Estamos a gerir um cliente novo
            Else
                ''Adicionando Mais produtos
                ''Carregando novos detalhes
                CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)

                'Buscar Cliente
                BUSCAR_E_TETALHAR_CLIENTE(codigo_do_cliente)

            End If

        Else
            'Abrir venda Antiga
            ''Carregando novos detalhes
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoDaVendaAberta.Text)

            'Buscar Cliente
            BUSCAR_E_TETALHAR_CLIENTE(rodapeCodigoCliente.Text)
        End If

    End Sub

    ''' <summary>
    ''' At least one row must be selected. Column 5 holds the item code, as in
    ''' LIMPAR_TODA_TABELA and EDITAR_SOMENTE_O_PRECO.
    ''' </summary>
    Private Sub ECLUIR_ITEM_DA_LISTA()
        If tabelaProdutos.SelectedRows.Count = 0 Then
            MessageBox.Show("pOR FAVOR, SELECCIONE UM SERVIÇO!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Only the first selected row is used, even when several are selected.
        Dim CODIGO_DO_ITEM As String = tabelaProdutos.SelectedRows(0).Cells(5).Value
        Dim CODIGO_DA_VENDA As String = rodapeCodigoFactura.Text

        Dim CODIGO_QUE_DEFINE_A_TABELA As String = CBool(rodapeEhProforma.Text)

        Dim EH_DD_PROFORMA As Boolean = rodapeEhProforma.Text

        'Abrir conexao 2 com a base de dados

        Dim V_CONEXAO3 As New ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao,
                                                              EH_DD_PROFORMA)


        'Lista de items vindos da sessao
        Dim ACTUALIZOU_IMP As Boolean

        ACTUALIZOU_IMP = V_CONEXAO3.EXCLUIR_ITEM(CODIGO_DA_VENDA, CODIGO_DO_ITEM)

        ' The grid is reloaded only after a successful delete; on failure it keeps its rows.
        If ACTUALIZOU_IMP = True Then

            MessageBox.Show("O SERVÍÇO FOI REMOVIDO DA LISTA", "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            'Actualizar DataGridView 
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
        Else
            MessageBox.Show("Falha: Não foi possível concluír a acçaõ!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If

    End Sub

    ''' <summary>
    ''' Needs exactly one selected row. The formatted price text from column 3 is placed in the
    ''' editor's rodapeQuantidade footer, together with the sale, item and service codes. After the
    ''' modal editor closes, the grid is reloaded and ENTREGAR_VALOR runs, whatever the editor did.
    ''' </summary>
    Private Sub EDITAR_SOMENTE_O_PRECO()
        If tabelaProdutos.SelectedRows.Count() = 1 Then
            Dim Preco As String = tabelaProdutos.SelectedRows(0).Cells(3).Value
            Dim CodigoItem As String = tabelaProdutos.SelectedRows(0).Cells(5).Value
            Dim CodigoServico As String = tabelaProdutos.SelectedRows(0).Cells(7).Value

            Dim Venda As String = rodapeCodigoFactura.Text
            ' Holds "True" or "False" as text, which is what the editor's footer receives.
            Dim EhProforma100 As String = CBool(rodapeEhProforma.Text)

            'Janela de facturacao Mecanica
            Dim TelaMecanicaServico2 As New F02ServicosEdicaoNaVenda


            TelaMecanicaServico2.rodapeEhProforma.Text = EhProforma100.ToString
            TelaMecanicaServico2.rodapeCodigoServico.Text = CodigoServico
            TelaMecanicaServico2.rodapeCodigoVenda.Text = Venda
            TelaMecanicaServico2.rodapeCodigoItem.Text = CodigoItem
            TelaMecanicaServico2.rodapeQuantidade.Text = Preco

            TelaMecanicaServico2.ShowDialog()

            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
            ENTREGAR_VALOR()

        Else
            MessageBox.Show("pOR FAVOR, SELECCIONE UM SERVIÇO!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Starts from the current footer snapshot and writes each argument over its field, so the
    ''' caller's values take precedence. Returns the PreAssinatura produced by ww.ADICIONAR_VENDA24.
    ''' </summary>
    Private Function REGISTAR_DOCUMENTO_NA_AGT1(ByVal Codigo_da_Venda50 As String, ByVal Codigo_Cli80 As String,
                                                ByVal TotalSemDesconto50 As Double, ByVal TotalDesconto50 As Double,
                                                ByVal TotalImposto80 As Double, ByVal Valor_Debito80 As Double, ByVal Valor_Credito80 As Double,
                                                ByVal Data_Envio50 As Date, Formas_de_Pagamento_SML_SIGENATICA50 As String, ByVal MoedaXML50 As Object, ByVal Order_referenceXML50 As Object, ByVal ReferencesXML50 As Object,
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
    ''' Sets the default payment form, then decides visibility. The payment combo shows only when
    ''' there is more than one payment form and the type is neither FT nor PP. The currency combo
    ''' shows only when there is more than one currency, and the panel shows when either holds.
    ''' </summary>
    Private Sub PREPARAR_PAGAMENTOS()

        'Listar Formas de pagamento
        LISTAR_FORMA_DE_PAGAMENTO()

        'Forma de pagamentoo 
        ComboFormaDePagamento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO


        TabelaPagamentos2.Dock = DockStyle.Fill

        SELECCIONAR_FORMA()

        Dim AparencezaX As Boolean

        Dim UNIFORMA_DM As Boolean = dd.UNIFORMA_DE_PAGAMENTO()

        Dim MONOMOEDA_DM As Boolean = estaMoeda80.EH_SISTEMA_UNIMOEDA()

        'Moedas e Formas
        AparencezaX = (UNIFORMA_DM = False) And ((UCase(rodapeCodigoTipoDocumento.Text) <> "FT") And (UCase(rodapeCodigoTipoDocumento.Text) <> "PP"))

        ComboFormaDePagamento.Visible = AparencezaX
        Label16.Visible = AparencezaX
        'Sistema mono moeda
        comboMoeda.Visible = (MONOMOEDA_DM = False)
        Label3.Visible = (MONOMOEDA_DM = False)
        'Esconner paneis
        PanelEsquerdaPagamentoeMoedas.Visible = (UNIFORMA_DM = False) Or (MONOMOEDA_DM = False)

    End Sub

    ''' <summary>
    ''' Looks up the chosen currency, builds its XML from the USD total to pay with 4 as the
    ''' precision argument, and stores the code, rate and XML in the footers that VENDA_DO_RODAPE
    ''' reads. The USD footer must hold a number, which CARREGAR_TODOS_DETALHES_DA_VENDA writes.
    ''' </summary>
    Private Sub DEFINIR_MOEDA()
        ''Actualizar Moeda
        Dim MoedaXML8 As Object

        Dim Moedas As New Moeda(dalbenia.String_de_Conexao)


        Moedas = estaMoeda80.BUSCAR_UM_IMPOSTO_POR_CODIGO(comboMoeda.Text)

        Dim TotalUSD As Double = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(CDbl(rodapeTotalGeralaPagarUSD.Text), 4)
        MoedaXML8 = MoedaAGT.CRIAR_MOEDA_XML(Moedas.CodigoMoeda, TotalUSD, Moedas.TaxaDeCambio)

        rodapeCodigoMoeda.Text = Moedas.CodigoMoeda
        rodapeTaxaCambio.Text = Moedas.TaxaDeCambio

        rodapeMoedaXML.Text = MoedaXML8

    End Sub

    ''' <summary>
    ''' The sale's totals in the footers and the big total, and its services in the grid's six columns
    ''' (3 the unit price the price edit reads, 5 the line's code the removals read).
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(ByVal Codigo_Venda50 As String)
        ' Both the totals object and the line list get this flag, so both read the same set of
        ' records.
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
        ' Agreements reset to "Vazio" and the advance to "0" on every reload.
        rodapeAcordosXML.Text = "Vazio"
        rodapeDataUltmoDocumento.Text = Now()
        rodapeTotalGeralDebitoOuCredito.Text = TOTAIS.ValorDebitoOuCredito11
        rodapeTotalGeralComDescontoFinanceiro.Text = TOTAIS.DescontoFinanceiro
        rodapeValorAdiantado.Text = "0"
        ' The local-currency and USD totals to pay are both kept; DEFINIR_MOEDA reads the USD one.
        rodapeTotalGeralaPagar.Text = TOTAIS.Total_a_Pagar_KZ
        rodapeTotalGeralaPagarUSD.Text = TOTAIS.Total_a_Pagar_USD
        rodapeTotalGeralIva.Text = TOTAIS.Total_Imposto
        rodapeTotalGeralTributavel.Text = TOTAIS.Total_Tributavel
        ' AOA shows the local total, any other currency the USD total.
        legendaTotalMaoDeObra.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(If(UCase(Moeda) = "AOA", TOTAIS.Total_a_Pagar_KZ, TOTAIS.Total_a_Pagar_USD), True, Moeda, 4)

        Dim Servicos As New ServicosRealizadosDeUmaPSREAL23(dalbenia.String_de_Conexao, EhProforma)
        Dim Item_numero As Integer = 0
        ' The grid is cleared and renumbered from 1 on every load, so row numbers always run 1..n.
        tabelaProdutos.Rows.Clear()
        For Each im As ServicosRealizadosDeUmaPSREAL23 In Servicos.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda50)
            Item_numero = Item_numero + 1
            ' The price is shown as formatted text with "Kz" and 4 as arguments;
            ' EDITAR_SOMENTE_O_PRECO passes this text on as it is.
            tabelaProdutos.Rows.Add(Item_numero, im.NomeDoProduto, im.Quantidade, Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(im.PU_Comm_Imposto, False, "Kz", 4),
                                    im.CodigoProduto, im.CodigoItem)
        Next
        ' No row stays selected after a reload, so a removal or price edit needs a fresh
        ' selection.
        tabelaProdutos.ClearSelection()
        ' Setting the cash text reruns ENTREGAR_VALOR. For an FR without change handling, the
        ' cash field starts at the full total.
        If NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Gerir_troco_na_tela_de_venda = False And rodapeCodigoTipoDocumento.Text = "FR" Then
            textoValorCaixa.Text = TOTAIS.Total_a_Pagar_USD
        Else
            textoValorCaixa.Text = ""
        End If
    End Sub


End Class
