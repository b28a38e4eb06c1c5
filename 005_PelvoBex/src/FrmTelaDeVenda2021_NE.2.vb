Imports Lanrobex
Partial Public Class FrmTelaDeVenda2021_NE
    Inherits System.Windows.Forms.Form

    'Exigido pelo Windows Form Designer

    Dim EhVendaPadrao80 As Boolean = False

    ''' <summary>
    ''' These initializers run before the constructor body, so every data-access object below is
    ''' built with the same connection string before InitializeComponent creates the controls.
    ''' </summary>
    Dim vvvvv As New Encomenda444(dalbenia.String_de_Conexao)

    Dim pp As New Produto(dalbenia.String_de_Conexao)
Dim fm As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
    Dim dd1 As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
Dim ff1 As New EncomendaDetalhes444(dalbenia.String_de_Conexao)

    Dim ssa As New Encomenda444(dalbenia.String_de_Conexao)
    Dim kd As New KilapiDado(dalbenia.String_de_Conexao)
    Dim gggg As New EncomendaAGT444(dalbenia.String_de_Conexao)
    Dim st As New LoteEstoque(dalbenia.String_de_Conexao)
    Dim dv As New EncomendaDetalhes444(dalbenia.String_de_Conexao)
Dim est As New Estoque(dalbenia.String_de_Conexao)
Dim xx1 As New Moeda(dalbenia.String_de_Conexao)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally still runs the base Dispose even when disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' The callers set the document type ("NE"), the customer and the open order
    ''' (rodapeCodigoDaVendaAberta, "Vazio" for a new one) before showing the screen.
    ''' </summary>
    Private Sub FrmTelaDeVenda2021_NE_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.rodapeEhChefeDeVendas.Text = "true"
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

    ' The minimum-stock indicator blinks while the timer runs.
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Me.indicadorMinimo.Visible = Not Me.indicadorMinimo.Visible
    End Sub

    Private Sub ComboFormaDePagamento_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        SELECCIONAR_FORMA()
        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    Private Sub textoValorCaixa_TextChanged(sender As System.Object, e As System.EventArgs) Handles textoValorCaixa.TextChanged
        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    ' Any change in the table of several payment methods recomputes what was handed over.
    Private Sub TabelaPagamentos2_Mudou(sender As Object, e As EventArgs) Handles TabelaPagamentos2.CellValidated, TabelaPagamentos2.CellValidating, TabelaPagamentos2.CellValueChanged, TabelaPagamentos2.MouseLeave
        calcular_total_ENTREGU_MULTIPLAMENTE()
    End Sub

    Private Sub comboMoeda_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged
        DEFINIR_MOEDA()
        CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
        digitar_valor_da_caixa()
        VALIDAR_VENDA()
    End Sub

    ' Enter in the barcode box adds the product read.
    Private Sub TextBox8_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8.KeyPress
        If e.KeyChar = Chr(13) Then ADICIONAR_PRODUTO_COM_O_LEITOR_DE_BARRAS1()
        VALIDAR_VENDA()
    End Sub

    Private Sub comboProduto_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboProduto.SelectedIndexChanged
        Dim Codigo_do_produto As String = pp.BUSCAR_CODIGO_DE_UM_PRODUTO_por_nome(Me.comboProduto.Text)
        DETALHAR_UM_PRODUTO(Codigo_do_produto, 1)
    End Sub

    ' Enter in the code box looks the product up by its manual code.
    Private Sub textoPesquisaPorCodigo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textoPesquisaPorCodigo.KeyPress
        If e.KeyChar = Chr(13) Then
            If pp.EXISTE_UM_PRODUTO_COM_ESTE_CODIGO_MANUAL(Me.textoPesquisaPorCodigo.Text) Then
                DETALHAR_UM_PRODUTO(Me.textoPesquisaPorCodigo.Text, 3)
            Else
                Me.textoDescricaoProduto.Text = "PRODUTO NÃO ENCONTRADO!"
            End If
        End If
    End Sub

    ' The product chosen goes into the basket with the quantity typed, at its price without
    ' discount and tax.
    Private Sub botaoAddProduto_Click(sender As System.Object, e As System.EventArgs) Handles botaoAddProduto.Click
        If Me.rodapeCodigoProduto.Text <> "Vazio" And (Me.comboProduto.Text.Length > 0 Or Me.textoPesquisaPorCodigo.Text.Length > 1) Then
            Dim QUANT As Double = Me.TextBox1.Text
            Dim NovoPreco As Double = Me.rodapePrecoSemDescontoSemImposto.Text
            ADICIONAR_PRODUTO_NO_CESTO(NovoPreco, QUANT)
        Else
            MessageBox.Show(EU2.Adjectivo & "POR FAVOR SELECCIONE UM PRODUTO", "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End If
        SELECCIONAR_FORMA()
        VALIDAR_VENDA()
    End Sub

    Private Sub tabelaProdutos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        EXCLUIR_OU_VER_LOTEAMENTO()
    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        ALTERAR_PRECO_OU_QUANTIDADE()
    End Sub

    Private Sub textoPrecoUnitarioVisulizacao_Click(sender As System.Object, e As System.EventArgs) Handles textoPrecoUnitarioVisulizacao.Click
        EDITAR_PRODUTO()
    End Sub

    ' Cancelling deletes the order that was not confirmed, after asking.
    Private Sub botaoAnular_Click(sender As System.Object, e As System.EventArgs) Handles botaoAnular.Click
        Dim Pergunta As String = "Tem certeza de que deseja cancelar" & vbCrLf & "a emissão deste documento?"
        If MessageBox.Show(Pergunta, "Ango Gestão/Cancelando um documento", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If vvvvv.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(rodapeCodigoFactura.Text) Then
                MessageBox.Show("A emissão do documento foi cancelada!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Else
                MessageBox.Show("Falha: Não foi possívelmcancelar a venda!")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Confirms the order when its date is not before the last document's, the basket holds
    ''' products and, for an invoice under the credit limit, the customer's credit covers what is
    ''' left to pay.
    ''' </summary>
    Private Sub botaoConfirmarSo_Click(sender As System.Object, e As System.EventArgs) Handles botaoConfirmarSo.Click
        If CDate(Me.rodapeDataUltmoDocumento.Text) <= Now Then
            If Me.tabelaProdutos.Rows.Count > 0 Then
                Dim CreditoDisponivel As Double = Me.rodapeCreditoClienteDisponivel.Text
                Dim TotalAprazo As Double = Me.rodapeValorPrazo.Text
                Dim ImporLimiteCredito As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Impor_limite_de_credito
                If CreditoDisponivel >= TotalAprazo Or ImporLimiteCredito = False Or UCase(Me.rodapeCodigoTipoDocumento.Text) <> "FT" Then
                    CONTINUAR_COM_A_VENDA_NOVA()
                Else
                    Dim msg2 As String = "NÃO É POSSÍVEL CONTINUAR COM A VENDA!" & vbNewLine & "Porque excedeu o limite máximo de crédito do cliente."
                    MessageBox.Show(msg2, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End If
            Else
                Dim msg As String = EU2.Adjectivo & "Não existem produtos no cexto!" & vbNewLine & "Portanto, a venda não serã confirmada."
                MessageBox.Show(msg, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Else
            Dim janela As New FrmRecuouDataBisbilhotando
            janela.ShowDialog()
        End If
    End Sub
End Class
