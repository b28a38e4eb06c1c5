Partial Class FrmQTelaDeVenda2021_FR
    Inherits System.Windows.Forms.Form

    'NOTA: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle109 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle110 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle127 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle128 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle129 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle111 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle112 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle113 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle114 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle115 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle116 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle117 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle118 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle119 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle120 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle121 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmQTelaDeVenda2021_FR))
        Me.ContentorGeral = New System.Windows.Forms.Panel()
        Me.ContentorPrincipal = New System.Windows.Forms.Panel()
        Me.ContentorPrincipalPrincipal = New System.Windows.Forms.Panel()
        Me.ContentorCexto = New System.Windows.Forms.Panel()
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewButtonColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ContentorMeusRodape = New System.Windows.Forms.Panel()
        Me.rodapeMoradaDoClienteXML = New System.Windows.Forms.Label()
        Me.rodapeFormasDePagamento = New System.Windows.Forms.Label()
        Me.rodapeEnderecoDeDescargaXML = New System.Windows.Forms.Label()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel67 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEnderecoLegivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel71 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel72 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPreVenda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel74 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPreVendaAGT = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel62 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeAcordosXML = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel64 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMoedaXML = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel66 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNumeroDeCompras = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape7 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel51 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel52 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeContaFormaPagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel25 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoForma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel23 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMotivo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel27 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMotivo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel70 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataUltmoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel73 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPreVendaImportada = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape6 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel38 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel46 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoSerie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel44 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTelefoneCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel43 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNIFCli = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel45 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValeIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstoque = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel63 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhChefeDeVendas = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel68 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeGereStock = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel69 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoModulo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape5 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel31 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeVolumeCredito = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel32 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCreditoActual = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel33 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCreditoClienteDisponivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel34 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeData = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel35 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCAE = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel30 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel61 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUsername2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFactura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeApelido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel26 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNumeroPrestacoes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel28 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrazo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel49 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTempodeGarantia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel57 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoSemDescontoSemImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel41 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontodeUmProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel40 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel54 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComDescontoSemIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel29 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaDoIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoComDescontoComIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel39 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUnidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel55 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMoeda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel56 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaCambio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorPrazo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorEntregue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorTroco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstoqueMinimo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstoqueDisponivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel37 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoDaVendaAberta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel42 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhVendaPadrao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel53 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalDeItens = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralCMV = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel47 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralSemDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel36 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralDescontoComercial = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel58 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralDebitoOuCredito = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralTributavel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel48 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralComImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel50 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralDescontoFinanceiro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel59 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralComDescontoFinanceiro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel60 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorAdiantado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel22 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralaPagar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel65 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralaPagarUSD = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContentorPrincipalTopo = New System.Windows.Forms.Panel()
        Me.ContentorProduto = New System.Windows.Forms.Panel()
        Me.ContentorProdutoDetalhes = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ContentorProdutoObservacao = New System.Windows.Forms.Panel()
        Me.textoAlertaStck = New System.Windows.Forms.Label()
        Me.ContentorProdutoEstoque = New System.Windows.Forms.Panel()
        Me.textoStockExistente = New System.Windows.Forms.Label()
        Me.ContentorProdutoPreco = New System.Windows.Forms.Panel()
        Me.textoPrecoUnitarioVisulizacao = New System.Windows.Forms.Label()
        Me.ContentorProdutoNomeEAlerta = New System.Windows.Forms.Panel()
        Me.ContentorProdutoNome = New System.Windows.Forms.Panel()
        Me.textoDescricaoProduto = New System.Windows.Forms.Label()
        Me.ContentorProdutoAlerta = New System.Windows.Forms.Panel()
        Me.indicadorMinimo = New System.Windows.Forms.PictureBox()
        Me.PanelTopProdutoCombo = New System.Windows.Forms.Panel()
        Me.panelTopoNomeCliente = New System.Windows.Forms.Panel()
        Me.panelTopoClienteNome2 = New System.Windows.Forms.Panel()
        Me.rodapeApelido2 = New System.Windows.Forms.Label()
        Me.panelTopoClienteNome1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.panelTopoClienteOpcoes = New System.Windows.Forms.Panel()
        Me.botaoAdicionar = New System.Windows.Forms.Button()
        Me.panelTopoComboProdutoReal = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.legendaModoVendaPadrao = New System.Windows.Forms.Label()
        Me.comboProduto = New System.Windows.Forms.ComboBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.textoPesquisaPorCodigo = New System.Windows.Forms.TextBox()
        Me.PanelTopoProdutoPesquisa = New System.Windows.Forms.Panel()
        Me.botaoAddProduto = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ContentorPrincipalPrecosTotais = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.selectorEntregaAoDomicilio = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.textoDataEnvioDaMercadoria = New System.Windows.Forms.DateTimePicker()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.botaoCambiarEndereco = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoDescontoGlobal = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoPausarEmissao = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdicionarComentárioNaFacturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentorEsquerda = New System.Windows.Forms.Panel()
        Me.PanelEsquerdaCentral = New System.Windows.Forms.Panel()
        Me.PanelEsquerdaPrazo = New System.Windows.Forms.Panel()
        Me.legendaValidaPagamento = New System.Windows.Forms.Label()
        Me.PanelMultiplosPagamentos = New System.Windows.Forms.Panel()
        Me.TabelaPagamentos2 = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelEsquerdaCaixa = New System.Windows.Forms.Panel()
        Me.ValidacaoValorCaixa = New System.Windows.Forms.Label()
        Me.textoValorCaixa = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PanelEsquerdaPagamentoeMoedas = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comboMoeda = New System.Windows.Forms.ComboBox()
        Me.ComboFormaDePagamento = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ContentorEsquerdaGeral = New System.Windows.Forms.Panel()
        Me.legendaTroco = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.legendaPrecoFinal2 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.legendaAdiantamento = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.legendaDescontoGlobal = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.legendaIVA = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.legendaDesconto = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.legendaPrecoTotal = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.ContentorEsquerdaTopo = New System.Windows.Forms.Panel()
        Me.botaoConfirmarSo = New System.Windows.Forms.Button()
        Me.botaoAnular = New System.Windows.Forms.Button()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.ContentorGeral.SuspendLayout()
        Me.ContentorPrincipal.SuspendLayout()
        Me.ContentorPrincipalPrincipal.SuspendLayout()
        Me.ContentorCexto.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentorMeusRodape.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Rodape7.SuspendLayout()
        Me.Rodape6.SuspendLayout()
        Me.Rodape5.SuspendLayout()
        Me.Rodape4.SuspendLayout()
        Me.Rodape3.SuspendLayout()
        Me.Rodape2.SuspendLayout()
        Me.Rodape1.SuspendLayout()
        Me.ContentorPrincipalTopo.SuspendLayout()
        Me.ContentorProduto.SuspendLayout()
        Me.ContentorProdutoDetalhes.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.ContentorProdutoObservacao.SuspendLayout()
        Me.ContentorProdutoEstoque.SuspendLayout()
        Me.ContentorProdutoPreco.SuspendLayout()
        Me.ContentorProdutoNomeEAlerta.SuspendLayout()
        Me.ContentorProdutoNome.SuspendLayout()
        Me.ContentorProdutoAlerta.SuspendLayout()
        CType(Me.indicadorMinimo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTopProdutoCombo.SuspendLayout()
        Me.panelTopoNomeCliente.SuspendLayout()
        Me.panelTopoClienteNome2.SuspendLayout()
        Me.panelTopoClienteNome1.SuspendLayout()
        Me.panelTopoClienteOpcoes.SuspendLayout()
        Me.panelTopoComboProdutoReal.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.PanelTopoProdutoPesquisa.SuspendLayout()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentorPrincipalPrecosTotais.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.StatusStrip3.SuspendLayout()
        Me.ContentorEsquerda.SuspendLayout()
        Me.PanelEsquerdaCentral.SuspendLayout()
        Me.PanelEsquerdaPrazo.SuspendLayout()
        Me.PanelMultiplosPagamentos.SuspendLayout()
        CType(Me.TabelaPagamentos2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEsquerdaCaixa.SuspendLayout()
        Me.PanelEsquerdaPagamentoeMoedas.SuspendLayout()
        Me.ContentorEsquerdaGeral.SuspendLayout()
        Me.ContentorEsquerdaTopo.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContentorGeral
        '
        Me.ContentorGeral.BackColor = System.Drawing.Color.White
        Me.ContentorGeral.Controls.Add(Me.ContentorPrincipal)
        Me.ContentorGeral.Controls.Add(Me.ContentorEsquerda)
        Me.ContentorGeral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorGeral.Location = New System.Drawing.Point(0, 0)
        Me.ContentorGeral.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorGeral.Name = "ContentorGeral"
        Me.ContentorGeral.Size = New System.Drawing.Size(1737, 912)
        Me.ContentorGeral.TabIndex = 0
        '
        'ContentorPrincipal
        '
        Me.ContentorPrincipal.Controls.Add(Me.ContentorPrincipalPrincipal)
        Me.ContentorPrincipal.Controls.Add(Me.ContentorPrincipalTopo)
        Me.ContentorPrincipal.Controls.Add(Me.ContentorPrincipalPrecosTotais)
        Me.ContentorPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorPrincipal.Location = New System.Drawing.Point(297, 0)
        Me.ContentorPrincipal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorPrincipal.Name = "ContentorPrincipal"
        Me.ContentorPrincipal.Size = New System.Drawing.Size(1440, 912)
        Me.ContentorPrincipal.TabIndex = 1
        '
        'ContentorPrincipalPrincipal
        '
        Me.ContentorPrincipalPrincipal.BackColor = System.Drawing.Color.RosyBrown
        Me.ContentorPrincipalPrincipal.Controls.Add(Me.ContentorCexto)
        Me.ContentorPrincipalPrincipal.Controls.Add(Me.ContentorMeusRodape)
        Me.ContentorPrincipalPrincipal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorPrincipalPrincipal.Location = New System.Drawing.Point(0, 260)
        Me.ContentorPrincipalPrincipal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorPrincipalPrincipal.Name = "ContentorPrincipalPrincipal"
        Me.ContentorPrincipalPrincipal.Size = New System.Drawing.Size(1440, 606)
        Me.ContentorPrincipalPrincipal.TabIndex = 4
        '
        'ContentorCexto
        '
        Me.ContentorCexto.Controls.Add(Me.tabelaProdutos)
        Me.ContentorCexto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorCexto.Location = New System.Drawing.Point(0, 0)
        Me.ContentorCexto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorCexto.Name = "ContentorCexto"
        Me.ContentorCexto.Size = New System.Drawing.Size(1440, 183)
        Me.ContentorCexto.TabIndex = 1
        '
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle109.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle109
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle110.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle110.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle110.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle110.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle110.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle110.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle110.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle110
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column11, Me.Column12, Me.Column1, Me.Column13, Me.Column2, Me.Column3, Me.Column4, Me.Column5})
        DataGridViewCellStyle127.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle127.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle127.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle127.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle127.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle127.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaProdutos.DefaultCellStyle = DataGridViewCellStyle127
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaProdutos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle128.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle128.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle128.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle128.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle128.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle128.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.RowHeadersDefaultCellStyle = DataGridViewCellStyle128
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle129.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle129
        Me.tabelaProdutos.RowTemplate.Height = 30
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(1440, 183)
        Me.tabelaProdutos.TabIndex = 112
        '
        'Column9
        '
        DataGridViewCellStyle111.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle111
        Me.Column9.HeaderText = "Nº"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Width = 40
        '
        'Column11
        '
        Me.Column11.HeaderText = "DESIGNAÇÃO DO PRODUTO"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        Me.Column11.Width = 300
        '
        'Column12
        '
        DataGridViewCellStyle112.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle112
        Me.Column12.HeaderText = "PREÇO UNITÁRIO"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 120
        '
        'Column1
        '
        DataGridViewCellStyle113.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle113
        Me.Column1.HeaderText = "QTDE"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 40
        '
        'Column13
        '
        DataGridViewCellStyle114.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle114
        Me.Column13.HeaderText = "PREÇO TOTAL"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 120
        '
        'Column2
        '
        Me.Column2.HeaderText = "Côdigo"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        Me.Column2.Width = 80
        '
        'Column3
        '
        Me.Column3.HeaderText = "EXCLUIR"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 50
        '
        'Column4
        '
        Me.Column4.HeaderText = "LOTEAMENTO"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Column4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Column4.Visible = False
        '
        'Column5
        '
        Me.Column5.HeaderText = "IdProduto"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Visible = False
        '
        'ContentorMeusRodape
        '
        Me.ContentorMeusRodape.BackColor = System.Drawing.Color.White
        Me.ContentorMeusRodape.Controls.Add(Me.rodapeMoradaDoClienteXML)
        Me.ContentorMeusRodape.Controls.Add(Me.rodapeFormasDePagamento)
        Me.ContentorMeusRodape.Controls.Add(Me.rodapeEnderecoDeDescargaXML)
        Me.ContentorMeusRodape.Controls.Add(Me.StatusStrip2)
        Me.ContentorMeusRodape.Controls.Add(Me.StatusStrip1)
        Me.ContentorMeusRodape.Controls.Add(Me.Rodape7)
        Me.ContentorMeusRodape.Controls.Add(Me.Rodape6)
        Me.ContentorMeusRodape.Controls.Add(Me.Rodape5)
        Me.ContentorMeusRodape.Controls.Add(Me.Rodape4)
        Me.ContentorMeusRodape.Controls.Add(Me.Rodape3)
        Me.ContentorMeusRodape.Controls.Add(Me.Rodape2)
        Me.ContentorMeusRodape.Controls.Add(Me.Rodape1)
        Me.ContentorMeusRodape.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ContentorMeusRodape.Location = New System.Drawing.Point(0, 183)
        Me.ContentorMeusRodape.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorMeusRodape.Name = "ContentorMeusRodape"
        Me.ContentorMeusRodape.Size = New System.Drawing.Size(1440, 423)
        Me.ContentorMeusRodape.TabIndex = 0
        '
        'rodapeMoradaDoClienteXML
        '
        Me.rodapeMoradaDoClienteXML.Dock = System.Windows.Forms.DockStyle.Top
        Me.rodapeMoradaDoClienteXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMoradaDoClienteXML.ForeColor = System.Drawing.Color.Red
        Me.rodapeMoradaDoClienteXML.Location = New System.Drawing.Point(0, 95)
        Me.rodapeMoradaDoClienteXML.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.rodapeMoradaDoClienteXML.Name = "rodapeMoradaDoClienteXML"
        Me.rodapeMoradaDoClienteXML.Size = New System.Drawing.Size(1440, 52)
        Me.rodapeMoradaDoClienteXML.TabIndex = 249
        Me.rodapeMoradaDoClienteXML.Text = "Formas de pagamento"
        '
        'rodapeFormasDePagamento
        '
        Me.rodapeFormasDePagamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.rodapeFormasDePagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeFormasDePagamento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeFormasDePagamento.Location = New System.Drawing.Point(0, 43)
        Me.rodapeFormasDePagamento.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.rodapeFormasDePagamento.Name = "rodapeFormasDePagamento"
        Me.rodapeFormasDePagamento.Size = New System.Drawing.Size(1440, 52)
        Me.rodapeFormasDePagamento.TabIndex = 248
        Me.rodapeFormasDePagamento.Text = "Formas de pagamento"
        '
        'rodapeEnderecoDeDescargaXML
        '
        Me.rodapeEnderecoDeDescargaXML.Dock = System.Windows.Forms.DockStyle.Top
        Me.rodapeEnderecoDeDescargaXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEnderecoDeDescargaXML.ForeColor = System.Drawing.Color.Blue
        Me.rodapeEnderecoDeDescargaXML.Location = New System.Drawing.Point(0, 0)
        Me.rodapeEnderecoDeDescargaXML.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.rodapeEnderecoDeDescargaXML.Name = "rodapeEnderecoDeDescargaXML"
        Me.rodapeEnderecoDeDescargaXML.Size = New System.Drawing.Size(1440, 43)
        Me.rodapeEnderecoDeDescargaXML.TabIndex = 247
        Me.rodapeEnderecoDeDescargaXML.Text = "Label1"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel67, Me.rodapeEnderecoLegivel, Me.ToolStripStatusLabel71, Me.ToolStripStatusLabel72, Me.rodapeCodigoPreVenda, Me.ToolStripStatusLabel74, Me.rodapeCodigoPreVendaAGT})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 198)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip2.Size = New System.Drawing.Size(1440, 25)
        Me.StatusStrip2.TabIndex = 246
        Me.StatusStrip2.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel67
        '
        Me.ToolStripStatusLabel67.Name = "ToolStripStatusLabel67"
        Me.ToolStripStatusLabel67.Size = New System.Drawing.Size(74, 20)
        Me.ToolStripStatusLabel67.Text = "Endereço:"
        '
        'rodapeEnderecoLegivel
        '
        Me.rodapeEnderecoLegivel.Name = "rodapeEnderecoLegivel"
        Me.rodapeEnderecoLegivel.Size = New System.Drawing.Size(174, 20)
        Me.rodapeEnderecoLegivel.Text = "Endereço Legível padrão"
        '
        'ToolStripStatusLabel71
        '
        Me.ToolStripStatusLabel71.Name = "ToolStripStatusLabel71"
        Me.ToolStripStatusLabel71.Size = New System.Drawing.Size(162, 20)
        Me.ToolStripStatusLabel71.Text = "ToolStripStatusLabel71"
        '
        'ToolStripStatusLabel72
        '
        Me.ToolStripStatusLabel72.Name = "ToolStripStatusLabel72"
        Me.ToolStripStatusLabel72.Size = New System.Drawing.Size(83, 20)
        Me.ToolStripStatusLabel72.Text = "Pré-venda: "
        '
        'rodapeCodigoPreVenda
        '
        Me.rodapeCodigoPreVenda.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPreVenda.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoPreVenda.Name = "rodapeCodigoPreVenda"
        Me.rodapeCodigoPreVenda.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoPreVenda.Text = "Vazio"
        '
        'ToolStripStatusLabel74
        '
        Me.ToolStripStatusLabel74.Name = "ToolStripStatusLabel74"
        Me.ToolStripStatusLabel74.Size = New System.Drawing.Size(111, 20)
        Me.ToolStripStatusLabel74.Text = "Pré-venda AGT:"
        '
        'rodapeCodigoPreVendaAGT
        '
        Me.rodapeCodigoPreVendaAGT.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPreVendaAGT.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoPreVendaAGT.Name = "rodapeCodigoPreVendaAGT"
        Me.rodapeCodigoPreVendaAGT.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoPreVendaAGT.Text = "Vazio"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel62, Me.rodapeAcordosXML, Me.ToolStripStatusLabel64, Me.rodapeMoedaXML, Me.ToolStripStatusLabel66, Me.rodapeNumeroDeCompras})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 223)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip1.Size = New System.Drawing.Size(1440, 25)
        Me.StatusStrip1.TabIndex = 245
        Me.StatusStrip1.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel62
        '
        Me.ToolStripStatusLabel62.Name = "ToolStripStatusLabel62"
        Me.ToolStripStatusLabel62.Size = New System.Drawing.Size(67, 20)
        Me.ToolStripStatusLabel62.Text = "Acordos:"
        '
        'rodapeAcordosXML
        '
        Me.rodapeAcordosXML.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeAcordosXML.ForeColor = System.Drawing.Color.Blue
        Me.rodapeAcordosXML.Name = "rodapeAcordosXML"
        Me.rodapeAcordosXML.Size = New System.Drawing.Size(46, 20)
        Me.rodapeAcordosXML.Text = "Vazio"
        '
        'ToolStripStatusLabel64
        '
        Me.ToolStripStatusLabel64.Name = "ToolStripStatusLabel64"
        Me.ToolStripStatusLabel64.Size = New System.Drawing.Size(59, 20)
        Me.ToolStripStatusLabel64.Text = "Moeda:"
        '
        'rodapeMoedaXML
        '
        Me.rodapeMoedaXML.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMoedaXML.ForeColor = System.Drawing.Color.Blue
        Me.rodapeMoedaXML.Name = "rodapeMoedaXML"
        Me.rodapeMoedaXML.Size = New System.Drawing.Size(35, 20)
        Me.rodapeMoedaXML.Text = "Vazio"
        '
        'ToolStripStatusLabel66
        '
        Me.ToolStripStatusLabel66.Name = "ToolStripStatusLabel66"
        Me.ToolStripStatusLabel66.Size = New System.Drawing.Size(185, 20)
        Me.ToolStripStatusLabel66.Text = "Número actual de vendas: "
        '
        'rodapeNumeroDeCompras
        '
        Me.rodapeNumeroDeCompras.Name = "rodapeNumeroDeCompras"
        Me.rodapeNumeroDeCompras.Size = New System.Drawing.Size(46, 20)
        Me.rodapeNumeroDeCompras.Text = "Vazio"
        '
        'Rodape7
        '
        Me.Rodape7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel51, Me.ToolStripStatusLabel52, Me.ToolStripStatusLabel16, Me.rodapeContaFormaPagamento, Me.ToolStripStatusLabel25, Me.rodapeCodigoForma, Me.ToolStripStatusLabel23, Me.rodapeCodigoMotivo, Me.ToolStripStatusLabel27, Me.rodapeMotivo, Me.ToolStripStatusLabel70, Me.rodapeDataUltmoDocumento, Me.ToolStripStatusLabel73, Me.rodapeCodigoPreVendaImportada})
        Me.Rodape7.Location = New System.Drawing.Point(0, 248)
        Me.Rodape7.Name = "Rodape7"
        Me.Rodape7.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.Rodape7.Size = New System.Drawing.Size(1440, 25)
        Me.Rodape7.TabIndex = 244
        Me.Rodape7.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel51
        '
        Me.ToolStripStatusLabel51.Name = "ToolStripStatusLabel51"
        Me.ToolStripStatusLabel51.Size = New System.Drawing.Size(168, 20)
        Me.ToolStripStatusLabel51.Text = "A forma de pgmt tá ok: "
        '
        'ToolStripStatusLabel52
        '
        Me.ToolStripStatusLabel52.Name = "ToolStripStatusLabel52"
        Me.ToolStripStatusLabel52.Size = New System.Drawing.Size(46, 20)
        Me.ToolStripStatusLabel52.Text = "Vazio"
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(51, 20)
        Me.ToolStripStatusLabel16.Text = "Conta:"
        '
        'rodapeContaFormaPagamento
        '
        Me.rodapeContaFormaPagamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeContaFormaPagamento.ForeColor = System.Drawing.Color.Red
        Me.rodapeContaFormaPagamento.Name = "rodapeContaFormaPagamento"
        Me.rodapeContaFormaPagamento.Size = New System.Drawing.Size(46, 20)
        Me.rodapeContaFormaPagamento.Text = "Vazio"
        '
        'ToolStripStatusLabel25
        '
        Me.ToolStripStatusLabel25.Name = "ToolStripStatusLabel25"
        Me.ToolStripStatusLabel25.Size = New System.Drawing.Size(25, 20)
        Me.ToolStripStatusLabel25.Text = "Id:"
        '
        'rodapeCodigoForma
        '
        Me.rodapeCodigoForma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoForma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeCodigoForma.Name = "rodapeCodigoForma"
        Me.rodapeCodigoForma.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoForma.Text = "Vazio"
        '
        'ToolStripStatusLabel23
        '
        Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
        Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(80, 20)
        Me.ToolStripStatusLabel23.Text = "Id Motivo: "
        '
        'rodapeCodigoMotivo
        '
        Me.rodapeCodigoMotivo.Name = "rodapeCodigoMotivo"
        Me.rodapeCodigoMotivo.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoMotivo.Text = "Vazio"
        '
        'ToolStripStatusLabel27
        '
        Me.ToolStripStatusLabel27.Name = "ToolStripStatusLabel27"
        Me.ToolStripStatusLabel27.Size = New System.Drawing.Size(75, 20)
        Me.ToolStripStatusLabel27.Text = "   Motivo: "
        '
        'rodapeMotivo
        '
        Me.rodapeMotivo.Name = "rodapeMotivo"
        Me.rodapeMotivo.Size = New System.Drawing.Size(46, 20)
        Me.rodapeMotivo.Text = "Vazio"
        '
        'ToolStripStatusLabel70
        '
        Me.ToolStripStatusLabel70.Name = "ToolStripStatusLabel70"
        Me.ToolStripStatusLabel70.Size = New System.Drawing.Size(118, 20)
        Me.ToolStripStatusLabel70.Text = "DataùltimoDoc: "
        '
        'rodapeDataUltmoDocumento
        '
        Me.rodapeDataUltmoDocumento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataUltmoDocumento.ForeColor = System.Drawing.Color.Red
        Me.rodapeDataUltmoDocumento.Name = "rodapeDataUltmoDocumento"
        Me.rodapeDataUltmoDocumento.Size = New System.Drawing.Size(46, 20)
        Me.rodapeDataUltmoDocumento.Text = "Vazio"
        '
        'ToolStripStatusLabel73
        '
        Me.ToolStripStatusLabel73.Name = "ToolStripStatusLabel73"
        Me.ToolStripStatusLabel73.Size = New System.Drawing.Size(145, 20)
        Me.ToolStripStatusLabel73.Text = "IdVenda importada: "
        '
        'rodapeCodigoPreVendaImportada
        '
        Me.rodapeCodigoPreVendaImportada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPreVendaImportada.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoPreVendaImportada.Name = "rodapeCodigoPreVendaImportada"
        Me.rodapeCodigoPreVendaImportada.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoPreVendaImportada.Text = "Vazio"
        '
        'Rodape6
        '
        Me.Rodape6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel38, Me.rodapeCodigoTipoDocumento, Me.ToolStripStatusLabel46, Me.rodapeCodigoSerie, Me.ToolStripStatusLabel44, Me.rodapeTelefoneCliente, Me.ToolStripStatusLabel43, Me.rodapeNIFCli, Me.ToolStripStatusLabel11, Me.rodapeCodigoProduto, Me.ToolStripStatusLabel45, Me.rodapeValeIva, Me.ToolStripStatusLabel15, Me.rodapeEstoque, Me.ToolStripStatusLabel63, Me.rodapeEhChefeDeVendas, Me.ToolStripStatusLabel68, Me.rodapeGereStock, Me.ToolStripStatusLabel69, Me.rodapeCodigoModulo})
        Me.Rodape6.Location = New System.Drawing.Point(0, 273)
        Me.Rodape6.Name = "Rodape6"
        Me.Rodape6.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.Rodape6.Size = New System.Drawing.Size(1440, 25)
        Me.Rodape6.TabIndex = 239
        Me.Rodape6.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel38
        '
        Me.ToolStripStatusLabel38.Name = "ToolStripStatusLabel38"
        Me.ToolStripStatusLabel38.Size = New System.Drawing.Size(68, 20)
        Me.ToolStripStatusLabel38.Text = "  Id Doc: "
        '
        'rodapeCodigoTipoDocumento
        '
        Me.rodapeCodigoTipoDocumento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoTipoDocumento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoTipoDocumento.Name = "rodapeCodigoTipoDocumento"
        Me.rodapeCodigoTipoDocumento.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoTipoDocumento.Text = "Vazio"
        '
        'ToolStripStatusLabel46
        '
        Me.ToolStripStatusLabel46.Name = "ToolStripStatusLabel46"
        Me.ToolStripStatusLabel46.Size = New System.Drawing.Size(53, 20)
        Me.ToolStripStatusLabel46.Text = " Série: "
        '
        'rodapeCodigoSerie
        '
        Me.rodapeCodigoSerie.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoSerie.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoSerie.Name = "rodapeCodigoSerie"
        Me.rodapeCodigoSerie.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoSerie.Text = "Vazio"
        '
        'ToolStripStatusLabel44
        '
        Me.ToolStripStatusLabel44.Name = "ToolStripStatusLabel44"
        Me.ToolStripStatusLabel44.Size = New System.Drawing.Size(36, 20)
        Me.ToolStripStatusLabel44.Text = "Tel: "
        '
        'rodapeTelefoneCliente
        '
        Me.rodapeTelefoneCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTelefoneCliente.Name = "rodapeTelefoneCliente"
        Me.rodapeTelefoneCliente.Size = New System.Drawing.Size(46, 20)
        Me.rodapeTelefoneCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel43
        '
        Me.ToolStripStatusLabel43.Name = "ToolStripStatusLabel43"
        Me.ToolStripStatusLabel43.Size = New System.Drawing.Size(38, 20)
        Me.ToolStripStatusLabel43.Text = "NIF: "
        '
        'rodapeNIFCli
        '
        Me.rodapeNIFCli.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNIFCli.ForeColor = System.Drawing.Color.Red
        Me.rodapeNIFCli.Name = "rodapeNIFCli"
        Me.rodapeNIFCli.Size = New System.Drawing.Size(46, 20)
        Me.rodapeNIFCli.Text = "Vazio"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(64, 20)
        Me.ToolStripStatusLabel11.Text = "Id Prod: "
        '
        'rodapeCodigoProduto
        '
        Me.rodapeCodigoProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoProduto.ForeColor = System.Drawing.Color.Black
        Me.rodapeCodigoProduto.Name = "rodapeCodigoProduto"
        Me.rodapeCodigoProduto.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoProduto.Text = "Vazio"
        '
        'ToolStripStatusLabel45
        '
        Me.ToolStripStatusLabel45.Name = "ToolStripStatusLabel45"
        Me.ToolStripStatusLabel45.Size = New System.Drawing.Size(72, 20)
        Me.ToolStripStatusLabel45.Text = "Vale IVA: "
        '
        'rodapeValeIva
        '
        Me.rodapeValeIva.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValeIva.ForeColor = System.Drawing.Color.Red
        Me.rodapeValeIva.Name = "rodapeValeIva"
        Me.rodapeValeIva.Size = New System.Drawing.Size(46, 20)
        Me.rodapeValeIva.Text = "Vazio"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(48, 20)
        Me.ToolStripStatusLabel15.Text = "Stock:"
        '
        'rodapeEstoque
        '
        Me.rodapeEstoque.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstoque.ForeColor = System.Drawing.Color.Blue
        Me.rodapeEstoque.Name = "rodapeEstoque"
        Me.rodapeEstoque.Size = New System.Drawing.Size(18, 20)
        Me.rodapeEstoque.Text = "0"
        '
        'ToolStripStatusLabel63
        '
        Me.ToolStripStatusLabel63.Name = "ToolStripStatusLabel63"
        Me.ToolStripStatusLabel63.Size = New System.Drawing.Size(125, 20)
        Me.ToolStripStatusLabel63.Text = "Chefe de vendas: "
        '
        'rodapeEhChefeDeVendas
        '
        Me.rodapeEhChefeDeVendas.ForeColor = System.Drawing.Color.Lime
        Me.rodapeEhChefeDeVendas.Name = "rodapeEhChefeDeVendas"
        Me.rodapeEhChefeDeVendas.Size = New System.Drawing.Size(42, 20)
        Me.rodapeEhChefeDeVendas.Text = "False"
        '
        'ToolStripStatusLabel68
        '
        Me.ToolStripStatusLabel68.Name = "ToolStripStatusLabel68"
        Me.ToolStripStatusLabel68.Size = New System.Drawing.Size(85, 20)
        Me.ToolStripStatusLabel68.Text = "Gere stock: "
        '
        'rodapeGereStock
        '
        Me.rodapeGereStock.ForeColor = System.Drawing.Color.Lime
        Me.rodapeGereStock.Name = "rodapeGereStock"
        Me.rodapeGereStock.Size = New System.Drawing.Size(38, 20)
        Me.rodapeGereStock.Text = "True"
        '
        'ToolStripStatusLabel69
        '
        Me.ToolStripStatusLabel69.Name = "ToolStripStatusLabel69"
        Me.ToolStripStatusLabel69.Size = New System.Drawing.Size(68, 20)
        Me.ToolStripStatusLabel69.Text = "Módulo: "
        '
        'rodapeCodigoModulo
        '
        Me.rodapeCodigoModulo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoModulo.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoModulo.Name = "rodapeCodigoModulo"
        Me.rodapeCodigoModulo.Size = New System.Drawing.Size(30, 20)
        Me.rodapeCodigoModulo.Text = "VD"
        '
        'Rodape5
        '
        Me.Rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel31, Me.rodapeVolumeCredito, Me.ToolStripStatusLabel32, Me.rodapeCreditoActual, Me.ToolStripStatusLabel33, Me.rodapeCreditoClienteDisponivel, Me.ToolStripStatusLabel34, Me.rodapeData, Me.ToolStripStatusLabel35, Me.rodapeCAE, Me.ToolStripStatusLabel6, Me.rodapeCodigoImposto, Me.ToolStripStatusLabel30, Me.rodapeNomeImposto})
        Me.Rodape5.Location = New System.Drawing.Point(0, 298)
        Me.Rodape5.Name = "Rodape5"
        Me.Rodape5.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.Rodape5.Size = New System.Drawing.Size(1440, 25)
        Me.Rodape5.TabIndex = 238
        Me.Rodape5.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel31
        '
        Me.ToolStripStatusLabel31.Name = "ToolStripStatusLabel31"
        Me.ToolStripStatusLabel31.Size = New System.Drawing.Size(94, 20)
        Me.ToolStripStatusLabel31.Text = "Vol. Crédito: "
        '
        'rodapeVolumeCredito
        '
        Me.rodapeVolumeCredito.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVolumeCredito.ForeColor = System.Drawing.Color.Red
        Me.rodapeVolumeCredito.Name = "rodapeVolumeCredito"
        Me.rodapeVolumeCredito.Size = New System.Drawing.Size(18, 20)
        Me.rodapeVolumeCredito.Text = "0"
        '
        'ToolStripStatusLabel32
        '
        Me.ToolStripStatusLabel32.Name = "ToolStripStatusLabel32"
        Me.ToolStripStatusLabel32.Size = New System.Drawing.Size(109, 20)
        Me.ToolStripStatusLabel32.Text = "Crédito actual: "
        '
        'rodapeCreditoActual
        '
        Me.rodapeCreditoActual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCreditoActual.ForeColor = System.Drawing.Color.Green
        Me.rodapeCreditoActual.Name = "rodapeCreditoActual"
        Me.rodapeCreditoActual.Size = New System.Drawing.Size(18, 20)
        Me.rodapeCreditoActual.Text = "0"
        '
        'ToolStripStatusLabel33
        '
        Me.ToolStripStatusLabel33.Name = "ToolStripStatusLabel33"
        Me.ToolStripStatusLabel33.Size = New System.Drawing.Size(195, 20)
        Me.ToolStripStatusLabel33.Text = "Crédito máximo disponível: "
        '
        'rodapeCreditoClienteDisponivel
        '
        Me.rodapeCreditoClienteDisponivel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCreditoClienteDisponivel.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCreditoClienteDisponivel.Name = "rodapeCreditoClienteDisponivel"
        Me.rodapeCreditoClienteDisponivel.Size = New System.Drawing.Size(18, 20)
        Me.rodapeCreditoClienteDisponivel.Text = "0"
        '
        'ToolStripStatusLabel34
        '
        Me.ToolStripStatusLabel34.Name = "ToolStripStatusLabel34"
        Me.ToolStripStatusLabel34.Size = New System.Drawing.Size(48, 20)
        Me.ToolStripStatusLabel34.Text = "Data: "
        '
        'rodapeData
        '
        Me.rodapeData.Name = "rodapeData"
        Me.rodapeData.Size = New System.Drawing.Size(46, 20)
        Me.rodapeData.Text = "Vazio"
        '
        'ToolStripStatusLabel35
        '
        Me.ToolStripStatusLabel35.Name = "ToolStripStatusLabel35"
        Me.ToolStripStatusLabel35.Size = New System.Drawing.Size(43, 20)
        Me.ToolStripStatusLabel35.Text = "CAE: "
        '
        'rodapeCAE
        '
        Me.rodapeCAE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCAE.ForeColor = System.Drawing.Color.Red
        Me.rodapeCAE.Name = "rodapeCAE"
        Me.rodapeCAE.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCAE.Text = "Vazio"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(80, 20)
        Me.ToolStripStatusLabel6.Text = "IdImposto:"
        '
        'rodapeCodigoImposto
        '
        Me.rodapeCodigoImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoImposto.Name = "rodapeCodigoImposto"
        Me.rodapeCodigoImposto.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel30
        '
        Me.ToolStripStatusLabel30.Name = "ToolStripStatusLabel30"
        Me.ToolStripStatusLabel30.Size = New System.Drawing.Size(124, 20)
        Me.ToolStripStatusLabel30.Text = "  Nome Imposto: "
        '
        'rodapeNomeImposto
        '
        Me.rodapeNomeImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeNomeImposto.Name = "rodapeNomeImposto"
        Me.rodapeNomeImposto.Size = New System.Drawing.Size(46, 20)
        Me.rodapeNomeImposto.Text = "Vazio"
        '
        'Rodape4
        '
        Me.Rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel61, Me.rodapeUsername2, Me.ToolStripStatusLabel9, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel8, Me.rodapeCodigoFactura, Me.ToolStripStatusLabel13, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel3, Me.rodapeApelido, Me.ToolStripStatusLabel26, Me.rodapeNumeroPrestacoes, Me.ToolStripStatusLabel28, Me.rodapePrazo, Me.ToolStripStatusLabel49, Me.rodapeTempodeGarantia, Me.ToolStripStatusLabel57, Me.rodapeCodigoCategoriaImposto})
        Me.Rodape4.Location = New System.Drawing.Point(0, 323)
        Me.Rodape4.Name = "Rodape4"
        Me.Rodape4.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.Rodape4.Size = New System.Drawing.Size(1440, 25)
        Me.Rodape4.TabIndex = 235
        Me.Rodape4.Text = "StatusStrip4"
        '
        'ToolStripStatusLabel61
        '
        Me.ToolStripStatusLabel61.Name = "ToolStripStatusLabel61"
        Me.ToolStripStatusLabel61.Size = New System.Drawing.Size(76, 20)
        Me.ToolStripStatusLabel61.Text = "Real user: "
        '
        'rodapeUsername2
        '
        Me.rodapeUsername2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUsername2.ForeColor = System.Drawing.Color.Blue
        Me.rodapeUsername2.Name = "rodapeUsername2"
        Me.rodapeUsername2.Size = New System.Drawing.Size(46, 20)
        Me.rodapeUsername2.Text = "Vazio"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(57, 20)
        Me.ToolStripStatusLabel9.Text = "  Id Cx: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCaixa.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(75, 20)
        Me.ToolStripStatusLabel8.Text = "Id Venda: "
        '
        'rodapeCodigoFactura
        '
        Me.rodapeCodigoFactura.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFactura.Name = "rodapeCodigoFactura"
        Me.rodapeCodigoFactura.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoFactura.Text = "Vazio"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(58, 20)
        Me.ToolStripStatusLabel13.Text = "  Id Cli: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Red
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(110, 20)
        Me.ToolStripStatusLabel3.Text = "Apelido do cli: "
        '
        'rodapeApelido
        '
        Me.rodapeApelido.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeApelido.ForeColor = System.Drawing.Color.Green
        Me.rodapeApelido.Name = "rodapeApelido"
        Me.rodapeApelido.Size = New System.Drawing.Size(46, 20)
        Me.rodapeApelido.Text = "Vazio"
        '
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(86, 20)
        Me.ToolStripStatusLabel26.Text = "Prestacoes: "
        '
        'rodapeNumeroPrestacoes
        '
        Me.rodapeNumeroPrestacoes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNumeroPrestacoes.Name = "rodapeNumeroPrestacoes"
        Me.rodapeNumeroPrestacoes.Size = New System.Drawing.Size(18, 20)
        Me.rodapeNumeroPrestacoes.Text = "0"
        '
        'ToolStripStatusLabel28
        '
        Me.ToolStripStatusLabel28.Name = "ToolStripStatusLabel28"
        Me.ToolStripStatusLabel28.Size = New System.Drawing.Size(53, 20)
        Me.ToolStripStatusLabel28.Text = "Prazo: "
        '
        'rodapePrazo
        '
        Me.rodapePrazo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrazo.ForeColor = System.Drawing.Color.Red
        Me.rodapePrazo.Name = "rodapePrazo"
        Me.rodapePrazo.Size = New System.Drawing.Size(18, 20)
        Me.rodapePrazo.Text = "0"
        '
        'ToolStripStatusLabel49
        '
        Me.ToolStripStatusLabel49.Name = "ToolStripStatusLabel49"
        Me.ToolStripStatusLabel49.Size = New System.Drawing.Size(72, 20)
        Me.ToolStripStatusLabel49.Text = "Garantia: "
        '
        'rodapeTempodeGarantia
        '
        Me.rodapeTempodeGarantia.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTempodeGarantia.ForeColor = System.Drawing.Color.Red
        Me.rodapeTempodeGarantia.Name = "rodapeTempodeGarantia"
        Me.rodapeTempodeGarantia.Size = New System.Drawing.Size(46, 20)
        Me.rodapeTempodeGarantia.Text = "Vazio"
        '
        'ToolStripStatusLabel57
        '
        Me.ToolStripStatusLabel57.Name = "ToolStripStatusLabel57"
        Me.ToolStripStatusLabel57.Size = New System.Drawing.Size(69, 20)
        Me.ToolStripStatusLabel57.Text = "IdCtImp: "
        '
        'rodapeCodigoCategoriaImposto
        '
        Me.rodapeCodigoCategoriaImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCategoriaImposto.Name = "rodapeCodigoCategoriaImposto"
        Me.rodapeCodigoCategoriaImposto.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoCategoriaImposto.Text = "Vazio"
        '
        'Rodape3
        '
        Me.Rodape3.BackColor = System.Drawing.Color.Bisque
        Me.Rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.rodapePrecoSemDescontoSemImposto, Me.ToolStripStatusLabel41, Me.rodapeDescontodeUmProduto, Me.ToolStripStatusLabel40, Me.rodapeTaxaDesconto, Me.ToolStripStatusLabel54, Me.rodapePrecoComDescontoSemIVA, Me.ToolStripStatusLabel29, Me.rodapeTaxaDoIVA, Me.ToolStripStatusLabel7, Me.rodapeIVA, Me.ToolStripStatusLabel12, Me.rodapePrecoComDescontoComIVA, Me.ToolStripStatusLabel39, Me.rodapeUnidade, Me.ToolStripStatusLabel55, Me.rodapeCodigoMoeda, Me.ToolStripStatusLabel56, Me.rodapeTaxaCambio})
        Me.Rodape3.Location = New System.Drawing.Point(0, 348)
        Me.Rodape3.Name = "Rodape3"
        Me.Rodape3.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.Rodape3.Size = New System.Drawing.Size(1440, 25)
        Me.Rodape3.TabIndex = 234
        Me.Rodape3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(67, 20)
        Me.ToolStripStatusLabel5.Text = "P. Bruto: "
        '
        'rodapePrecoSemDescontoSemImposto
        '
        Me.rodapePrecoSemDescontoSemImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoSemDescontoSemImposto.ForeColor = System.Drawing.Color.Black
        Me.rodapePrecoSemDescontoSemImposto.Name = "rodapePrecoSemDescontoSemImposto"
        Me.rodapePrecoSemDescontoSemImposto.Size = New System.Drawing.Size(46, 20)
        Me.rodapePrecoSemDescontoSemImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel41
        '
        Me.ToolStripStatusLabel41.Name = "ToolStripStatusLabel41"
        Me.ToolStripStatusLabel41.Size = New System.Drawing.Size(48, 20)
        Me.ToolStripStatusLabel41.Text = "Desc: "
        '
        'rodapeDescontodeUmProduto
        '
        Me.rodapeDescontodeUmProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontodeUmProduto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeDescontodeUmProduto.Name = "rodapeDescontodeUmProduto"
        Me.rodapeDescontodeUmProduto.Size = New System.Drawing.Size(18, 20)
        Me.rodapeDescontodeUmProduto.Text = "0"
        '
        'ToolStripStatusLabel40
        '
        Me.ToolStripStatusLabel40.Name = "ToolStripStatusLabel40"
        Me.ToolStripStatusLabel40.Size = New System.Drawing.Size(79, 20)
        Me.ToolStripStatusLabel40.Text = "TaxaDesc: "
        '
        'rodapeTaxaDesconto
        '
        Me.rodapeTaxaDesconto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaDesconto.ForeColor = System.Drawing.Color.Green
        Me.rodapeTaxaDesconto.Name = "rodapeTaxaDesconto"
        Me.rodapeTaxaDesconto.Size = New System.Drawing.Size(18, 20)
        Me.rodapeTaxaDesconto.Text = "0"
        '
        'ToolStripStatusLabel54
        '
        Me.ToolStripStatusLabel54.Name = "ToolStripStatusLabel54"
        Me.ToolStripStatusLabel54.Size = New System.Drawing.Size(109, 20)
        Me.ToolStripStatusLabel54.Text = "P. C/Desconto: "
        '
        'rodapePrecoComDescontoSemIVA
        '
        Me.rodapePrecoComDescontoSemIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoComDescontoSemIVA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rodapePrecoComDescontoSemIVA.Name = "rodapePrecoComDescontoSemIVA"
        Me.rodapePrecoComDescontoSemIVA.Size = New System.Drawing.Size(18, 20)
        Me.rodapePrecoComDescontoSemIVA.Text = "0"
        '
        'ToolStripStatusLabel29
        '
        Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
        Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(47, 20)
        Me.ToolStripStatusLabel29.Text = "Taxa: "
        '
        'rodapeTaxaDoIVA
        '
        Me.rodapeTaxaDoIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaDoIVA.ForeColor = System.Drawing.Color.Green
        Me.rodapeTaxaDoIVA.Name = "rodapeTaxaDoIVA"
        Me.rodapeTaxaDoIVA.Size = New System.Drawing.Size(18, 20)
        Me.rodapeTaxaDoIVA.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(39, 20)
        Me.ToolStripStatusLabel7.Text = "IVA: "
        '
        'rodapeIVA
        '
        Me.rodapeIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIVA.ForeColor = System.Drawing.Color.Red
        Me.rodapeIVA.Name = "rodapeIVA"
        Me.rodapeIVA.Size = New System.Drawing.Size(18, 20)
        Me.rodapeIVA.Text = "0"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(67, 20)
        Me.ToolStripStatusLabel12.Text = "P. c/ IVA:"
        '
        'rodapePrecoComDescontoComIVA
        '
        Me.rodapePrecoComDescontoComIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoComDescontoComIVA.ForeColor = System.Drawing.Color.MediumBlue
        Me.rodapePrecoComDescontoComIVA.Name = "rodapePrecoComDescontoComIVA"
        Me.rodapePrecoComDescontoComIVA.Size = New System.Drawing.Size(18, 20)
        Me.rodapePrecoComDescontoComIVA.Text = "0"
        '
        'ToolStripStatusLabel39
        '
        Me.ToolStripStatusLabel39.Name = "ToolStripStatusLabel39"
        Me.ToolStripStatusLabel39.Size = New System.Drawing.Size(72, 20)
        Me.ToolStripStatusLabel39.Text = "Unidade: "
        '
        'rodapeUnidade
        '
        Me.rodapeUnidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUnidade.ForeColor = System.Drawing.Color.Red
        Me.rodapeUnidade.Name = "rodapeUnidade"
        Me.rodapeUnidade.Size = New System.Drawing.Size(29, 20)
        Me.rodapeUnidade.Text = "Un"
        '
        'ToolStripStatusLabel55
        '
        Me.ToolStripStatusLabel55.Name = "ToolStripStatusLabel55"
        Me.ToolStripStatusLabel55.Size = New System.Drawing.Size(136, 20)
        Me.ToolStripStatusLabel55.Text = "xxxxxxxx IdMoeda: "
        '
        'rodapeCodigoMoeda
        '
        Me.rodapeCodigoMoeda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoMoeda.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoMoeda.Name = "rodapeCodigoMoeda"
        Me.rodapeCodigoMoeda.Size = New System.Drawing.Size(45, 20)
        Me.rodapeCodigoMoeda.Text = "Vazio"
        '
        'ToolStripStatusLabel56
        '
        Me.ToolStripStatusLabel56.Name = "ToolStripStatusLabel56"
        Me.ToolStripStatusLabel56.Size = New System.Drawing.Size(102, 20)
        Me.ToolStripStatusLabel56.Text = "TaxaCâmbio:: "
        '
        'rodapeTaxaCambio
        '
        Me.rodapeTaxaCambio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaCambio.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTaxaCambio.Name = "rodapeTaxaCambio"
        Me.rodapeTaxaCambio.Size = New System.Drawing.Size(17, 20)
        Me.rodapeTaxaCambio.Text = "0"
        '
        'Rodape2
        '
        Me.Rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel18, Me.rodapeValorCaixa, Me.ToolStripStatusLabel19, Me.rodapeValorBanco, Me.ToolStripStatusLabel20, Me.rodapeValorPrazo, Me.ToolStripStatusLabel24, Me.rodapeValorEntregue, Me.ToolStripStatusLabel17, Me.rodapeValorTroco, Me.ToolStripStatusLabel14, Me.rodapeEstoqueMinimo, Me.ToolStripStatusLabel4, Me.rodapeEstoqueDisponivel, Me.ToolStripStatusLabel37, Me.rodapeCodigoDaVendaAberta, Me.ToolStripStatusLabel42, Me.rodapeEhVendaPadrao})
        Me.Rodape2.Location = New System.Drawing.Point(0, 373)
        Me.Rodape2.Name = "Rodape2"
        Me.Rodape2.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.Rodape2.Size = New System.Drawing.Size(1440, 25)
        Me.Rodape2.TabIndex = 233
        Me.Rodape2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(64, 20)
        Me.ToolStripStatusLabel18.Text = "V. Caixa:"
        '
        'rodapeValorCaixa
        '
        Me.rodapeValorCaixa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorCaixa.Name = "rodapeValorCaixa"
        Me.rodapeValorCaixa.Size = New System.Drawing.Size(46, 20)
        Me.rodapeValorCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(73, 20)
        Me.ToolStripStatusLabel19.Text = "V. Banco: "
        '
        'rodapeValorBanco
        '
        Me.rodapeValorBanco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorBanco.Name = "rodapeValorBanco"
        Me.rodapeValorBanco.Size = New System.Drawing.Size(46, 20)
        Me.rodapeValorBanco.Text = "Vazio"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(65, 20)
        Me.ToolStripStatusLabel20.Text = "V. Prazo:"
        '
        'rodapeValorPrazo
        '
        Me.rodapeValorPrazo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorPrazo.Name = "rodapeValorPrazo"
        Me.rodapeValorPrazo.Size = New System.Drawing.Size(46, 20)
        Me.rodapeValorPrazo.Text = "Vazio"
        '
        'ToolStripStatusLabel24
        '
        Me.ToolStripStatusLabel24.Name = "ToolStripStatusLabel24"
        Me.ToolStripStatusLabel24.Size = New System.Drawing.Size(91, 20)
        Me.ToolStripStatusLabel24.Text = "V. Entregue: "
        '
        'rodapeValorEntregue
        '
        Me.rodapeValorEntregue.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorEntregue.ForeColor = System.Drawing.Color.Black
        Me.rodapeValorEntregue.Name = "rodapeValorEntregue"
        Me.rodapeValorEntregue.Size = New System.Drawing.Size(46, 20)
        Me.rodapeValorEntregue.Text = "Vazio"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(50, 20)
        Me.ToolStripStatusLabel17.Text = "Troco:"
        '
        'rodapeValorTroco
        '
        Me.rodapeValorTroco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorTroco.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorTroco.Name = "rodapeValorTroco"
        Me.rodapeValorTroco.Size = New System.Drawing.Size(18, 20)
        Me.rodapeValorTroco.Text = "0"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(37, 20)
        Me.ToolStripStatusLabel14.Text = "Mín:"
        '
        'rodapeEstoqueMinimo
        '
        Me.rodapeEstoqueMinimo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstoqueMinimo.ForeColor = System.Drawing.Color.Red
        Me.rodapeEstoqueMinimo.Name = "rodapeEstoqueMinimo"
        Me.rodapeEstoqueMinimo.Size = New System.Drawing.Size(18, 20)
        Me.rodapeEstoqueMinimo.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(80, 20)
        Me.ToolStripStatusLabel4.Text = "Diponível: "
        '
        'rodapeEstoqueDisponivel
        '
        Me.rodapeEstoqueDisponivel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstoqueDisponivel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rodapeEstoqueDisponivel.Name = "rodapeEstoqueDisponivel"
        Me.rodapeEstoqueDisponivel.Size = New System.Drawing.Size(18, 20)
        Me.rodapeEstoqueDisponivel.Text = "0"
        '
        'ToolStripStatusLabel37
        '
        Me.ToolStripStatusLabel37.Name = "ToolStripStatusLabel37"
        Me.ToolStripStatusLabel37.Size = New System.Drawing.Size(105, 20)
        Me.ToolStripStatusLabel37.Text = "Venda aberta: "
        '
        'rodapeCodigoDaVendaAberta
        '
        Me.rodapeCodigoDaVendaAberta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoDaVendaAberta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeCodigoDaVendaAberta.Name = "rodapeCodigoDaVendaAberta"
        Me.rodapeCodigoDaVendaAberta.Size = New System.Drawing.Size(46, 20)
        Me.rodapeCodigoDaVendaAberta.Text = "Vazio"
        '
        'ToolStripStatusLabel42
        '
        Me.ToolStripStatusLabel42.Name = "ToolStripStatusLabel42"
        Me.ToolStripStatusLabel42.Size = New System.Drawing.Size(101, 20)
        Me.ToolStripStatusLabel42.Text = "VendaPadrao:"
        '
        'rodapeEhVendaPadrao
        '
        Me.rodapeEhVendaPadrao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhVendaPadrao.ForeColor = System.Drawing.Color.Blue
        Me.rodapeEhVendaPadrao.Name = "rodapeEhVendaPadrao"
        Me.rodapeEhVendaPadrao.Size = New System.Drawing.Size(44, 20)
        Me.rodapeEhVendaPadrao.Text = "False"
        '
        'Rodape1
        '
        Me.Rodape1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Rodape1.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel53, Me.ToolStripStatusLabel21, Me.rodapeTotalDeItens, Me.ToolStripStatusLabel2, Me.rodapeTotalGeralCMV, Me.ToolStripStatusLabel47, Me.rodapeTotalGeralSemDesconto, Me.ToolStripStatusLabel36, Me.rodapeTotalGeralDescontoComercial, Me.ToolStripStatusLabel58, Me.rodapeTotalGeralDebitoOuCredito, Me.ToolStripStatusLabel1, Me.rodapeTotalGeralTributavel, Me.ToolStripStatusLabel10, Me.rodapeTotalGeralIva, Me.ToolStripStatusLabel48, Me.rodapeTotalGeralComImposto, Me.ToolStripStatusLabel50, Me.rodapeTotalGeralDescontoFinanceiro, Me.ToolStripStatusLabel59, Me.rodapeTotalGeralComDescontoFinanceiro, Me.ToolStripStatusLabel60, Me.rodapeValorAdiantado, Me.ToolStripStatusLabel22, Me.rodapeTotalGeralaPagar, Me.ToolStripStatusLabel65, Me.rodapeTotalGeralaPagarUSD})
        Me.Rodape1.Location = New System.Drawing.Point(0, 398)
        Me.Rodape1.Name = "Rodape1"
        Me.Rodape1.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.Rodape1.Size = New System.Drawing.Size(1440, 25)
        Me.Rodape1.TabIndex = 232
        Me.Rodape1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel53
        '
        Me.ToolStripStatusLabel53.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel53.Name = "ToolStripStatusLabel53"
        Me.ToolStripStatusLabel53.Size = New System.Drawing.Size(63, 20)
        Me.ToolStripStatusLabel53.Text = "TOTAIS:"
        '
        'ToolStripStatusLabel21
        '
        Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
        Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(38, 20)
        Me.ToolStripStatusLabel21.Text = "Itens: "
        '
        'rodapeTotalDeItens
        '
        Me.rodapeTotalDeItens.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalDeItens.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalDeItens.Name = "rodapeTotalDeItens"
        Me.rodapeTotalDeItens.Size = New System.Drawing.Size(14, 20)
        Me.rodapeTotalDeItens.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(36, 20)
        Me.ToolStripStatusLabel2.Text = "CMV:"
        '
        'rodapeTotalGeralCMV
        '
        Me.rodapeTotalGeralCMV.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralCMV.Name = "rodapeTotalGeralCMV"
        Me.rodapeTotalGeralCMV.Size = New System.Drawing.Size(14, 20)
        Me.rodapeTotalGeralCMV.Text = "0"
        '
        'ToolStripStatusLabel47
        '
        Me.ToolStripStatusLabel47.Name = "ToolStripStatusLabel47"
        Me.ToolStripStatusLabel47.Size = New System.Drawing.Size(62, 20)
        Me.ToolStripStatusLabel47.Text = "P.T. Bruto:"
        '
        'rodapeTotalGeralSemDesconto
        '
        Me.rodapeTotalGeralSemDesconto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralSemDesconto.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalGeralSemDesconto.Name = "rodapeTotalGeralSemDesconto"
        Me.rodapeTotalGeralSemDesconto.Size = New System.Drawing.Size(14, 20)
        Me.rodapeTotalGeralSemDesconto.Text = "0"
        '
        'ToolStripStatusLabel36
        '
        Me.ToolStripStatusLabel36.Name = "ToolStripStatusLabel36"
        Me.ToolStripStatusLabel36.Size = New System.Drawing.Size(43, 20)
        Me.ToolStripStatusLabel36.Text = "Des. C:"
        '
        'rodapeTotalGeralDescontoComercial
        '
        Me.rodapeTotalGeralDescontoComercial.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDescontoComercial.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralDescontoComercial.Name = "rodapeTotalGeralDescontoComercial"
        Me.rodapeTotalGeralDescontoComercial.Size = New System.Drawing.Size(14, 20)
        Me.rodapeTotalGeralDescontoComercial.Text = "0"
        '
        'ToolStripStatusLabel58
        '
        Me.ToolStripStatusLabel58.Name = "ToolStripStatusLabel58"
        Me.ToolStripStatusLabel58.Size = New System.Drawing.Size(134, 20)
        Me.ToolStripStatusLabel58.Text = "Déb/Créd(P.TB-Des. C): "
        '
        'rodapeTotalGeralDebitoOuCredito
        '
        Me.rodapeTotalGeralDebitoOuCredito.BackColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralDebitoOuCredito.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDebitoOuCredito.ForeColor = System.Drawing.Color.White
        Me.rodapeTotalGeralDebitoOuCredito.Name = "rodapeTotalGeralDebitoOuCredito"
        Me.rodapeTotalGeralDebitoOuCredito.Size = New System.Drawing.Size(14, 20)
        Me.rodapeTotalGeralDebitoOuCredito.Text = "0"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(67, 20)
        Me.ToolStripStatusLabel1.Text = "Incidência: "
        '
        'rodapeTotalGeralTributavel
        '
        Me.rodapeTotalGeralTributavel.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralTributavel.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralTributavel.Name = "rodapeTotalGeralTributavel"
        Me.rodapeTotalGeralTributavel.Size = New System.Drawing.Size(14, 20)
        Me.rodapeTotalGeralTributavel.Text = "0"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(28, 20)
        Me.ToolStripStatusLabel10.Text = "IVA:"
        '
        'rodapeTotalGeralIva
        '
        Me.rodapeTotalGeralIva.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralIva.Name = "rodapeTotalGeralIva"
        Me.rodapeTotalGeralIva.Size = New System.Drawing.Size(14, 20)
        Me.rodapeTotalGeralIva.Text = "0"
        '
        'ToolStripStatusLabel48
        '
        Me.ToolStripStatusLabel48.Name = "ToolStripStatusLabel48"
        Me.ToolStripStatusLabel48.Size = New System.Drawing.Size(59, 20)
        Me.ToolStripStatusLabel48.Text = "PT c/ IVA:"
        '
        'rodapeTotalGeralComImposto
        '
        Me.rodapeTotalGeralComImposto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralComImposto.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalGeralComImposto.Name = "rodapeTotalGeralComImposto"
        Me.rodapeTotalGeralComImposto.Size = New System.Drawing.Size(14, 20)
        Me.rodapeTotalGeralComImposto.Text = "0"
        '
        'ToolStripStatusLabel50
        '
        Me.ToolStripStatusLabel50.Name = "ToolStripStatusLabel50"
        Me.ToolStripStatusLabel50.Size = New System.Drawing.Size(57, 20)
        Me.ToolStripStatusLabel50.Text = "Desc. Fin:"
        '
        'rodapeTotalGeralDescontoFinanceiro
        '
        Me.rodapeTotalGeralDescontoFinanceiro.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDescontoFinanceiro.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralDescontoFinanceiro.Name = "rodapeTotalGeralDescontoFinanceiro"
        Me.rodapeTotalGeralDescontoFinanceiro.Size = New System.Drawing.Size(14, 20)
        Me.rodapeTotalGeralDescontoFinanceiro.Text = "0"
        '
        'ToolStripStatusLabel59
        '
        Me.ToolStripStatusLabel59.Name = "ToolStripStatusLabel59"
        Me.ToolStripStatusLabel59.Size = New System.Drawing.Size(111, 20)
        Me.ToolStripStatusLabel59.Text = "P.T + IVA-Desc. Fin:"
        '
        'rodapeTotalGeralComDescontoFinanceiro
        '
        Me.rodapeTotalGeralComDescontoFinanceiro.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralComDescontoFinanceiro.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralComDescontoFinanceiro.Name = "rodapeTotalGeralComDescontoFinanceiro"
        Me.rodapeTotalGeralComDescontoFinanceiro.Size = New System.Drawing.Size(14, 20)
        Me.rodapeTotalGeralComDescontoFinanceiro.Text = "0"
        '
        'ToolStripStatusLabel60
        '
        Me.ToolStripStatusLabel60.Name = "ToolStripStatusLabel60"
        Me.ToolStripStatusLabel60.Size = New System.Drawing.Size(57, 20)
        Me.ToolStripStatusLabel60.Text = "Dianteira:"
        '
        'rodapeValorAdiantado
        '
        Me.rodapeValorAdiantado.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorAdiantado.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorAdiantado.Name = "rodapeValorAdiantado"
        Me.rodapeValorAdiantado.Size = New System.Drawing.Size(14, 20)
        Me.rodapeValorAdiantado.Text = "0"
        '
        'ToolStripStatusLabel22
        '
        Me.ToolStripStatusLabel22.Name = "ToolStripStatusLabel22"
        Me.ToolStripStatusLabel22.Size = New System.Drawing.Size(51, 20)
        Me.ToolStripStatusLabel22.Text = "À pagar:"
        '
        'rodapeTotalGeralaPagar
        '
        Me.rodapeTotalGeralaPagar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralaPagar.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralaPagar.Name = "rodapeTotalGeralaPagar"
        Me.rodapeTotalGeralaPagar.Size = New System.Drawing.Size(14, 20)
        Me.rodapeTotalGeralaPagar.Text = "0"
        '
        'ToolStripStatusLabel65
        '
        Me.ToolStripStatusLabel65.Name = "ToolStripStatusLabel65"
        Me.ToolStripStatusLabel65.Size = New System.Drawing.Size(76, 20)
        Me.ToolStripStatusLabel65.Text = "À pagar UDS:"
        '
        'rodapeTotalGeralaPagarUSD
        '
        Me.rodapeTotalGeralaPagarUSD.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralaPagarUSD.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralaPagarUSD.Name = "rodapeTotalGeralaPagarUSD"
        Me.rodapeTotalGeralaPagarUSD.Size = New System.Drawing.Size(14, 20)
        Me.rodapeTotalGeralaPagarUSD.Text = "0"
        '
        'ContentorPrincipalTopo
        '
        Me.ContentorPrincipalTopo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ContentorPrincipalTopo.Controls.Add(Me.ContentorProduto)
        Me.ContentorPrincipalTopo.Controls.Add(Me.PanelTopProdutoCombo)
        Me.ContentorPrincipalTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.ContentorPrincipalTopo.Location = New System.Drawing.Point(0, 0)
        Me.ContentorPrincipalTopo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorPrincipalTopo.Name = "ContentorPrincipalTopo"
        Me.ContentorPrincipalTopo.Size = New System.Drawing.Size(1440, 260)
        Me.ContentorPrincipalTopo.TabIndex = 3
        '
        'ContentorProduto
        '
        Me.ContentorProduto.BackColor = System.Drawing.Color.White
        Me.ContentorProduto.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.ContentorProduto.Controls.Add(Me.ContentorProdutoDetalhes)
        Me.ContentorProduto.Dock = System.Windows.Forms.DockStyle.Top
        Me.ContentorProduto.Location = New System.Drawing.Point(0, 144)
        Me.ContentorProduto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorProduto.Name = "ContentorProduto"
        Me.ContentorProduto.Size = New System.Drawing.Size(1440, 88)
        Me.ContentorProduto.TabIndex = 6
        '
        'ContentorProdutoDetalhes
        '
        Me.ContentorProdutoDetalhes.Controls.Add(Me.Panel4)
        Me.ContentorProdutoDetalhes.Controls.Add(Me.ContentorProdutoNomeEAlerta)
        Me.ContentorProdutoDetalhes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorProdutoDetalhes.Location = New System.Drawing.Point(0, 0)
        Me.ContentorProdutoDetalhes.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorProdutoDetalhes.Name = "ContentorProdutoDetalhes"
        Me.ContentorProdutoDetalhes.Size = New System.Drawing.Size(1436, 84)
        Me.ContentorProdutoDetalhes.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ContentorProdutoObservacao)
        Me.Panel4.Controls.Add(Me.ContentorProdutoEstoque)
        Me.Panel4.Controls.Add(Me.ContentorProdutoPreco)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 44)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1436, 40)
        Me.Panel4.TabIndex = 2
        '
        'ContentorProdutoObservacao
        '
        Me.ContentorProdutoObservacao.BackColor = System.Drawing.Color.Transparent
        Me.ContentorProdutoObservacao.Controls.Add(Me.textoAlertaStck)
        Me.ContentorProdutoObservacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorProdutoObservacao.Location = New System.Drawing.Point(299, 0)
        Me.ContentorProdutoObservacao.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorProdutoObservacao.Name = "ContentorProdutoObservacao"
        Me.ContentorProdutoObservacao.Size = New System.Drawing.Size(662, 40)
        Me.ContentorProdutoObservacao.TabIndex = 2
        '
        'textoAlertaStck
        '
        Me.textoAlertaStck.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoAlertaStck.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoAlertaStck.Location = New System.Drawing.Point(0, 0)
        Me.textoAlertaStck.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.textoAlertaStck.Name = "textoAlertaStck"
        Me.textoAlertaStck.Size = New System.Drawing.Size(662, 40)
        Me.textoAlertaStck.TabIndex = 3
        Me.textoAlertaStck.Text = "----"
        Me.textoAlertaStck.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContentorProdutoEstoque
        '
        Me.ContentorProdutoEstoque.BackColor = System.Drawing.Color.Transparent
        Me.ContentorProdutoEstoque.Controls.Add(Me.textoStockExistente)
        Me.ContentorProdutoEstoque.Dock = System.Windows.Forms.DockStyle.Right
        Me.ContentorProdutoEstoque.Location = New System.Drawing.Point(961, 0)
        Me.ContentorProdutoEstoque.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorProdutoEstoque.Name = "ContentorProdutoEstoque"
        Me.ContentorProdutoEstoque.Size = New System.Drawing.Size(475, 40)
        Me.ContentorProdutoEstoque.TabIndex = 1
        '
        'textoStockExistente
        '
        Me.textoStockExistente.BackColor = System.Drawing.Color.Transparent
        Me.textoStockExistente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoStockExistente.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoStockExistente.Location = New System.Drawing.Point(0, 0)
        Me.textoStockExistente.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.textoStockExistente.Name = "textoStockExistente"
        Me.textoStockExistente.Size = New System.Drawing.Size(475, 40)
        Me.textoStockExistente.TabIndex = 2
        Me.textoStockExistente.Text = "----"
        Me.textoStockExistente.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ContentorProdutoPreco
        '
        Me.ContentorProdutoPreco.BackColor = System.Drawing.Color.Transparent
        Me.ContentorProdutoPreco.Controls.Add(Me.textoPrecoUnitarioVisulizacao)
        Me.ContentorProdutoPreco.Dock = System.Windows.Forms.DockStyle.Left
        Me.ContentorProdutoPreco.Location = New System.Drawing.Point(0, 0)
        Me.ContentorProdutoPreco.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorProdutoPreco.Name = "ContentorProdutoPreco"
        Me.ContentorProdutoPreco.Size = New System.Drawing.Size(299, 40)
        Me.ContentorProdutoPreco.TabIndex = 0
        '
        'textoPrecoUnitarioVisulizacao
        '
        Me.textoPrecoUnitarioVisulizacao.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoPrecoUnitarioVisulizacao.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPrecoUnitarioVisulizacao.Location = New System.Drawing.Point(0, 0)
        Me.textoPrecoUnitarioVisulizacao.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.textoPrecoUnitarioVisulizacao.Name = "textoPrecoUnitarioVisulizacao"
        Me.textoPrecoUnitarioVisulizacao.Size = New System.Drawing.Size(299, 40)
        Me.textoPrecoUnitarioVisulizacao.TabIndex = 1
        Me.textoPrecoUnitarioVisulizacao.Text = "----"
        Me.textoPrecoUnitarioVisulizacao.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContentorProdutoNomeEAlerta
        '
        Me.ContentorProdutoNomeEAlerta.BackColor = System.Drawing.Color.Transparent
        Me.ContentorProdutoNomeEAlerta.Controls.Add(Me.ContentorProdutoNome)
        Me.ContentorProdutoNomeEAlerta.Controls.Add(Me.ContentorProdutoAlerta)
        Me.ContentorProdutoNomeEAlerta.Dock = System.Windows.Forms.DockStyle.Top
        Me.ContentorProdutoNomeEAlerta.Location = New System.Drawing.Point(0, 0)
        Me.ContentorProdutoNomeEAlerta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorProdutoNomeEAlerta.Name = "ContentorProdutoNomeEAlerta"
        Me.ContentorProdutoNomeEAlerta.Size = New System.Drawing.Size(1436, 44)
        Me.ContentorProdutoNomeEAlerta.TabIndex = 1
        '
        'ContentorProdutoNome
        '
        Me.ContentorProdutoNome.BackColor = System.Drawing.Color.Transparent
        Me.ContentorProdutoNome.Controls.Add(Me.textoDescricaoProduto)
        Me.ContentorProdutoNome.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ContentorProdutoNome.Location = New System.Drawing.Point(0, 0)
        Me.ContentorProdutoNome.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorProdutoNome.Name = "ContentorProdutoNome"
        Me.ContentorProdutoNome.Size = New System.Drawing.Size(1373, 44)
        Me.ContentorProdutoNome.TabIndex = 2
        '
        'textoDescricaoProduto
        '
        Me.textoDescricaoProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoDescricaoProduto.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDescricaoProduto.Location = New System.Drawing.Point(0, 0)
        Me.textoDescricaoProduto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.textoDescricaoProduto.Name = "textoDescricaoProduto"
        Me.textoDescricaoProduto.Size = New System.Drawing.Size(1373, 44)
        Me.textoDescricaoProduto.TabIndex = 0
        Me.textoDescricaoProduto.Text = "Nenhum produto seleccionado"
        Me.textoDescricaoProduto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ContentorProdutoAlerta
        '
        Me.ContentorProdutoAlerta.BackColor = System.Drawing.Color.Transparent
        Me.ContentorProdutoAlerta.Controls.Add(Me.indicadorMinimo)
        Me.ContentorProdutoAlerta.Dock = System.Windows.Forms.DockStyle.Right
        Me.ContentorProdutoAlerta.Location = New System.Drawing.Point(1373, 0)
        Me.ContentorProdutoAlerta.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorProdutoAlerta.Name = "ContentorProdutoAlerta"
        Me.ContentorProdutoAlerta.Size = New System.Drawing.Size(63, 44)
        Me.ContentorProdutoAlerta.TabIndex = 1
        '
        'indicadorMinimo
        '
        Me.indicadorMinimo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.indicadorMinimo.Image = CType(resources.GetObject("indicadorMinimo.Image"), System.Drawing.Image)
        Me.indicadorMinimo.Location = New System.Drawing.Point(0, 0)
        Me.indicadorMinimo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.indicadorMinimo.Name = "indicadorMinimo"
        Me.indicadorMinimo.Size = New System.Drawing.Size(63, 44)
        Me.indicadorMinimo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.indicadorMinimo.TabIndex = 0
        Me.indicadorMinimo.TabStop = False
        '
        'PanelTopProdutoCombo
        '
        Me.PanelTopProdutoCombo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.PanelTopProdutoCombo.Controls.Add(Me.panelTopoNomeCliente)
        Me.PanelTopProdutoCombo.Controls.Add(Me.panelTopoComboProdutoReal)
        Me.PanelTopProdutoCombo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelTopProdutoCombo.Location = New System.Drawing.Point(0, 0)
        Me.PanelTopProdutoCombo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelTopProdutoCombo.Name = "PanelTopProdutoCombo"
        Me.PanelTopProdutoCombo.Size = New System.Drawing.Size(1440, 144)
        Me.PanelTopProdutoCombo.TabIndex = 5
        '
        'panelTopoNomeCliente
        '
        Me.panelTopoNomeCliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.panelTopoNomeCliente.Controls.Add(Me.panelTopoClienteNome2)
        Me.panelTopoNomeCliente.Controls.Add(Me.panelTopoClienteNome1)
        Me.panelTopoNomeCliente.Controls.Add(Me.panelTopoClienteOpcoes)
        Me.panelTopoNomeCliente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelTopoNomeCliente.Location = New System.Drawing.Point(0, 0)
        Me.panelTopoNomeCliente.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panelTopoNomeCliente.Name = "panelTopoNomeCliente"
        Me.panelTopoNomeCliente.Size = New System.Drawing.Size(1440, 47)
        Me.panelTopoNomeCliente.TabIndex = 1
        '
        'panelTopoClienteNome2
        '
        Me.panelTopoClienteNome2.Controls.Add(Me.rodapeApelido2)
        Me.panelTopoClienteNome2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panelTopoClienteNome2.Location = New System.Drawing.Point(101, 0)
        Me.panelTopoClienteNome2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panelTopoClienteNome2.Name = "panelTopoClienteNome2"
        Me.panelTopoClienteNome2.Size = New System.Drawing.Size(1199, 47)
        Me.panelTopoClienteNome2.TabIndex = 2
        '
        'rodapeApelido2
        '
        Me.rodapeApelido2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rodapeApelido2.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeApelido2.Location = New System.Drawing.Point(0, 0)
        Me.rodapeApelido2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.rodapeApelido2.Name = "rodapeApelido2"
        Me.rodapeApelido2.Size = New System.Drawing.Size(1199, 47)
        Me.rodapeApelido2.TabIndex = 3
        Me.rodapeApelido2.Text = "MODALIDADES DE PAGAMENTO"
        Me.rodapeApelido2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelTopoClienteNome1
        '
        Me.panelTopoClienteNome1.Controls.Add(Me.Label9)
        Me.panelTopoClienteNome1.Dock = System.Windows.Forms.DockStyle.Left
        Me.panelTopoClienteNome1.Location = New System.Drawing.Point(0, 0)
        Me.panelTopoClienteNome1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panelTopoClienteNome1.Name = "panelTopoClienteNome1"
        Me.panelTopoClienteNome1.Size = New System.Drawing.Size(101, 47)
        Me.panelTopoClienteNome1.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label9.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 0)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 47)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "CLIENTE:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelTopoClienteOpcoes
        '
        Me.panelTopoClienteOpcoes.Controls.Add(Me.botaoAdicionar)
        Me.panelTopoClienteOpcoes.Dock = System.Windows.Forms.DockStyle.Right
        Me.panelTopoClienteOpcoes.Location = New System.Drawing.Point(1300, 0)
        Me.panelTopoClienteOpcoes.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panelTopoClienteOpcoes.Name = "panelTopoClienteOpcoes"
        Me.panelTopoClienteOpcoes.Size = New System.Drawing.Size(140, 47)
        Me.panelTopoClienteOpcoes.TabIndex = 0
        '
        'botaoAdicionar
        '
        Me.botaoAdicionar.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAdicionar.Dock = System.Windows.Forms.DockStyle.Left
        Me.botaoAdicionar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAdicionar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAdicionar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAdicionar.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAdicionar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAdicionar.Image = CType(resources.GetObject("botaoAdicionar.Image"), System.Drawing.Image)
        Me.botaoAdicionar.Location = New System.Drawing.Point(0, 0)
        Me.botaoAdicionar.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoAdicionar.Name = "botaoAdicionar"
        Me.botaoAdicionar.Size = New System.Drawing.Size(129, 47)
        Me.botaoAdicionar.TabIndex = 116
        Me.botaoAdicionar.Text = "Buscar"
        Me.botaoAdicionar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAdicionar.UseVisualStyleBackColor = True
        '
        'panelTopoComboProdutoReal
        '
        Me.panelTopoComboProdutoReal.Controls.Add(Me.Panel5)
        Me.panelTopoComboProdutoReal.Controls.Add(Me.PanelTopoProdutoPesquisa)
        Me.panelTopoComboProdutoReal.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.panelTopoComboProdutoReal.Location = New System.Drawing.Point(0, 47)
        Me.panelTopoComboProdutoReal.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.panelTopoComboProdutoReal.Name = "panelTopoComboProdutoReal"
        Me.panelTopoComboProdutoReal.Size = New System.Drawing.Size(1440, 97)
        Me.panelTopoComboProdutoReal.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.TabControl3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1173, 97)
        Me.Panel5.TabIndex = 9
        '
        'TabControl3
        '
        Me.TabControl3.Controls.Add(Me.TabPage1)
        Me.TabControl3.Controls.Add(Me.TabPage2)
        Me.TabControl3.Controls.Add(Me.TabPage3)
        Me.TabControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl3.Location = New System.Drawing.Point(0, 0)
        Me.TabControl3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(1173, 97)
        Me.TabControl3.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.legendaModoVendaPadrao)
        Me.TabPage1.Controls.Add(Me.comboProduto)
        Me.TabPage1.ImageIndex = 1
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage1.Size = New System.Drawing.Size(1165, 68)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "SELECCIONE O PRODUTO"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'legendaModoVendaPadrao
        '
        Me.legendaModoVendaPadrao.AutoSize = True
        Me.legendaModoVendaPadrao.BackColor = System.Drawing.Color.Red
        Me.legendaModoVendaPadrao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaModoVendaPadrao.ForeColor = System.Drawing.Color.White
        Me.legendaModoVendaPadrao.Location = New System.Drawing.Point(217, 44)
        Me.legendaModoVendaPadrao.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaModoVendaPadrao.Name = "legendaModoVendaPadrao"
        Me.legendaModoVendaPadrao.Size = New System.Drawing.Size(414, 18)
        Me.legendaModoVendaPadrao.TabIndex = 2
        Me.legendaModoVendaPadrao.Text = "Estamos em modo de REGISTO DE VENDA PADRÃO"
        Me.legendaModoVendaPadrao.Visible = False
        '
        'comboProduto
        '
        Me.comboProduto.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comboProduto.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comboProduto.BackColor = System.Drawing.SystemColors.Info
        Me.comboProduto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboProduto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboProduto.FormattingEnabled = True
        Me.comboProduto.Location = New System.Drawing.Point(4, 4)
        Me.comboProduto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.comboProduto.Name = "comboProduto"
        Me.comboProduto.Size = New System.Drawing.Size(1157, 29)
        Me.comboProduto.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.TextBox8)
        Me.TabPage2.ImageIndex = 0
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage2.Size = New System.Drawing.Size(1165, 68)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "LEIA O CÓDIGO DE BARRAS"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(723, 7)
        Me.TextBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(48, 30)
        Me.TextBox2.TabIndex = 11
        Me.TextBox2.Text = "1"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(649, 7)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 32)
        Me.Label12.TabIndex = 10
        Me.Label12.Text = "QTD:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox8
        '
        Me.TextBox8.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(8, 4)
        Me.TextBox8.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(632, 37)
        Me.TextBox8.TabIndex = 9
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.textoPesquisaPorCodigo)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabPage3.Size = New System.Drawing.Size(1165, 68)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "PESQUISAR POR CÔDIGO"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'textoPesquisaPorCodigo
        '
        Me.textoPesquisaPorCodigo.BackColor = System.Drawing.SystemColors.Info
        Me.textoPesquisaPorCodigo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.textoPesquisaPorCodigo.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoPesquisaPorCodigo.Location = New System.Drawing.Point(4, 4)
        Me.textoPesquisaPorCodigo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoPesquisaPorCodigo.Name = "textoPesquisaPorCodigo"
        Me.textoPesquisaPorCodigo.Size = New System.Drawing.Size(1157, 40)
        Me.textoPesquisaPorCodigo.TabIndex = 1
        '
        'PanelTopoProdutoPesquisa
        '
        Me.PanelTopoProdutoPesquisa.BackColor = System.Drawing.Color.Transparent
        Me.PanelTopoProdutoPesquisa.Controls.Add(Me.botaoAddProduto)
        Me.PanelTopoProdutoPesquisa.Controls.Add(Me.TextBox1)
        Me.PanelTopoProdutoPesquisa.Controls.Add(Me.Label10)
        Me.PanelTopoProdutoPesquisa.Dock = System.Windows.Forms.DockStyle.Right
        Me.PanelTopoProdutoPesquisa.Location = New System.Drawing.Point(1173, 0)
        Me.PanelTopoProdutoPesquisa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelTopoProdutoPesquisa.Name = "PanelTopoProdutoPesquisa"
        Me.PanelTopoProdutoPesquisa.Size = New System.Drawing.Size(267, 97)
        Me.PanelTopoProdutoPesquisa.TabIndex = 8
        '
        'botaoAddProduto
        '
        Me.botaoAddProduto.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAddProduto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAddProduto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAddProduto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAddProduto.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAddProduto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoAddProduto.Image = CType(resources.GetObject("botaoAddProduto.Image"), System.Drawing.Image)
        Me.botaoAddProduto.Location = New System.Drawing.Point(92, 27)
        Me.botaoAddProduto.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoAddProduto.Name = "botaoAddProduto"
        Me.botaoAddProduto.Size = New System.Drawing.Size(85, 43)
        Me.botaoAddProduto.TabIndex = 113
        Me.botaoAddProduto.Text = "ADD"
        Me.botaoAddProduto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAddProduto.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAddProduto.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(9, 37)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TextBox1.Maximum = New Decimal(New Integer() {5000, 0, 0, 0})
        Me.TextBox1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(75, 32)
        Me.TextBox1.TabIndex = 11
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(5, 4)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 25)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "QUANT."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContentorPrincipalPrecosTotais
        '
        Me.ContentorPrincipalPrecosTotais.BackColor = System.Drawing.Color.Transparent
        Me.ContentorPrincipalPrecosTotais.Controls.Add(Me.Panel1)
        Me.ContentorPrincipalPrecosTotais.Controls.Add(Me.Panel6)
        Me.ContentorPrincipalPrecosTotais.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ContentorPrincipalPrecosTotais.Location = New System.Drawing.Point(0, 866)
        Me.ContentorPrincipalPrecosTotais.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorPrincipalPrecosTotais.Name = "ContentorPrincipalPrecosTotais"
        Me.ContentorPrincipalPrecosTotais.Size = New System.Drawing.Size(1440, 46)
        Me.ContentorPrincipalPrecosTotais.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.selectorEntregaAoDomicilio)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.textoDataEnvioDaMercadoria)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(900, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(540, 46)
        Me.Panel1.TabIndex = 258
        '
        'selectorEntregaAoDomicilio
        '
        Me.selectorEntregaAoDomicilio.AutoSize = True
        Me.selectorEntregaAoDomicilio.Enabled = False
        Me.selectorEntregaAoDomicilio.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorEntregaAoDomicilio.Location = New System.Drawing.Point(376, 14)
        Me.selectorEntregaAoDomicilio.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.selectorEntregaAoDomicilio.Name = "selectorEntregaAoDomicilio"
        Me.selectorEntregaAoDomicilio.Size = New System.Drawing.Size(153, 21)
        Me.selectorEntregaAoDomicilio.TabIndex = 255
        Me.selectorEntregaAoDomicilio.Text = "Entrega ao domicílio"
        Me.selectorEntregaAoDomicilio.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(11, 7)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(152, 28)
        Me.Label5.TabIndex = 256
        Me.Label5.Text = "Data de entrega:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoDataEnvioDaMercadoria
        '
        Me.textoDataEnvioDaMercadoria.CalendarFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEnvioDaMercadoria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEnvioDaMercadoria.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataEnvioDaMercadoria.Location = New System.Drawing.Point(171, 7)
        Me.textoDataEnvioDaMercadoria.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoDataEnvioDaMercadoria.Name = "textoDataEnvioDaMercadoria"
        Me.textoDataEnvioDaMercadoria.Size = New System.Drawing.Size(159, 27)
        Me.textoDataEnvioDaMercadoria.TabIndex = 257
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.StatusStrip3)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(192, 46)
        Me.Panel6.TabIndex = 2
        '
        'StatusStrip3
        '
        Me.StatusStrip3.BackColor = System.Drawing.Color.White
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripDropDownButton1})
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 16)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Padding = New System.Windows.Forms.Padding(1, 0, 19, 0)
        Me.StatusStrip3.Size = New System.Drawing.Size(192, 30)
        Me.StatusStrip3.TabIndex = 259
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.botaoCambiarEndereco, Me.botaoDescontoGlobal, Me.botaoPausarEmissao, Me.AdicionarComentárioNaFacturaToolStripMenuItem})
        Me.ToolStripDropDownButton1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(114, 28)
        Me.ToolStripDropDownButton1.Text = "Opções"
        '
        'botaoCambiarEndereco
        '
        Me.botaoCambiarEndereco.BackColor = System.Drawing.Color.White
        Me.botaoCambiarEndereco.Image = CType(resources.GetObject("botaoCambiarEndereco.Image"), System.Drawing.Image)
        Me.botaoCambiarEndereco.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoCambiarEndereco.Name = "botaoCambiarEndereco"
        Me.botaoCambiarEndereco.Size = New System.Drawing.Size(363, 30)
        Me.botaoCambiarEndereco.Text = "Editar endereço de descarga"
        '
        'botaoDescontoGlobal
        '
        Me.botaoDescontoGlobal.BackColor = System.Drawing.Color.White
        Me.botaoDescontoGlobal.Image = CType(resources.GetObject("botaoDescontoGlobal.Image"), System.Drawing.Image)
        Me.botaoDescontoGlobal.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoDescontoGlobal.Name = "botaoDescontoGlobal"
        Me.botaoDescontoGlobal.Size = New System.Drawing.Size(363, 30)
        Me.botaoDescontoGlobal.Text = "Adicionar desconto financeiro"
        '
        'botaoPausarEmissao
        '
        Me.botaoPausarEmissao.Name = "botaoPausarEmissao"
        Me.botaoPausarEmissao.Size = New System.Drawing.Size(363, 30)
        Me.botaoPausarEmissao.Text = "Pausar a emissão do documento"
        '
        'AdicionarComentárioNaFacturaToolStripMenuItem
        '
        Me.AdicionarComentárioNaFacturaToolStripMenuItem.Name = "AdicionarComentárioNaFacturaToolStripMenuItem"
        Me.AdicionarComentárioNaFacturaToolStripMenuItem.Size = New System.Drawing.Size(363, 30)
        Me.AdicionarComentárioNaFacturaToolStripMenuItem.Text = "Adicionar comentário na factura"
        '
        'ContentorEsquerda
        '
        Me.ContentorEsquerda.BackColor = System.Drawing.Color.Transparent
        Me.ContentorEsquerda.Controls.Add(Me.PanelEsquerdaCentral)
        Me.ContentorEsquerda.Controls.Add(Me.ContentorEsquerdaGeral)
        Me.ContentorEsquerda.Controls.Add(Me.ContentorEsquerdaTopo)
        Me.ContentorEsquerda.Dock = System.Windows.Forms.DockStyle.Left
        Me.ContentorEsquerda.Location = New System.Drawing.Point(0, 0)
        Me.ContentorEsquerda.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorEsquerda.Name = "ContentorEsquerda"
        Me.ContentorEsquerda.Size = New System.Drawing.Size(297, 912)
        Me.ContentorEsquerda.TabIndex = 0
        '
        'PanelEsquerdaCentral
        '
        Me.PanelEsquerdaCentral.BackColor = System.Drawing.Color.White
        Me.PanelEsquerdaCentral.Controls.Add(Me.PanelEsquerdaPrazo)
        Me.PanelEsquerdaCentral.Controls.Add(Me.PanelMultiplosPagamentos)
        Me.PanelEsquerdaCentral.Controls.Add(Me.PanelEsquerdaCaixa)
        Me.PanelEsquerdaCentral.Controls.Add(Me.PanelEsquerdaPagamentoeMoedas)
        Me.PanelEsquerdaCentral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEsquerdaCentral.Location = New System.Drawing.Point(0, 75)
        Me.PanelEsquerdaCentral.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelEsquerdaCentral.Name = "PanelEsquerdaCentral"
        Me.PanelEsquerdaCentral.Size = New System.Drawing.Size(297, 533)
        Me.PanelEsquerdaCentral.TabIndex = 2
        '
        'PanelEsquerdaPrazo
        '
        Me.PanelEsquerdaPrazo.BackColor = System.Drawing.Color.Transparent
        Me.PanelEsquerdaPrazo.Controls.Add(Me.legendaValidaPagamento)
        Me.PanelEsquerdaPrazo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEsquerdaPrazo.Location = New System.Drawing.Point(0, 301)
        Me.PanelEsquerdaPrazo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelEsquerdaPrazo.Name = "PanelEsquerdaPrazo"
        Me.PanelEsquerdaPrazo.Size = New System.Drawing.Size(297, 28)
        Me.PanelEsquerdaPrazo.TabIndex = 5
        '
        'legendaValidaPagamento
        '
        Me.legendaValidaPagamento.BackColor = System.Drawing.Color.LightGray
        Me.legendaValidaPagamento.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaValidaPagamento.Font = New System.Drawing.Font("Times New Roman", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaValidaPagamento.ForeColor = System.Drawing.Color.Red
        Me.legendaValidaPagamento.Location = New System.Drawing.Point(0, 0)
        Me.legendaValidaPagamento.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaValidaPagamento.Name = "legendaValidaPagamento"
        Me.legendaValidaPagamento.Size = New System.Drawing.Size(297, 28)
        Me.legendaValidaPagamento.TabIndex = 5
        Me.legendaValidaPagamento.Text = "O Valor não está correcto. Por favor informe o valor correcto"
        Me.legendaValidaPagamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.legendaValidaPagamento.Visible = False
        '
        'PanelMultiplosPagamentos
        '
        Me.PanelMultiplosPagamentos.BackColor = System.Drawing.Color.White
        Me.PanelMultiplosPagamentos.Controls.Add(Me.TabelaPagamentos2)
        Me.PanelMultiplosPagamentos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMultiplosPagamentos.Location = New System.Drawing.Point(0, 177)
        Me.PanelMultiplosPagamentos.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelMultiplosPagamentos.Name = "PanelMultiplosPagamentos"
        Me.PanelMultiplosPagamentos.Size = New System.Drawing.Size(297, 124)
        Me.PanelMultiplosPagamentos.TabIndex = 4
        '
        'TabelaPagamentos2
        '
        Me.TabelaPagamentos2.AllowUserToAddRows = False
        Me.TabelaPagamentos2.AllowUserToDeleteRows = False
        DataGridViewCellStyle115.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabelaPagamentos2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle115
        Me.TabelaPagamentos2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.TabelaPagamentos2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TabelaPagamentos2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle116.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle116.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle116.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle116.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle116.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle116.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle116.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaPagamentos2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle116
        Me.TabelaPagamentos2.ColumnHeadersHeight = 16
        Me.TabelaPagamentos2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        DataGridViewCellStyle117.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle117.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle117.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle117.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle117.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle117.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TabelaPagamentos2.DefaultCellStyle = DataGridViewCellStyle117
        Me.TabelaPagamentos2.DoubleBuffered = True
        Me.TabelaPagamentos2.EnableHeadersVisualStyles = False
        Me.TabelaPagamentos2.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.TabelaPagamentos2.HeaderForeColor = System.Drawing.Color.White
        Me.TabelaPagamentos2.Location = New System.Drawing.Point(5, 25)
        Me.TabelaPagamentos2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.TabelaPagamentos2.Name = "TabelaPagamentos2"
        Me.TabelaPagamentos2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle118.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle118.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle118.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle118.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle118.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle118.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaPagamentos2.RowHeadersDefaultCellStyle = DataGridViewCellStyle118
        Me.TabelaPagamentos2.RowHeadersVisible = False
        DataGridViewCellStyle119.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabelaPagamentos2.RowsDefaultCellStyle = DataGridViewCellStyle119
        Me.TabelaPagamentos2.RowTemplate.Height = 24
        Me.TabelaPagamentos2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.TabelaPagamentos2.Size = New System.Drawing.Size(276, 53)
        Me.TabelaPagamentos2.TabIndex = 113
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle120.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle120
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "DESIGNAÇÃO"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 130
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "VALOR"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Width = 70
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle121.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle121
        Me.DataGridViewTextBoxColumn4.HeaderText = "CONTA"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'PanelEsquerdaCaixa
        '
        Me.PanelEsquerdaCaixa.BackColor = System.Drawing.Color.Transparent
        Me.PanelEsquerdaCaixa.Controls.Add(Me.ValidacaoValorCaixa)
        Me.PanelEsquerdaCaixa.Controls.Add(Me.textoValorCaixa)
        Me.PanelEsquerdaCaixa.Controls.Add(Me.Label17)
        Me.PanelEsquerdaCaixa.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEsquerdaCaixa.Location = New System.Drawing.Point(0, 76)
        Me.PanelEsquerdaCaixa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelEsquerdaCaixa.Name = "PanelEsquerdaCaixa"
        Me.PanelEsquerdaCaixa.Size = New System.Drawing.Size(297, 101)
        Me.PanelEsquerdaCaixa.TabIndex = 3
        '
        'ValidacaoValorCaixa
        '
        Me.ValidacaoValorCaixa.BackColor = System.Drawing.Color.Transparent
        Me.ValidacaoValorCaixa.Dock = System.Windows.Forms.DockStyle.Top
        Me.ValidacaoValorCaixa.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValidacaoValorCaixa.ForeColor = System.Drawing.Color.Red
        Me.ValidacaoValorCaixa.Location = New System.Drawing.Point(0, 55)
        Me.ValidacaoValorCaixa.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ValidacaoValorCaixa.Name = "ValidacaoValorCaixa"
        Me.ValidacaoValorCaixa.Size = New System.Drawing.Size(297, 17)
        Me.ValidacaoValorCaixa.TabIndex = 10
        Me.ValidacaoValorCaixa.Text = "Validação do valor da caixa"
        Me.ValidacaoValorCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ValidacaoValorCaixa.Visible = False
        '
        'textoValorCaixa
        '
        Me.textoValorCaixa.BackColor = System.Drawing.SystemColors.Info
        Me.textoValorCaixa.Dock = System.Windows.Forms.DockStyle.Top
        Me.textoValorCaixa.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorCaixa.Location = New System.Drawing.Point(0, 28)
        Me.textoValorCaixa.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.textoValorCaixa.Name = "textoValorCaixa"
        Me.textoValorCaixa.Size = New System.Drawing.Size(297, 27)
        Me.textoValorCaixa.TabIndex = 9
        Me.textoValorCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.LightGray
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(297, 28)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Valor entregue: "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEsquerdaPagamentoeMoedas
        '
        Me.PanelEsquerdaPagamentoeMoedas.BackColor = System.Drawing.Color.Transparent
        Me.PanelEsquerdaPagamentoeMoedas.Controls.Add(Me.Label3)
        Me.PanelEsquerdaPagamentoeMoedas.Controls.Add(Me.comboMoeda)
        Me.PanelEsquerdaPagamentoeMoedas.Controls.Add(Me.ComboFormaDePagamento)
        Me.PanelEsquerdaPagamentoeMoedas.Controls.Add(Me.Label16)
        Me.PanelEsquerdaPagamentoeMoedas.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEsquerdaPagamentoeMoedas.Location = New System.Drawing.Point(0, 0)
        Me.PanelEsquerdaPagamentoeMoedas.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.PanelEsquerdaPagamentoeMoedas.Name = "PanelEsquerdaPagamentoeMoedas"
        Me.PanelEsquerdaPagamentoeMoedas.Size = New System.Drawing.Size(297, 76)
        Me.PanelEsquerdaPagamentoeMoedas.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightGray
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(205, 14)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(79, 18)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Moeda:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboMoeda
        '
        Me.comboMoeda.BackColor = System.Drawing.SystemColors.Info
        Me.comboMoeda.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMoeda.FormattingEnabled = True
        Me.comboMoeda.Location = New System.Drawing.Point(203, 38)
        Me.comboMoeda.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.comboMoeda.Name = "comboMoeda"
        Me.comboMoeda.Size = New System.Drawing.Size(77, 25)
        Me.comboMoeda.TabIndex = 10
        '
        'ComboFormaDePagamento
        '
        Me.ComboFormaDePagamento.BackColor = System.Drawing.SystemColors.Info
        Me.ComboFormaDePagamento.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboFormaDePagamento.FormattingEnabled = True
        Me.ComboFormaDePagamento.Location = New System.Drawing.Point(8, 36)
        Me.ComboFormaDePagamento.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ComboFormaDePagamento.Name = "ComboFormaDePagamento"
        Me.ComboFormaDePagamento.Size = New System.Drawing.Size(185, 27)
        Me.ComboFormaDePagamento.TabIndex = 7
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.LightGray
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(5, 14)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(189, 18)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "MODALIDADES DE PAGAMENTO"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContentorEsquerdaGeral
        '
        Me.ContentorEsquerdaGeral.BackColor = System.Drawing.Color.Transparent
        Me.ContentorEsquerdaGeral.Controls.Add(Me.legendaTroco)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.Label25)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.legendaPrecoFinal2)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.Label23)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.legendaAdiantamento)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.Label21)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.legendaDescontoGlobal)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.Label19)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.legendaIVA)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.Label2)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.legendaDesconto)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.Label13)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.legendaPrecoTotal)
        Me.ContentorEsquerdaGeral.Controls.Add(Me.Label14)
        Me.ContentorEsquerdaGeral.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ContentorEsquerdaGeral.Location = New System.Drawing.Point(0, 608)
        Me.ContentorEsquerdaGeral.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorEsquerdaGeral.Name = "ContentorEsquerdaGeral"
        Me.ContentorEsquerdaGeral.Size = New System.Drawing.Size(297, 304)
        Me.ContentorEsquerdaGeral.TabIndex = 1
        '
        'legendaTroco
        '
        Me.legendaTroco.BackColor = System.Drawing.Color.DimGray
        Me.legendaTroco.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaTroco.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTroco.ForeColor = System.Drawing.Color.White
        Me.legendaTroco.Location = New System.Drawing.Point(0, 260)
        Me.legendaTroco.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaTroco.Name = "legendaTroco"
        Me.legendaTroco.Size = New System.Drawing.Size(297, 34)
        Me.legendaTroco.TabIndex = 56
        Me.legendaTroco.Text = "TROCO"
        Me.legendaTroco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label25.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(0, 234)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(297, 26)
        Me.Label25.TabIndex = 55
        Me.Label25.Text = "TROCO"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoFinal2
        '
        Me.legendaPrecoFinal2.BackColor = System.Drawing.Color.DimGray
        Me.legendaPrecoFinal2.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaPrecoFinal2.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoFinal2.ForeColor = System.Drawing.Color.White
        Me.legendaPrecoFinal2.Location = New System.Drawing.Point(0, 193)
        Me.legendaPrecoFinal2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaPrecoFinal2.Name = "legendaPrecoFinal2"
        Me.legendaPrecoFinal2.Size = New System.Drawing.Size(297, 41)
        Me.legendaPrecoFinal2.TabIndex = 54
        Me.legendaPrecoFinal2.Text = "Preço final"
        Me.legendaPrecoFinal2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label23.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(0, 170)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(297, 23)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = "VALOR TOTAL À PAGAR"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaAdiantamento
        '
        Me.legendaAdiantamento.BackColor = System.Drawing.Color.White
        Me.legendaAdiantamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaAdiantamento.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaAdiantamento.ForeColor = System.Drawing.Color.Green
        Me.legendaAdiantamento.Location = New System.Drawing.Point(0, 153)
        Me.legendaAdiantamento.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaAdiantamento.Name = "legendaAdiantamento"
        Me.legendaAdiantamento.Size = New System.Drawing.Size(297, 17)
        Me.legendaAdiantamento.TabIndex = 52
        Me.legendaAdiantamento.Text = "Adiantamento"
        Me.legendaAdiantamento.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label21.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(0, 136)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(297, 17)
        Me.Label21.TabIndex = 51
        Me.Label21.Text = "Adiantamento"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaDescontoGlobal
        '
        Me.legendaDescontoGlobal.BackColor = System.Drawing.Color.White
        Me.legendaDescontoGlobal.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaDescontoGlobal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDescontoGlobal.ForeColor = System.Drawing.Color.Green
        Me.legendaDescontoGlobal.Location = New System.Drawing.Point(0, 119)
        Me.legendaDescontoGlobal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaDescontoGlobal.Name = "legendaDescontoGlobal"
        Me.legendaDescontoGlobal.Size = New System.Drawing.Size(297, 17)
        Me.legendaDescontoGlobal.TabIndex = 50
        Me.legendaDescontoGlobal.Text = "Preço final"
        Me.legendaDescontoGlobal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label19.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(0, 104)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(297, 15)
        Me.Label19.TabIndex = 49
        Me.Label19.Text = "Desconto Financeiro"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaIVA
        '
        Me.legendaIVA.BackColor = System.Drawing.Color.White
        Me.legendaIVA.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaIVA.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaIVA.ForeColor = System.Drawing.Color.Red
        Me.legendaIVA.Location = New System.Drawing.Point(0, 79)
        Me.legendaIVA.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaIVA.Name = "legendaIVA"
        Me.legendaIVA.Size = New System.Drawing.Size(297, 25)
        Me.legendaIVA.TabIndex = 17
        Me.legendaIVA.Text = "IVA"
        Me.legendaIVA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(0, 64)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(297, 15)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "IVA"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaDesconto
        '
        Me.legendaDesconto.BackColor = System.Drawing.Color.White
        Me.legendaDesconto.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaDesconto.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaDesconto.ForeColor = System.Drawing.Color.Green
        Me.legendaDesconto.Location = New System.Drawing.Point(0, 47)
        Me.legendaDesconto.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaDesconto.Name = "legendaDesconto"
        Me.legendaDesconto.Size = New System.Drawing.Size(297, 17)
        Me.legendaDesconto.TabIndex = 15
        Me.legendaDesconto.Text = "Desconto comercial"
        Me.legendaDesconto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(0, 32)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(297, 15)
        Me.Label13.TabIndex = 14
        Me.Label13.Text = "DESCONTO COMERCIAL"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'legendaPrecoTotal
        '
        Me.legendaPrecoTotal.BackColor = System.Drawing.Color.White
        Me.legendaPrecoTotal.Dock = System.Windows.Forms.DockStyle.Top
        Me.legendaPrecoTotal.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaPrecoTotal.ForeColor = System.Drawing.Color.Green
        Me.legendaPrecoTotal.Location = New System.Drawing.Point(0, 15)
        Me.legendaPrecoTotal.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.legendaPrecoTotal.Name = "legendaPrecoTotal"
        Me.legendaPrecoTotal.Size = New System.Drawing.Size(297, 17)
        Me.legendaPrecoTotal.TabIndex = 13
        Me.legendaPrecoTotal.Text = "total da venda"
        Me.legendaPrecoTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label14.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(0, 0)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(297, 15)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "VALOR TOTAL"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ContentorEsquerdaTopo
        '
        Me.ContentorEsquerdaTopo.BackColor = System.Drawing.Color.Transparent
        Me.ContentorEsquerdaTopo.Controls.Add(Me.botaoConfirmarSo)
        Me.ContentorEsquerdaTopo.Controls.Add(Me.botaoAnular)
        Me.ContentorEsquerdaTopo.Dock = System.Windows.Forms.DockStyle.Top
        Me.ContentorEsquerdaTopo.Location = New System.Drawing.Point(0, 0)
        Me.ContentorEsquerdaTopo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ContentorEsquerdaTopo.Name = "ContentorEsquerdaTopo"
        Me.ContentorEsquerdaTopo.Size = New System.Drawing.Size(297, 75)
        Me.ContentorEsquerdaTopo.TabIndex = 0
        '
        'botaoConfirmarSo
        '
        Me.botaoConfirmarSo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoConfirmarSo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoConfirmarSo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoConfirmarSo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoConfirmarSo.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoConfirmarSo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoConfirmarSo.Image = CType(resources.GetObject("botaoConfirmarSo.Image"), System.Drawing.Image)
        Me.botaoConfirmarSo.Location = New System.Drawing.Point(147, 15)
        Me.botaoConfirmarSo.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoConfirmarSo.Name = "botaoConfirmarSo"
        Me.botaoConfirmarSo.Size = New System.Drawing.Size(124, 32)
        Me.botaoConfirmarSo.TabIndex = 115
        Me.botaoConfirmarSo.Text = "Confirmar"
        Me.botaoConfirmarSo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoConfirmarSo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoConfirmarSo.UseVisualStyleBackColor = True
        '
        'botaoAnular
        '
        Me.botaoAnular.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoAnular.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoAnular.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoAnular.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoAnular.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAnular.ForeColor = System.Drawing.Color.Red
        Me.botaoAnular.Image = CType(resources.GetObject("botaoAnular.Image"), System.Drawing.Image)
        Me.botaoAnular.Location = New System.Drawing.Point(16, 15)
        Me.botaoAnular.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.botaoAnular.Name = "botaoAnular"
        Me.botaoAnular.Size = New System.Drawing.Size(119, 31)
        Me.botaoAnular.TabIndex = 114
        Me.botaoAnular.Text = "Cancelar"
        Me.botaoAnular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAnular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAnular.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "CodigoDeBarrasA24.png")
        Me.ImageList1.Images.SetKeyName(1, "SacolaA24.png")
        Me.ImageList1.Images.SetKeyName(2, "PessoaC128.png")
        Me.ImageList1.Images.SetKeyName(3, "PessoaA128.png")
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "DeleteA24.png")
        '
        'FrmQTelaDeVenda2021_FR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1737, 912)
        Me.ControlBox = False
        Me.Controls.Add(Me.ContentorGeral)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "FrmQTelaDeVenda2021_FR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nome do documento"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ContentorGeral.ResumeLayout(False)
        Me.ContentorPrincipal.ResumeLayout(False)
        Me.ContentorPrincipalPrincipal.ResumeLayout(False)
        Me.ContentorCexto.ResumeLayout(False)
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentorMeusRodape.ResumeLayout(False)
        Me.ContentorMeusRodape.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Rodape7.ResumeLayout(False)
        Me.Rodape7.PerformLayout()
        Me.Rodape6.ResumeLayout(False)
        Me.Rodape6.PerformLayout()
        Me.Rodape5.ResumeLayout(False)
        Me.Rodape5.PerformLayout()
        Me.Rodape4.ResumeLayout(False)
        Me.Rodape4.PerformLayout()
        Me.Rodape3.ResumeLayout(False)
        Me.Rodape3.PerformLayout()
        Me.Rodape2.ResumeLayout(False)
        Me.Rodape2.PerformLayout()
        Me.Rodape1.ResumeLayout(False)
        Me.Rodape1.PerformLayout()
        Me.ContentorPrincipalTopo.ResumeLayout(False)
        Me.ContentorProduto.ResumeLayout(False)
        Me.ContentorProdutoDetalhes.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ContentorProdutoObservacao.ResumeLayout(False)
        Me.ContentorProdutoEstoque.ResumeLayout(False)
        Me.ContentorProdutoPreco.ResumeLayout(False)
        Me.ContentorProdutoNomeEAlerta.ResumeLayout(False)
        Me.ContentorProdutoNome.ResumeLayout(False)
        Me.ContentorProdutoAlerta.ResumeLayout(False)
        CType(Me.indicadorMinimo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTopProdutoCombo.ResumeLayout(False)
        Me.panelTopoNomeCliente.ResumeLayout(False)
        Me.panelTopoClienteNome2.ResumeLayout(False)
        Me.panelTopoClienteNome1.ResumeLayout(False)
        Me.panelTopoClienteOpcoes.ResumeLayout(False)
        Me.panelTopoComboProdutoReal.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.PanelTopoProdutoPesquisa.ResumeLayout(False)
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentorPrincipalPrecosTotais.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        Me.ContentorEsquerda.ResumeLayout(False)
        Me.PanelEsquerdaCentral.ResumeLayout(False)
        Me.PanelEsquerdaPrazo.ResumeLayout(False)
        Me.PanelMultiplosPagamentos.ResumeLayout(False)
        CType(Me.TabelaPagamentos2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEsquerdaCaixa.ResumeLayout(False)
        Me.PanelEsquerdaCaixa.PerformLayout()
        Me.PanelEsquerdaPagamentoeMoedas.ResumeLayout(False)
        Me.ContentorEsquerdaGeral.ResumeLayout(False)
        Me.ContentorEsquerdaTopo.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
