Imports Lanrobex.Factura
Imports Torvalor

Partial Public Class FrmTelaDeVenda2021_FR
    Inherits System.Windows.Forms.Form

    Private Sub PREPARAR_PAGAMENTOS()

        LISTAR_FORMA_DE_PAGAMENTO()
        ComboFormaDePagamento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.FORMA_DE_PAGAMENTO_PADRAO
        TabelaPagamentos2.Dock = DockStyle.Fill
        SELECCIONAR_FORMA()

        Dim SABCULANOS As Boolean = Not dd1.UNIFORMA_DE_PAGAMENTO()
        Dim SistemaMultimoeda As Boolean = Not xx1.EH_SISTEMA_UNIMOEDA()

        Dim EhFactura As Boolean = SABCULANOS And (Me.rodapeCodigoTipoDocumento.Text <> "FT")
        Me.ComboFormaDePagamento.Visible = EhFactura
        Me.Label16.Visible = EhFactura

        Me.comboMoeda.Visible = SistemaMultimoeda
        Me.Label3.Visible = SistemaMultimoeda


        Me.PanelEsquerdaPagamentoeMoedas.Visible = SABCULANOS Or SistemaMultimoeda

    End Sub

    Private Sub calcular_total_ENTREGU_MULTIPLAMENTE()

        Dim ModoPadrao As New Lanrobex.FormaDePgmtDaFacturaresumo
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

        Me.rodapeEhChefeDeVendas.Text = "true"

        Me.textoStockExistente.Visible = UCase(Me.rodapeCodigoModulo.Text) <> "PS"
        Me.textoAlertaStck.Visible = UCase(Me.rodapeCodigoModulo.Text) <> "PS"

        EhVendaPadrao80 = Me.rodapeEhVendaPadrao.Text

        If EhVendaPadrao80 = True Then
            textoValorCaixa.BackColor = Color.Black
            textoValorCaixa.ForeColor = Color.White
            comboProduto.BackColor = Color.Black
            comboProduto.ForeColor = Color.White
            Me.legendaModoVendaPadrao.Visible = True

        End If

        Dim LADO_PAINEL As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.LADO_DO_PAINEL_NA_TELA_DE_VENDAS)
        If LADO_PAINEL = "ESQUERDO" Or LADO_PAINEL = "ESQUERDA" Then
            ContentorEsquerda.Dock = DockStyle.Left
        Else
            ContentorEsquerda.Dock = DockStyle.Right
        End If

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

        Me.rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

        PREPARAR_AMBIENTE_AO_CARREGAR()

        LISTAR_PRODUTOS_NO_BOMBO_BOX()

        INICIALIZAR_VENDA()
        PREPARAR_PAGAMENTOS()


    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If Me.indicadorMinimo.Visible = True Then
            Me.indicadorMinimo.Visible = False
        Else
            Me.indicadorMinimo.Visible = True

        End If

    End Sub

    Private Sub CALCULA_TROCO()

        Dim ValorTroco, Entregue, Apagar As Double
        Entregue = 0

        If IsNumeric(Me.rodapeValorEntregue.Text) Then Entregue = Me.rodapeValorEntregue.Text
        Apagar = 0
        If IsNumeric(Me.rodapeTotalGeralaPagar.Text) Then Apagar = Me.rodapeTotalGeralaPagar.Text

        ValorTroco = Entregue - Apagar

        If ValorTroco >= 0 Then

            Dim valor_no_formato_cliente As Double = ValorTroco / Me.rodapeTaxaCambio.Text
            Me.rodapeValorTroco.Text = ValorTroco
            Me.legendaTroco.Text = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(valor_no_formato_cliente, True, Me.rodapeCodigoMoeda.Text, 4)

        Else
            Me.rodapeValorTroco.Text = "0"
            Me.legendaTroco.Text = "0.00 " & Me.rodapeCodigoMoeda.Text

        End If

        If UCase(Me.rodapeCodigoTipoDocumento.Text) = "FT" Then
            Me.rodapeValorPrazo.Text = Apagar.ToString
        End If

    End Sub

    Private Sub VALIDA_PRAZOS_DE_PAGAMENTO()

        Dim Resposta As String = "Sim"

    End Sub

    Private Sub textoValorBanco_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs)

    End Sub
    Private Sub textoValorBanco_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub digitar_valor_da_caixa()

        Dim MOde As String = Me.rodapeContaFormaPagamento.Text

        Dim ValorEntregue As Double = 0
        If IsNumeric(Me.textoValorCaixa.Text) Then
            ValorEntregue = Me.textoValorCaixa.Text * Me.rodapeTaxaCambio.Text
        End If

        Dim TotalGeral As Double = Me.rodapeTotalGeralaPagar.Text

        If UCase(MOde) = "CAIXA" Then
            Me.rodapeValorCaixa.Text = TotalGeral
            Me.rodapeValorBanco.Text = 0
            Me.rodapeValorPrazo.Text = 0

        ElseIf UCase(MOde) = "BANCO" Then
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
        ModoPadrao = Lanrobex.ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(Me.ComboFormaDePagamento.Text, CodigoDaFormaDePagamento, MOde, TotalGeral)
        Me.rodapeFormasDePagamento.Text = ModoPadrao.Texto

        CALCULA_TROCO()

    End Sub


    Private Sub BUSCAR_E_TETALHAR_CLIENTE(ByVal Codigo_do_Cliente50 As String)

        Dim kilapi3 As New Lanrobex.KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        Dim Tabela_De_Cliente As String = "Cliente"
        Dim acto_Cliente As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Tabela_De_Cliente)
        Dim Cliente_Actual As New Lanrobex.Cliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Tabela_De_Cliente)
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

        Me.rodapeEnderecoDeDescargaXML.Text = Cliente_Actual.MoradaDoClienteXML
        Me.rodapeEnderecoLegivel.Text = Lanrobex.EnderecoAGT.CONVERTER_DE_XML_PARA_ENDERECO_DETALHADO(Cliente_Actual.MoradaDoClienteXML)

    End Sub

    Private Sub tabelaProdutos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        EXCLUIR_OU_VER_LOTEAMENTO()
    End Sub

    Private Sub ComboFormaDePagamento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        SELECCIONAR_FORMA()
        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    Private Sub textoValorCaixa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoValorCaixa.TextChanged

        digitar_valor_da_caixa()
        VALIDAR_VENDA()

    End Sub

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

    Private Sub DEFINIR_MOEDA()

        Dim kixne9 As New Lanrobex.Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        kixne9 = xx1.BUSCAR_UM_IMPOSTO_POR_CODIGO(Me.comboMoeda.Text)
        Dim Preco_em_DOLAR As Double = Lanrobex.ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(CDbl(Me.rodapeTotalGeralaPagarUSD.Text), 4)

        Dim MOXML As Object = Lanrobex.MoedaAGT.CRIAR_MOEDA_XML(kixne9.CodigoMoeda, Preco_em_DOLAR, kixne9.TaxaDeCambio)

        Me.rodapeCodigoMoeda.Text = kixne9.CodigoMoeda
        Me.rodapeTaxaCambio.Text = kixne9.TaxaDeCambio
        Me.rodapeMoedaXML.Text = MOXML


    End Sub


    Private Sub comboMoeda_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged

        DEFINIR_MOEDA()
        CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
        digitar_valor_da_caixa()
        VALIDAR_VENDA()

    End Sub

    Private Sub TextBox8_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8.KeyPress
        If e.KeyChar = Chr(13) Then
            ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS1()
        End If

        VALIDAR_VENDA()

    End Sub


    Private Sub comboProduto_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProduto.SelectedIndexChanged

        Dim kixne51 As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Codigo_do_produto As String = kixne51.BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(Me.comboProduto.Text)
        DETALHAR_UM_PRODUTO(Codigo_do_produto, 1)
    End Sub

    Private Sub botaoAddProduto_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddProduto.Click

        If Me.rodapeCodigoProduto.Text <> "Vazio" And (Me.comboProduto.Text.Length > 0 Or Me.textoPesquisaPorCodigo.Text.Length > 1) Then

            Dim QUANT As Double = Me.TextBox1.Text
            Dim NovoPreco As Double = Me.rodapePrecoSemDescontoSemImposto.Text
            ADICIONAR_PRODUTO_NO_CESTO(NovoPreco, QUANT)

        Else

            Dim msgb As String = EU2.Adjectivo & "POR FAVOR SELECCIONE UM PRODUTO"
            MessageBox.Show(msgb, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)

        End If

        SELECCIONAR_FORMA()
        VALIDAR_VENDA()

    End Sub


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


    Private Sub ANULAR_EMISSAO_DO_DOCUMENTO()

        Dim msg10 As String = "Tem certeza de que deseja cancelar" & vbNewLine & "a emissão deste documento?"
        Dim resposta As DialogResult = MessageBox.Show(msg10, "Ango Gestão/Cancelando uma venda!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If resposta = DialogResult.Yes Then
            '1. VOLTAR A POR O ESTOQUE QUE HÁ NA TABELA
            Dim Este_formulario_fechado As Boolean = LIMPAR_TODA_TABELA()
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

    Private Sub botaoConfirmarSo_Click(sender As System.Object, e As System.EventArgs) Handles botaoConfirmarSo.Click

        If (CDate(Me.rodapeDataUltmoDocumento.Text) <= Now) Then

            If ((Me.tabelaProdutos.Rows.Count) > 0) Then

                Dim CreditoDisponivel As Double = Me.rodapeCreditoClienteDisponivel.Text
                Dim TotalAprazo As Double = Me.rodapeValorPrazo.Text

                Dim ImporLimiteCredito As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Impor_limite_de_credito

                Dim Volume346 As Boolean = (CreditoDisponivel >= TotalAprazo)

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


    Private Sub EDITAR_ENDERECO_DE_DESCARGA()

        If UCase(Me.rodapeCodigoCliente.Text) <> "0" And Me.rodapeApelido2.Text <> "CONSUMIDOR FINAL" Then
            '0h: ANALISAR CONDIÇÕES PARA EXECUTAR O PROTOCOLO

            Codigo_do_momento = "Vazio"
            String_do_momento = "Vazio"

            Dim janela_de_Novos_enderecos_de_Cliente As New FrmEscolherEndereco
            janela_de_Novos_enderecos_de_Cliente.rodapeCodigoEntidade.Text = "Cliente"
            janela_de_Novos_enderecos_de_Cliente.rodapeCodigoCliente.Text = Me.rodapeCodigoCliente.Text
            janela_de_Novos_enderecos_de_Cliente.ShowDialog()

            If UCase(Codigo_do_momento) <> "VAZIO" And UCase(Codigo_do_momento) <> "VAZIO" Then

                Dim kixnetinta As New Lanrobex.EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
                Dim kixnecoach8 As New Lanrobex.EnderecosDeCliente(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Cliente")
                kixnecoach8 = kixnetinta.BUSCAR_UM_ENDERECO_POR_CODIGO(Codigo_do_momento)

                Me.rodapeEnderecoDeDescargaXML.Text = kixnecoach8.EnderecoXML
                Me.rodapeEnderecoLegivel.Text = kixnecoach8.EnderecoCompletoCALCULADO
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

End Class
