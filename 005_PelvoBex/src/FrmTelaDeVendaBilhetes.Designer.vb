Partial Class FrmTelaDeVendaBilhetes
    Inherits System.Windows.Forms.Form

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTelaDeVendaBilhetes))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.menuOperacaoProduto = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExcluirEsteProdutoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.opcaoExcluirTodosProdutos = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecarregarTabelaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.botaoEditarProduto = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditarOPreçoDoServiçoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.contentorDireita = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.painelDoTroco = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.textoTroco = New System.Windows.Forms.Label()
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
        Me.legendaTotalMaoDeObra = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comboMoeda = New System.Windows.Forms.ComboBox()
        Me.ComboFormaDePagamento = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.botaoConfirmarSo = New System.Windows.Forms.Button()
        Me.botaoAnular = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.contentorDodosServicos = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rodape11 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel15 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMaDeObraTotalComIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel20 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoPreVendaImportada = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape9 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel67 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEnderecoLegivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape8 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel62 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeAcordosXML = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel64 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMoedaXML = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape7 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel51 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel52 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel23 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeContaFormaPagamento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel25 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoForma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape6 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel38 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel46 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoSerie = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel44 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTelefoneCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel43 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNIFCli = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel28 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.textoCodigoProduto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel91 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMultipagamento = New System.Windows.Forms.ToolStripStatusLabel()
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
        Me.ToolStripStatusLabel30 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel36 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNomeImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel39 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel40 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel47 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel48 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel49 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeApelido = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel50 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNumeroPrestacoes = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel53 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrazo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDataUltmoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel60 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel63 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeUnidade = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel65 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMoeda = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel66 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaCambio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel80 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralaPagar = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape10 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel68 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel69 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalDeItens = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel70 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralCMV = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel71 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralSemDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel72 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralDescontoComercial = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel73 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralDebitoOuCredito = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel74 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralTributavel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel75 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel76 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralComImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel77 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralDescontoFinanceiro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel78 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralComDescontoFinanceiro = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel79 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorAdiantado = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel81 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTotalGeralaPagarUSD = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorBanco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorPrazo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel24 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorEntregue = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeValorTroco = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstoqueMinimo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel22 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEstoqueDisponivel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel37 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoDaVendaAberta = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel42 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhVendaPadrao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMaoDeObraTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeIvaTotal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel19 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeNumeroDeVendas1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel29 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoViagem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel57 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoAssentoViagem = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Rodape0 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoFactura = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeEhProforma = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCaixa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCategoriaServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel55 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.comboTipoDocumento = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tabelaProdutos = New Bunifu.Framework.UI.BunifuCustomDataGrid()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rodapeMoradaDoClienteXML = New System.Windows.Forms.Label()
        Me.rodapeFormasDePagamento = New System.Windows.Forms.Label()
        Me.rodapeEnderecoDeDescargaXML = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.textoDataEnvioDaMercadoria = New System.Windows.Forms.DateTimePicker()
        Me.selectorEntregaAoDomicilio = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.selectorComBagagem = New System.Windows.Forms.CheckBox()
        Me.selectorComCriancao = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.textoTelefone = New System.Windows.Forms.TextBox()
        Me.textoBi = New System.Windows.Forms.TextBox()
        Me.botaoAddCliente = New System.Windows.Forms.PictureBox()
        Me.textoApelido2 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.comboAssento = New System.Windows.Forms.ComboBox()
        Me.rodape12 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel16 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoBruto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel17 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeDescontoUnitario = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel18 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoUnitarioComDesconto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel59 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeTaxaDoIVA = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel21 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapePrecoUnitarioComIva = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel26 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoServico = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel27 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoCategoriaImposto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel41 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeGarantia = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodape13 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel45 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel54 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel56 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel82 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel83 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel84 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel85 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel86 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel87 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel88 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel89 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeMotivoDeIsencao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel90 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rodapeCodigoMotivoDeIsencao = New System.Windows.Forms.ToolStripStatusLabel()
        Me.contentorDadosPessoais = New System.Windows.Forms.Panel()
        Me.legendaNomeServico = New System.Windows.Forms.Label()
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.selectorRetencao = New System.Windows.Forms.CheckBox()
        Me.menuOperacaoProduto.SuspendLayout()
        Me.contentorDireita.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.painelDoTroco.SuspendLayout()
        Me.PanelMultiplosPagamentos.SuspendLayout()
        CType(Me.TabelaPagamentos2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelEsquerdaCaixa.SuspendLayout()
        Me.PanelEsquerdaPagamentoeMoedas.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.contentorDodosServicos.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.rodape11.SuspendLayout()
        Me.rodape9.SuspendLayout()
        Me.rodape8.SuspendLayout()
        Me.Rodape7.SuspendLayout()
        Me.Rodape6.SuspendLayout()
        Me.Rodape5.SuspendLayout()
        Me.Rodape4.SuspendLayout()
        Me.Rodape3.SuspendLayout()
        Me.rodape10.SuspendLayout()
        Me.rodape2.SuspendLayout()
        Me.rodape1.SuspendLayout()
        Me.Rodape0.SuspendLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.botaoAddCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.rodape12.SuspendLayout()
        Me.rodape13.SuspendLayout()
        Me.contentorDadosPessoais.SuspendLayout()
        Me.SuspendLayout()
        '
        'menuOperacaoProduto
        '
        Me.menuOperacaoProduto.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.menuOperacaoProduto.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExcluirEsteProdutoToolStripMenuItem, Me.opcaoExcluirTodosProdutos, Me.RecarregarTabelaToolStripMenuItem, Me.botaoEditarProduto, Me.EditarOPreçoDoServiçoToolStripMenuItem})
        Me.menuOperacaoProduto.Name = "menuOperacaoProduto"
        Me.menuOperacaoProduto.Size = New System.Drawing.Size(282, 154)
        '
        'ExcluirEsteProdutoToolStripMenuItem
        '
        Me.ExcluirEsteProdutoToolStripMenuItem.Image = CType(resources.GetObject("ExcluirEsteProdutoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExcluirEsteProdutoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ExcluirEsteProdutoToolStripMenuItem.Name = "ExcluirEsteProdutoToolStripMenuItem"
        Me.ExcluirEsteProdutoToolStripMenuItem.Size = New System.Drawing.Size(281, 30)
        Me.ExcluirEsteProdutoToolStripMenuItem.Text = "Excluir este Serviços"
        '
        'opcaoExcluirTodosProdutos
        '
        Me.opcaoExcluirTodosProdutos.Image = CType(resources.GetObject("opcaoExcluirTodosProdutos.Image"), System.Drawing.Image)
        Me.opcaoExcluirTodosProdutos.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.opcaoExcluirTodosProdutos.Name = "opcaoExcluirTodosProdutos"
        Me.opcaoExcluirTodosProdutos.Size = New System.Drawing.Size(281, 30)
        Me.opcaoExcluirTodosProdutos.Text = "Excluir todos Serviços"
        '
        'RecarregarTabelaToolStripMenuItem
        '
        Me.RecarregarTabelaToolStripMenuItem.Image = CType(resources.GetObject("RecarregarTabelaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RecarregarTabelaToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.RecarregarTabelaToolStripMenuItem.Name = "RecarregarTabelaToolStripMenuItem"
        Me.RecarregarTabelaToolStripMenuItem.Size = New System.Drawing.Size(281, 30)
        Me.RecarregarTabelaToolStripMenuItem.Text = "Recarregar tabela"
        '
        'botaoEditarProduto
        '
        Me.botaoEditarProduto.Image = CType(resources.GetObject("botaoEditarProduto.Image"), System.Drawing.Image)
        Me.botaoEditarProduto.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.botaoEditarProduto.Name = "botaoEditarProduto"
        Me.botaoEditarProduto.Size = New System.Drawing.Size(281, 30)
        Me.botaoEditarProduto.Text = "Editar este serviço"
        '
        'EditarOPreçoDoServiçoToolStripMenuItem
        '
        Me.EditarOPreçoDoServiçoToolStripMenuItem.Image = CType(resources.GetObject("EditarOPreçoDoServiçoToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditarOPreçoDoServiçoToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EditarOPreçoDoServiçoToolStripMenuItem.Name = "EditarOPreçoDoServiçoToolStripMenuItem"
        Me.EditarOPreçoDoServiçoToolStripMenuItem.Size = New System.Drawing.Size(281, 30)
        Me.EditarOPreçoDoServiçoToolStripMenuItem.Text = "Editar o preço do serviço"
        '
        'contentorDireita
        '
        Me.contentorDireita.BackColor = System.Drawing.Color.White
        Me.contentorDireita.Controls.Add(Me.Panel16)
        Me.contentorDireita.Controls.Add(Me.Panel14)
        Me.contentorDireita.Controls.Add(Me.Panel13)
        Me.contentorDireita.Controls.Add(Me.painelDoTroco)
        Me.contentorDireita.Controls.Add(Me.PanelMultiplosPagamentos)
        Me.contentorDireita.Controls.Add(Me.PanelEsquerdaCaixa)
        Me.contentorDireita.Controls.Add(Me.PanelEsquerdaPagamentoeMoedas)
        Me.contentorDireita.Controls.Add(Me.Panel1)
        Me.contentorDireita.Dock = System.Windows.Forms.DockStyle.Right
        Me.contentorDireita.Location = New System.Drawing.Point(748, 0)
        Me.contentorDireita.Name = "contentorDireita"
        Me.contentorDireita.Size = New System.Drawing.Size(331, 344)
        Me.contentorDireita.TabIndex = 1
        '
        'Panel16
        '
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel16.Location = New System.Drawing.Point(0, 287)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(331, 57)
        Me.Panel16.TabIndex = 8
        '
        'Panel14
        '
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel14.Location = New System.Drawing.Point(0, 491)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(331, 56)
        Me.Panel14.TabIndex = 6
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.LinkLabel2)
        Me.Panel13.Controls.Add(Me.LinkLabel1)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel13.Location = New System.Drawing.Point(0, 435)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(331, 56)
        Me.Panel13.TabIndex = 5
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(193, 20)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(112, 13)
        Me.LinkLabel2.TabIndex = 1
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Adicionar Comentários"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(70, 20)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(81, 13)
        Me.LinkLabel1.TabIndex = 0
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Pausar emissão"
        '
        'painelDoTroco
        '
        Me.painelDoTroco.Controls.Add(Me.Label13)
        Me.painelDoTroco.Controls.Add(Me.textoTroco)
        Me.painelDoTroco.Dock = System.Windows.Forms.DockStyle.Top
        Me.painelDoTroco.Location = New System.Drawing.Point(0, 376)
        Me.painelDoTroco.Name = "painelDoTroco"
        Me.painelDoTroco.Size = New System.Drawing.Size(331, 59)
        Me.painelDoTroco.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.White
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label13.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(0, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(331, 25)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "TROCO"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'textoTroco
        '
        Me.textoTroco.BackColor = System.Drawing.Color.White
        Me.textoTroco.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.textoTroco.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTroco.ForeColor = System.Drawing.Color.Green
        Me.textoTroco.Location = New System.Drawing.Point(0, 34)
        Me.textoTroco.Name = "textoTroco"
        Me.textoTroco.Size = New System.Drawing.Size(331, 25)
        Me.textoTroco.TabIndex = 5
        Me.textoTroco.Text = "0"
        Me.textoTroco.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMultiplosPagamentos
        '
        Me.PanelMultiplosPagamentos.Controls.Add(Me.TabelaPagamentos2)
        Me.PanelMultiplosPagamentos.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelMultiplosPagamentos.Location = New System.Drawing.Point(0, 270)
        Me.PanelMultiplosPagamentos.Name = "PanelMultiplosPagamentos"
        Me.PanelMultiplosPagamentos.Size = New System.Drawing.Size(331, 106)
        Me.PanelMultiplosPagamentos.TabIndex = 3
        Me.PanelMultiplosPagamentos.Visible = False
        '
        'TabelaPagamentos2
        '
        Me.TabelaPagamentos2.AllowUserToAddRows = False
        Me.TabelaPagamentos2.AllowUserToDeleteRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TabelaPagamentos2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.TabelaPagamentos2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.TabelaPagamentos2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TabelaPagamentos2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaPagamentos2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.TabelaPagamentos2.ColumnHeadersHeight = 16
        Me.TabelaPagamentos2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4})
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.TabelaPagamentos2.DefaultCellStyle = DataGridViewCellStyle3
        Me.TabelaPagamentos2.DoubleBuffered = True
        Me.TabelaPagamentos2.EnableHeadersVisualStyles = False
        Me.TabelaPagamentos2.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.TabelaPagamentos2.HeaderForeColor = System.Drawing.Color.White
        Me.TabelaPagamentos2.Location = New System.Drawing.Point(8, 8)
        Me.TabelaPagamentos2.Name = "TabelaPagamentos2"
        Me.TabelaPagamentos2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TabelaPagamentos2.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.TabelaPagamentos2.RowHeadersVisible = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabelaPagamentos2.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.TabelaPagamentos2.RowTemplate.Height = 24
        Me.TabelaPagamentos2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.TabelaPagamentos2.Size = New System.Drawing.Size(311, 74)
        Me.TabelaPagamentos2.TabIndex = 114
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn1.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "DESIGNAÇÃO"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 220
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "VALOR"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn4.HeaderText = "CONTA"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 80
        '
        'PanelEsquerdaCaixa
        '
        Me.PanelEsquerdaCaixa.Controls.Add(Me.ValidacaoValorCaixa)
        Me.PanelEsquerdaCaixa.Controls.Add(Me.textoValorCaixa)
        Me.PanelEsquerdaCaixa.Controls.Add(Me.Label17)
        Me.PanelEsquerdaCaixa.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEsquerdaCaixa.Location = New System.Drawing.Point(0, 170)
        Me.PanelEsquerdaCaixa.Name = "PanelEsquerdaCaixa"
        Me.PanelEsquerdaCaixa.Size = New System.Drawing.Size(331, 100)
        Me.PanelEsquerdaCaixa.TabIndex = 2
        '
        'ValidacaoValorCaixa
        '
        Me.ValidacaoValorCaixa.BackColor = System.Drawing.Color.Transparent
        Me.ValidacaoValorCaixa.Dock = System.Windows.Forms.DockStyle.Top
        Me.ValidacaoValorCaixa.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ValidacaoValorCaixa.ForeColor = System.Drawing.Color.Red
        Me.ValidacaoValorCaixa.Location = New System.Drawing.Point(0, 56)
        Me.ValidacaoValorCaixa.Name = "ValidacaoValorCaixa"
        Me.ValidacaoValorCaixa.Size = New System.Drawing.Size(331, 14)
        Me.ValidacaoValorCaixa.TabIndex = 13
        Me.ValidacaoValorCaixa.Text = "Validação do valor da caixa"
        Me.ValidacaoValorCaixa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ValidacaoValorCaixa.Visible = False
        '
        'textoValorCaixa
        '
        Me.textoValorCaixa.BackColor = System.Drawing.SystemColors.Info
        Me.textoValorCaixa.Dock = System.Windows.Forms.DockStyle.Top
        Me.textoValorCaixa.Font = New System.Drawing.Font("Century Gothic", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoValorCaixa.Location = New System.Drawing.Point(0, 23)
        Me.textoValorCaixa.Name = "textoValorCaixa"
        Me.textoValorCaixa.Size = New System.Drawing.Size(331, 33)
        Me.textoValorCaixa.TabIndex = 12
        Me.textoValorCaixa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label17.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(0, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(331, 23)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Valor entregue: "
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelEsquerdaPagamentoeMoedas
        '
        Me.PanelEsquerdaPagamentoeMoedas.Controls.Add(Me.legendaTotalMaoDeObra)
        Me.PanelEsquerdaPagamentoeMoedas.Controls.Add(Me.Label3)
        Me.PanelEsquerdaPagamentoeMoedas.Controls.Add(Me.comboMoeda)
        Me.PanelEsquerdaPagamentoeMoedas.Controls.Add(Me.ComboFormaDePagamento)
        Me.PanelEsquerdaPagamentoeMoedas.Controls.Add(Me.Label16)
        Me.PanelEsquerdaPagamentoeMoedas.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEsquerdaPagamentoeMoedas.Location = New System.Drawing.Point(0, 60)
        Me.PanelEsquerdaPagamentoeMoedas.Name = "PanelEsquerdaPagamentoeMoedas"
        Me.PanelEsquerdaPagamentoeMoedas.Size = New System.Drawing.Size(331, 110)
        Me.PanelEsquerdaPagamentoeMoedas.TabIndex = 1
        '
        'legendaTotalMaoDeObra
        '
        Me.legendaTotalMaoDeObra.BackColor = System.Drawing.Color.White
        Me.legendaTotalMaoDeObra.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.legendaTotalMaoDeObra.Font = New System.Drawing.Font("Century Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaTotalMaoDeObra.ForeColor = System.Drawing.Color.Green
        Me.legendaTotalMaoDeObra.Location = New System.Drawing.Point(0, 85)
        Me.legendaTotalMaoDeObra.Name = "legendaTotalMaoDeObra"
        Me.legendaTotalMaoDeObra.Size = New System.Drawing.Size(331, 25)
        Me.legendaTotalMaoDeObra.TabIndex = 16
        Me.legendaTotalMaoDeObra.Text = "0.000.000,00"
        Me.legendaTotalMaoDeObra.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(262, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 20)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "Moeda:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'comboMoeda
        '
        Me.comboMoeda.BackColor = System.Drawing.SystemColors.Info
        Me.comboMoeda.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboMoeda.FormattingEnabled = True
        Me.comboMoeda.Location = New System.Drawing.Point(262, 48)
        Me.comboMoeda.Name = "comboMoeda"
        Me.comboMoeda.Size = New System.Drawing.Size(61, 24)
        Me.comboMoeda.TabIndex = 14
        '
        'ComboFormaDePagamento
        '
        Me.ComboFormaDePagamento.BackColor = System.Drawing.SystemColors.Info
        Me.ComboFormaDePagamento.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboFormaDePagamento.FormattingEnabled = True
        Me.ComboFormaDePagamento.Location = New System.Drawing.Point(8, 47)
        Me.ComboFormaDePagamento.Name = "ComboFormaDePagamento"
        Me.ComboFormaDePagamento.Size = New System.Drawing.Size(236, 25)
        Me.ComboFormaDePagamento.TabIndex = 13
        '
        'Label16
        '
        Me.Label16.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(8, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(236, 20)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "MODALIDADES DE PAGAMENTO"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.botaoConfirmarSo)
        Me.Panel1.Controls.Add(Me.botaoAnular)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(331, 60)
        Me.Panel1.TabIndex = 0
        '
        'botaoConfirmarSo
        '
        Me.botaoConfirmarSo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.botaoConfirmarSo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.botaoConfirmarSo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.botaoConfirmarSo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.botaoConfirmarSo.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoConfirmarSo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.botaoConfirmarSo.Image = CType(resources.GetObject("botaoConfirmarSo.Image"), System.Drawing.Image)
        Me.botaoConfirmarSo.Location = New System.Drawing.Point(196, 9)
        Me.botaoConfirmarSo.Name = "botaoConfirmarSo"
        Me.botaoConfirmarSo.Size = New System.Drawing.Size(127, 36)
        Me.botaoConfirmarSo.TabIndex = 117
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
        Me.botaoAnular.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.botaoAnular.ForeColor = System.Drawing.Color.Red
        Me.botaoAnular.Image = CType(resources.GetObject("botaoAnular.Image"), System.Drawing.Image)
        Me.botaoAnular.Location = New System.Drawing.Point(33, 10)
        Me.botaoAnular.Name = "botaoAnular"
        Me.botaoAnular.Size = New System.Drawing.Size(111, 36)
        Me.botaoAnular.TabIndex = 116
        Me.botaoAnular.Text = "Cancelar"
        Me.botaoAnular.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.botaoAnular.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.botaoAnular.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(748, 344)
        Me.Panel2.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.contentorDodosServicos)
        Me.Panel3.Controls.Add(Me.contentorDadosPessoais)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(748, 344)
        Me.Panel3.TabIndex = 1
        '
        'contentorDodosServicos
        '
        Me.contentorDodosServicos.Controls.Add(Me.Panel4)
        Me.contentorDodosServicos.Controls.Add(Me.Panel7)
        Me.contentorDodosServicos.Controls.Add(Me.Panel8)
        Me.contentorDodosServicos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.contentorDodosServicos.Location = New System.Drawing.Point(0, 28)
        Me.contentorDodosServicos.Name = "contentorDodosServicos"
        Me.contentorDodosServicos.Size = New System.Drawing.Size(748, 316)
        Me.contentorDodosServicos.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 275)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(748, 1)
        Me.Panel4.TabIndex = 2
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.rodape11)
        Me.Panel6.Controls.Add(Me.rodape9)
        Me.Panel6.Controls.Add(Me.rodape8)
        Me.Panel6.Controls.Add(Me.Rodape7)
        Me.Panel6.Controls.Add(Me.Rodape6)
        Me.Panel6.Controls.Add(Me.Rodape5)
        Me.Panel6.Controls.Add(Me.Rodape4)
        Me.Panel6.Controls.Add(Me.Rodape3)
        Me.Panel6.Controls.Add(Me.rodape10)
        Me.Panel6.Controls.Add(Me.rodape2)
        Me.Panel6.Controls.Add(Me.rodape1)
        Me.Panel6.Controls.Add(Me.Rodape0)
        Me.Panel6.Controls.Add(Me.tabelaProdutos)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(183, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(565, 1)
        Me.Panel6.TabIndex = 2
        '
        'rodape11
        '
        Me.rodape11.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel15, Me.rodapeMaDeObraTotalComIVA, Me.ToolStripStatusLabel20, Me.rodapeCodigoPreVendaImportada})
        Me.rodape11.Location = New System.Drawing.Point(0, -263)
        Me.rodape11.Name = "rodape11"
        Me.rodape11.Size = New System.Drawing.Size(565, 22)
        Me.rodape11.TabIndex = 255
        Me.rodape11.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel15
        '
        Me.ToolStripStatusLabel15.Name = "ToolStripStatusLabel15"
        Me.ToolStripStatusLabel15.Size = New System.Drawing.Size(77, 17)
        Me.ToolStripStatusLabel15.Text = "Mão de obra:"
        '
        'rodapeMaDeObraTotalComIVA
        '
        Me.rodapeMaDeObraTotalComIVA.Name = "rodapeMaDeObraTotalComIVA"
        Me.rodapeMaDeObraTotalComIVA.Size = New System.Drawing.Size(13, 17)
        Me.rodapeMaDeObraTotalComIVA.Text = "0"
        '
        'ToolStripStatusLabel20
        '
        Me.ToolStripStatusLabel20.Name = "ToolStripStatusLabel20"
        Me.ToolStripStatusLabel20.Size = New System.Drawing.Size(125, 17)
        Me.ToolStripStatusLabel20.Text = "Pré-venda importada: "
        '
        'rodapeCodigoPreVendaImportada
        '
        Me.rodapeCodigoPreVendaImportada.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoPreVendaImportada.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeCodigoPreVendaImportada.Name = "rodapeCodigoPreVendaImportada"
        Me.rodapeCodigoPreVendaImportada.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoPreVendaImportada.Text = "Vazio"
        '
        'rodape9
        '
        Me.rodape9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel67, Me.rodapeEnderecoLegivel})
        Me.rodape9.Location = New System.Drawing.Point(0, -241)
        Me.rodape9.Name = "rodape9"
        Me.rodape9.Size = New System.Drawing.Size(565, 22)
        Me.rodape9.TabIndex = 254
        Me.rodape9.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel67
        '
        Me.ToolStripStatusLabel67.Name = "ToolStripStatusLabel67"
        Me.ToolStripStatusLabel67.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel67.Text = "Endereço:"
        '
        'rodapeEnderecoLegivel
        '
        Me.rodapeEnderecoLegivel.Name = "rodapeEnderecoLegivel"
        Me.rodapeEnderecoLegivel.Size = New System.Drawing.Size(136, 17)
        Me.rodapeEnderecoLegivel.Text = "Endereço Legível padrão"
        '
        'rodape8
        '
        Me.rodape8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel62, Me.rodapeAcordosXML, Me.ToolStripStatusLabel64, Me.rodapeMoedaXML})
        Me.rodape8.Location = New System.Drawing.Point(0, -219)
        Me.rodape8.Name = "rodape8"
        Me.rodape8.Size = New System.Drawing.Size(565, 22)
        Me.rodape8.TabIndex = 253
        Me.rodape8.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel62
        '
        Me.ToolStripStatusLabel62.Name = "ToolStripStatusLabel62"
        Me.ToolStripStatusLabel62.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel62.Text = "Acordos:"
        '
        'rodapeAcordosXML
        '
        Me.rodapeAcordosXML.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeAcordosXML.ForeColor = System.Drawing.Color.Blue
        Me.rodapeAcordosXML.Name = "rodapeAcordosXML"
        Me.rodapeAcordosXML.Size = New System.Drawing.Size(36, 17)
        Me.rodapeAcordosXML.Text = "Vazio"
        '
        'ToolStripStatusLabel64
        '
        Me.ToolStripStatusLabel64.Name = "ToolStripStatusLabel64"
        Me.ToolStripStatusLabel64.Size = New System.Drawing.Size(47, 17)
        Me.ToolStripStatusLabel64.Text = "Moeda:"
        '
        'rodapeMoedaXML
        '
        Me.rodapeMoedaXML.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMoedaXML.ForeColor = System.Drawing.Color.Blue
        Me.rodapeMoedaXML.Name = "rodapeMoedaXML"
        Me.rodapeMoedaXML.Size = New System.Drawing.Size(26, 17)
        Me.rodapeMoedaXML.Text = "Vazio"
        '
        'Rodape7
        '
        Me.Rodape7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel51, Me.ToolStripStatusLabel52, Me.ToolStripStatusLabel23, Me.rodapeContaFormaPagamento, Me.ToolStripStatusLabel25, Me.rodapeCodigoForma})
        Me.Rodape7.Location = New System.Drawing.Point(0, -197)
        Me.Rodape7.Name = "Rodape7"
        Me.Rodape7.Size = New System.Drawing.Size(565, 22)
        Me.Rodape7.TabIndex = 252
        Me.Rodape7.Text = "Data e entrega:"
        '
        'ToolStripStatusLabel51
        '
        Me.ToolStripStatusLabel51.Name = "ToolStripStatusLabel51"
        Me.ToolStripStatusLabel51.Size = New System.Drawing.Size(133, 17)
        Me.ToolStripStatusLabel51.Text = "A forma de pgmt tá ok: "
        '
        'ToolStripStatusLabel52
        '
        Me.ToolStripStatusLabel52.Name = "ToolStripStatusLabel52"
        Me.ToolStripStatusLabel52.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel52.Text = "Vazio"
        '
        'ToolStripStatusLabel23
        '
        Me.ToolStripStatusLabel23.Name = "ToolStripStatusLabel23"
        Me.ToolStripStatusLabel23.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel23.Text = "Conta:"
        '
        'rodapeContaFormaPagamento
        '
        Me.rodapeContaFormaPagamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeContaFormaPagamento.ForeColor = System.Drawing.Color.Red
        Me.rodapeContaFormaPagamento.Name = "rodapeContaFormaPagamento"
        Me.rodapeContaFormaPagamento.Size = New System.Drawing.Size(36, 17)
        Me.rodapeContaFormaPagamento.Text = "Vazio"
        '
        'ToolStripStatusLabel25
        '
        Me.ToolStripStatusLabel25.Name = "ToolStripStatusLabel25"
        Me.ToolStripStatusLabel25.Size = New System.Drawing.Size(20, 17)
        Me.ToolStripStatusLabel25.Text = "Id:"
        '
        'rodapeCodigoForma
        '
        Me.rodapeCodigoForma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoForma.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeCodigoForma.Name = "rodapeCodigoForma"
        Me.rodapeCodigoForma.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoForma.Text = "Vazio"
        '
        'Rodape6
        '
        Me.Rodape6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel38, Me.rodapeCodigoTipoDocumento, Me.ToolStripStatusLabel46, Me.rodapeCodigoSerie, Me.ToolStripStatusLabel44, Me.rodapeTelefoneCliente, Me.ToolStripStatusLabel43, Me.rodapeNIFCli, Me.ToolStripStatusLabel28, Me.textoCodigoProduto, Me.ToolStripStatusLabel91, Me.rodapeMultipagamento})
        Me.Rodape6.Location = New System.Drawing.Point(0, -175)
        Me.Rodape6.Name = "Rodape6"
        Me.Rodape6.Size = New System.Drawing.Size(565, 22)
        Me.Rodape6.TabIndex = 251
        Me.Rodape6.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel38
        '
        Me.ToolStripStatusLabel38.Name = "ToolStripStatusLabel38"
        Me.ToolStripStatusLabel38.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel38.Text = "  Id Doc: "
        '
        'rodapeCodigoTipoDocumento
        '
        Me.rodapeCodigoTipoDocumento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoTipoDocumento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoTipoDocumento.Name = "rodapeCodigoTipoDocumento"
        Me.rodapeCodigoTipoDocumento.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoTipoDocumento.Text = "Vazio"
        '
        'ToolStripStatusLabel46
        '
        Me.ToolStripStatusLabel46.Name = "ToolStripStatusLabel46"
        Me.ToolStripStatusLabel46.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel46.Text = " Série: "
        '
        'rodapeCodigoSerie
        '
        Me.rodapeCodigoSerie.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoSerie.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoSerie.Name = "rodapeCodigoSerie"
        Me.rodapeCodigoSerie.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoSerie.Text = "Vazio"
        '
        'ToolStripStatusLabel44
        '
        Me.ToolStripStatusLabel44.Name = "ToolStripStatusLabel44"
        Me.ToolStripStatusLabel44.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel44.Text = "Tel: "
        '
        'rodapeTelefoneCliente
        '
        Me.rodapeTelefoneCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTelefoneCliente.Name = "rodapeTelefoneCliente"
        Me.rodapeTelefoneCliente.Size = New System.Drawing.Size(36, 17)
        Me.rodapeTelefoneCliente.Text = "Vazio"
        '
        'ToolStripStatusLabel43
        '
        Me.ToolStripStatusLabel43.Name = "ToolStripStatusLabel43"
        Me.ToolStripStatusLabel43.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel43.Text = "NIF: "
        '
        'rodapeNIFCli
        '
        Me.rodapeNIFCli.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNIFCli.ForeColor = System.Drawing.Color.Red
        Me.rodapeNIFCli.Name = "rodapeNIFCli"
        Me.rodapeNIFCli.Size = New System.Drawing.Size(36, 17)
        Me.rodapeNIFCli.Text = "Vazio"
        '
        'ToolStripStatusLabel28
        '
        Me.ToolStripStatusLabel28.Name = "ToolStripStatusLabel28"
        Me.ToolStripStatusLabel28.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel28.Text = "Id Prod: "
        '
        'textoCodigoProduto
        '
        Me.textoCodigoProduto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoCodigoProduto.ForeColor = System.Drawing.Color.Black
        Me.textoCodigoProduto.Name = "textoCodigoProduto"
        Me.textoCodigoProduto.Size = New System.Drawing.Size(36, 17)
        Me.textoCodigoProduto.Text = "Vazio"
        '
        'ToolStripStatusLabel91
        '
        Me.ToolStripStatusLabel91.Name = "ToolStripStatusLabel91"
        Me.ToolStripStatusLabel91.Size = New System.Drawing.Size(77, 17)
        Me.ToolStripStatusLabel91.Text = "MultiPgmto: "
        '
        'rodapeMultipagamento
        '
        Me.rodapeMultipagamento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMultipagamento.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeMultipagamento.Name = "rodapeMultipagamento"
        Me.rodapeMultipagamento.Size = New System.Drawing.Size(36, 17)
        Me.rodapeMultipagamento.Text = "Vazio"
        '
        'Rodape5
        '
        Me.Rodape5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel31, Me.rodapeVolumeCredito, Me.ToolStripStatusLabel32, Me.rodapeCreditoActual, Me.ToolStripStatusLabel33, Me.rodapeCreditoClienteDisponivel, Me.ToolStripStatusLabel34, Me.rodapeData, Me.ToolStripStatusLabel35, Me.rodapeCAE, Me.ToolStripStatusLabel30, Me.rodapeCodigoImposto, Me.ToolStripStatusLabel36, Me.rodapeNomeImposto})
        Me.Rodape5.Location = New System.Drawing.Point(0, -153)
        Me.Rodape5.Name = "Rodape5"
        Me.Rodape5.Size = New System.Drawing.Size(565, 22)
        Me.Rodape5.TabIndex = 250
        Me.Rodape5.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel31
        '
        Me.ToolStripStatusLabel31.Name = "ToolStripStatusLabel31"
        Me.ToolStripStatusLabel31.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel31.Text = "Vol. Crédito: "
        '
        'rodapeVolumeCredito
        '
        Me.rodapeVolumeCredito.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeVolumeCredito.ForeColor = System.Drawing.Color.Red
        Me.rodapeVolumeCredito.Name = "rodapeVolumeCredito"
        Me.rodapeVolumeCredito.Size = New System.Drawing.Size(14, 17)
        Me.rodapeVolumeCredito.Text = "0"
        '
        'ToolStripStatusLabel32
        '
        Me.ToolStripStatusLabel32.Name = "ToolStripStatusLabel32"
        Me.ToolStripStatusLabel32.Size = New System.Drawing.Size(87, 17)
        Me.ToolStripStatusLabel32.Text = "Crédito actual: "
        '
        'rodapeCreditoActual
        '
        Me.rodapeCreditoActual.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCreditoActual.ForeColor = System.Drawing.Color.Green
        Me.rodapeCreditoActual.Name = "rodapeCreditoActual"
        Me.rodapeCreditoActual.Size = New System.Drawing.Size(14, 17)
        Me.rodapeCreditoActual.Text = "0"
        '
        'ToolStripStatusLabel33
        '
        Me.ToolStripStatusLabel33.Name = "ToolStripStatusLabel33"
        Me.ToolStripStatusLabel33.Size = New System.Drawing.Size(156, 17)
        Me.ToolStripStatusLabel33.Text = "Crédito máximo disponível: "
        '
        'rodapeCreditoClienteDisponivel
        '
        Me.rodapeCreditoClienteDisponivel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCreditoClienteDisponivel.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCreditoClienteDisponivel.Name = "rodapeCreditoClienteDisponivel"
        Me.rodapeCreditoClienteDisponivel.Size = New System.Drawing.Size(14, 17)
        Me.rodapeCreditoClienteDisponivel.Text = "0"
        '
        'ToolStripStatusLabel34
        '
        Me.ToolStripStatusLabel34.Name = "ToolStripStatusLabel34"
        Me.ToolStripStatusLabel34.Size = New System.Drawing.Size(37, 17)
        Me.ToolStripStatusLabel34.Text = "Data: "
        '
        'rodapeData
        '
        Me.rodapeData.Name = "rodapeData"
        Me.rodapeData.Size = New System.Drawing.Size(34, 17)
        Me.rodapeData.Text = "Vazio"
        '
        'ToolStripStatusLabel35
        '
        Me.ToolStripStatusLabel35.Name = "ToolStripStatusLabel35"
        Me.ToolStripStatusLabel35.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel35.Text = "CAE: "
        '
        'rodapeCAE
        '
        Me.rodapeCAE.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCAE.ForeColor = System.Drawing.Color.Red
        Me.rodapeCAE.Name = "rodapeCAE"
        Me.rodapeCAE.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCAE.Text = "Vazio"
        '
        'ToolStripStatusLabel30
        '
        Me.ToolStripStatusLabel30.Name = "ToolStripStatusLabel30"
        Me.ToolStripStatusLabel30.Size = New System.Drawing.Size(64, 15)
        Me.ToolStripStatusLabel30.Text = "IdImposto:"
        '
        'rodapeCodigoImposto
        '
        Me.rodapeCodigoImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoImposto.Name = "rodapeCodigoImposto"
        Me.rodapeCodigoImposto.Size = New System.Drawing.Size(36, 15)
        Me.rodapeCodigoImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel36
        '
        Me.ToolStripStatusLabel36.Name = "ToolStripStatusLabel36"
        Me.ToolStripStatusLabel36.Size = New System.Drawing.Size(99, 15)
        Me.ToolStripStatusLabel36.Text = "  Nome Imposto: "
        '
        'rodapeNomeImposto
        '
        Me.rodapeNomeImposto.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNomeImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeNomeImposto.Name = "rodapeNomeImposto"
        Me.rodapeNomeImposto.Size = New System.Drawing.Size(36, 15)
        Me.rodapeNomeImposto.Text = "Vazio"
        '
        'Rodape4
        '
        Me.Rodape4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel39, Me.ToolStripStatusLabel40, Me.ToolStripStatusLabel47, Me.ToolStripStatusLabel48, Me.ToolStripStatusLabel49, Me.rodapeApelido, Me.ToolStripStatusLabel50, Me.rodapeNumeroPrestacoes, Me.ToolStripStatusLabel53, Me.rodapePrazo, Me.ToolStripStatusLabel6, Me.rodapeDataUltmoDocumento})
        Me.Rodape4.Location = New System.Drawing.Point(0, -131)
        Me.Rodape4.Name = "Rodape4"
        Me.Rodape4.Size = New System.Drawing.Size(565, 22)
        Me.Rodape4.TabIndex = 249
        Me.Rodape4.Text = "StatusStrip4"
        '
        'ToolStripStatusLabel39
        '
        Me.ToolStripStatusLabel39.Name = "ToolStripStatusLabel39"
        Me.ToolStripStatusLabel39.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel39.Text = "  Id Cx: "
        '
        'ToolStripStatusLabel40
        '
        Me.ToolStripStatusLabel40.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel40.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel40.Name = "ToolStripStatusLabel40"
        Me.ToolStripStatusLabel40.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel40.Text = "Vazio"
        '
        'ToolStripStatusLabel47
        '
        Me.ToolStripStatusLabel47.Name = "ToolStripStatusLabel47"
        Me.ToolStripStatusLabel47.Size = New System.Drawing.Size(46, 17)
        Me.ToolStripStatusLabel47.Text = "  Id Cli: "
        '
        'ToolStripStatusLabel48
        '
        Me.ToolStripStatusLabel48.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel48.ForeColor = System.Drawing.Color.Red
        Me.ToolStripStatusLabel48.Name = "ToolStripStatusLabel48"
        Me.ToolStripStatusLabel48.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel48.Text = "Vazio"
        '
        'ToolStripStatusLabel49
        '
        Me.ToolStripStatusLabel49.Name = "ToolStripStatusLabel49"
        Me.ToolStripStatusLabel49.Size = New System.Drawing.Size(86, 17)
        Me.ToolStripStatusLabel49.Text = "Apelido do cli: "
        '
        'rodapeApelido
        '
        Me.rodapeApelido.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeApelido.ForeColor = System.Drawing.Color.Green
        Me.rodapeApelido.Name = "rodapeApelido"
        Me.rodapeApelido.Size = New System.Drawing.Size(36, 17)
        Me.rodapeApelido.Text = "Vazio"
        '
        'ToolStripStatusLabel50
        '
        Me.ToolStripStatusLabel50.Name = "ToolStripStatusLabel50"
        Me.ToolStripStatusLabel50.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel50.Text = "Prestacoes: "
        '
        'rodapeNumeroPrestacoes
        '
        Me.rodapeNumeroPrestacoes.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeNumeroPrestacoes.Name = "rodapeNumeroPrestacoes"
        Me.rodapeNumeroPrestacoes.Size = New System.Drawing.Size(14, 17)
        Me.rodapeNumeroPrestacoes.Text = "0"
        '
        'ToolStripStatusLabel53
        '
        Me.ToolStripStatusLabel53.Name = "ToolStripStatusLabel53"
        Me.ToolStripStatusLabel53.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel53.Text = "Prazo: "
        '
        'rodapePrazo
        '
        Me.rodapePrazo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrazo.ForeColor = System.Drawing.Color.Red
        Me.rodapePrazo.Name = "rodapePrazo"
        Me.rodapePrazo.Size = New System.Drawing.Size(14, 17)
        Me.rodapePrazo.Text = "0"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(71, 17)
        Me.ToolStripStatusLabel6.Text = "Data inicial: "
        '
        'rodapeDataUltmoDocumento
        '
        Me.rodapeDataUltmoDocumento.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDataUltmoDocumento.ForeColor = System.Drawing.Color.Red
        Me.rodapeDataUltmoDocumento.Name = "rodapeDataUltmoDocumento"
        Me.rodapeDataUltmoDocumento.Size = New System.Drawing.Size(36, 17)
        Me.rodapeDataUltmoDocumento.Text = "Vazio"
        '
        'Rodape3
        '
        Me.Rodape3.BackColor = System.Drawing.Color.Bisque
        Me.Rodape3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel60, Me.rodapeIVA, Me.ToolStripStatusLabel63, Me.rodapeUnidade, Me.ToolStripStatusLabel65, Me.rodapeCodigoMoeda, Me.ToolStripStatusLabel66, Me.rodapeTaxaCambio, Me.ToolStripStatusLabel80, Me.rodapeTotalGeralaPagar})
        Me.Rodape3.Location = New System.Drawing.Point(0, -109)
        Me.Rodape3.Name = "Rodape3"
        Me.Rodape3.Size = New System.Drawing.Size(565, 22)
        Me.Rodape3.TabIndex = 248
        Me.Rodape3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel60
        '
        Me.ToolStripStatusLabel60.Name = "ToolStripStatusLabel60"
        Me.ToolStripStatusLabel60.Size = New System.Drawing.Size(30, 17)
        Me.ToolStripStatusLabel60.Text = "IVA: "
        '
        'rodapeIVA
        '
        Me.rodapeIVA.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIVA.ForeColor = System.Drawing.Color.Red
        Me.rodapeIVA.Name = "rodapeIVA"
        Me.rodapeIVA.Size = New System.Drawing.Size(14, 17)
        Me.rodapeIVA.Text = "0"
        '
        'ToolStripStatusLabel63
        '
        Me.ToolStripStatusLabel63.Name = "ToolStripStatusLabel63"
        Me.ToolStripStatusLabel63.Size = New System.Drawing.Size(57, 17)
        Me.ToolStripStatusLabel63.Text = "Unidade: "
        '
        'rodapeUnidade
        '
        Me.rodapeUnidade.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeUnidade.ForeColor = System.Drawing.Color.Red
        Me.rodapeUnidade.Name = "rodapeUnidade"
        Me.rodapeUnidade.Size = New System.Drawing.Size(23, 17)
        Me.rodapeUnidade.Text = "Un"
        '
        'ToolStripStatusLabel65
        '
        Me.ToolStripStatusLabel65.Name = "ToolStripStatusLabel65"
        Me.ToolStripStatusLabel65.Size = New System.Drawing.Size(111, 17)
        Me.ToolStripStatusLabel65.Text = "xxxxxxxx IdMoeda: "
        '
        'rodapeCodigoMoeda
        '
        Me.rodapeCodigoMoeda.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoMoeda.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoMoeda.Name = "rodapeCodigoMoeda"
        Me.rodapeCodigoMoeda.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoMoeda.Text = "Vazio"
        '
        'ToolStripStatusLabel66
        '
        Me.ToolStripStatusLabel66.Name = "ToolStripStatusLabel66"
        Me.ToolStripStatusLabel66.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel66.Text = "TaxaCâmbio:: "
        '
        'rodapeTaxaCambio
        '
        Me.rodapeTaxaCambio.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaCambio.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTaxaCambio.Name = "rodapeTaxaCambio"
        Me.rodapeTaxaCambio.Size = New System.Drawing.Size(13, 17)
        Me.rodapeTaxaCambio.Text = "1"
        '
        'ToolStripStatusLabel80
        '
        Me.ToolStripStatusLabel80.Name = "ToolStripStatusLabel80"
        Me.ToolStripStatusLabel80.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel80.Text = "À pagar:"
        '
        'rodapeTotalGeralaPagar
        '
        Me.rodapeTotalGeralaPagar.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralaPagar.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralaPagar.Name = "rodapeTotalGeralaPagar"
        Me.rodapeTotalGeralaPagar.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralaPagar.Text = "0"
        '
        'rodape10
        '
        Me.rodape10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rodape10.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel68, Me.ToolStripStatusLabel69, Me.rodapeTotalDeItens, Me.ToolStripStatusLabel70, Me.rodapeTotalGeralCMV, Me.ToolStripStatusLabel71, Me.rodapeTotalGeralSemDesconto, Me.ToolStripStatusLabel72, Me.rodapeTotalGeralDescontoComercial, Me.ToolStripStatusLabel73, Me.rodapeTotalGeralDebitoOuCredito, Me.ToolStripStatusLabel74, Me.rodapeTotalGeralTributavel, Me.ToolStripStatusLabel75, Me.rodapeTotalGeralIva, Me.ToolStripStatusLabel76, Me.rodapeTotalGeralComImposto, Me.ToolStripStatusLabel77, Me.rodapeTotalGeralDescontoFinanceiro, Me.ToolStripStatusLabel78, Me.rodapeTotalGeralComDescontoFinanceiro, Me.ToolStripStatusLabel79, Me.rodapeValorAdiantado, Me.ToolStripStatusLabel81, Me.rodapeTotalGeralaPagarUSD})
        Me.rodape10.Location = New System.Drawing.Point(0, -87)
        Me.rodape10.Name = "rodape10"
        Me.rodape10.Size = New System.Drawing.Size(565, 22)
        Me.rodape10.TabIndex = 247
        Me.rodape10.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel68
        '
        Me.ToolStripStatusLabel68.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel68.Name = "ToolStripStatusLabel68"
        Me.ToolStripStatusLabel68.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel68.Text = "TOTAIS:"
        '
        'ToolStripStatusLabel69
        '
        Me.ToolStripStatusLabel69.Name = "ToolStripStatusLabel69"
        Me.ToolStripStatusLabel69.Size = New System.Drawing.Size(28, 17)
        Me.ToolStripStatusLabel69.Text = "Itens: "
        '
        'rodapeTotalDeItens
        '
        Me.rodapeTotalDeItens.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalDeItens.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalDeItens.Name = "rodapeTotalDeItens"
        Me.rodapeTotalDeItens.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalDeItens.Text = "0"
        '
        'ToolStripStatusLabel70
        '
        Me.ToolStripStatusLabel70.Name = "ToolStripStatusLabel70"
        Me.ToolStripStatusLabel70.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel70.Text = "CMV:"
        '
        'rodapeTotalGeralCMV
        '
        Me.rodapeTotalGeralCMV.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralCMV.Name = "rodapeTotalGeralCMV"
        Me.rodapeTotalGeralCMV.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralCMV.Text = "0"
        '
        'ToolStripStatusLabel71
        '
        Me.ToolStripStatusLabel71.Name = "ToolStripStatusLabel71"
        Me.ToolStripStatusLabel71.Size = New System.Drawing.Size(44, 17)
        Me.ToolStripStatusLabel71.Text = "P.T. Bruto:"
        '
        'rodapeTotalGeralSemDesconto
        '
        Me.rodapeTotalGeralSemDesconto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralSemDesconto.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalGeralSemDesconto.Name = "rodapeTotalGeralSemDesconto"
        Me.rodapeTotalGeralSemDesconto.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralSemDesconto.Text = "0"
        '
        'ToolStripStatusLabel72
        '
        Me.ToolStripStatusLabel72.Name = "ToolStripStatusLabel72"
        Me.ToolStripStatusLabel72.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel72.Text = "Des. C:"
        '
        'rodapeTotalGeralDescontoComercial
        '
        Me.rodapeTotalGeralDescontoComercial.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDescontoComercial.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralDescontoComercial.Name = "rodapeTotalGeralDescontoComercial"
        Me.rodapeTotalGeralDescontoComercial.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralDescontoComercial.Text = "0"
        '
        'ToolStripStatusLabel73
        '
        Me.ToolStripStatusLabel73.Name = "ToolStripStatusLabel73"
        Me.ToolStripStatusLabel73.Size = New System.Drawing.Size(100, 17)
        Me.ToolStripStatusLabel73.Text = "Déb/Créd(P.TB-Des. C): "
        '
        'rodapeTotalGeralDebitoOuCredito
        '
        Me.rodapeTotalGeralDebitoOuCredito.BackColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralDebitoOuCredito.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDebitoOuCredito.ForeColor = System.Drawing.Color.White
        Me.rodapeTotalGeralDebitoOuCredito.Name = "rodapeTotalGeralDebitoOuCredito"
        Me.rodapeTotalGeralDebitoOuCredito.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralDebitoOuCredito.Text = "0"
        '
        'ToolStripStatusLabel74
        '
        Me.ToolStripStatusLabel74.Name = "ToolStripStatusLabel74"
        Me.ToolStripStatusLabel74.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel74.Text = "Incidência: "
        '
        'rodapeTotalGeralTributavel
        '
        Me.rodapeTotalGeralTributavel.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralTributavel.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralTributavel.Name = "rodapeTotalGeralTributavel"
        Me.rodapeTotalGeralTributavel.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralTributavel.Text = "0"
        '
        'ToolStripStatusLabel75
        '
        Me.ToolStripStatusLabel75.Name = "ToolStripStatusLabel75"
        Me.ToolStripStatusLabel75.Size = New System.Drawing.Size(20, 17)
        Me.ToolStripStatusLabel75.Text = "IVA:"
        '
        'rodapeTotalGeralIva
        '
        Me.rodapeTotalGeralIva.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralIva.Name = "rodapeTotalGeralIva"
        Me.rodapeTotalGeralIva.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralIva.Text = "0"
        '
        'ToolStripStatusLabel76
        '
        Me.ToolStripStatusLabel76.Name = "ToolStripStatusLabel76"
        Me.ToolStripStatusLabel76.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel76.Text = "PT c/ IVA:"
        '
        'rodapeTotalGeralComImposto
        '
        Me.rodapeTotalGeralComImposto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralComImposto.ForeColor = System.Drawing.Color.Green
        Me.rodapeTotalGeralComImposto.Name = "rodapeTotalGeralComImposto"
        Me.rodapeTotalGeralComImposto.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralComImposto.Text = "0"
        '
        'ToolStripStatusLabel77
        '
        Me.ToolStripStatusLabel77.Name = "ToolStripStatusLabel77"
        Me.ToolStripStatusLabel77.Size = New System.Drawing.Size(41, 17)
        Me.ToolStripStatusLabel77.Text = "Desc. Fin:"
        '
        'rodapeTotalGeralDescontoFinanceiro
        '
        Me.rodapeTotalGeralDescontoFinanceiro.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralDescontoFinanceiro.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralDescontoFinanceiro.Name = "rodapeTotalGeralDescontoFinanceiro"
        Me.rodapeTotalGeralDescontoFinanceiro.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTotalGeralDescontoFinanceiro.Text = "0"
        '
        'ToolStripStatusLabel78
        '
        Me.ToolStripStatusLabel78.Name = "ToolStripStatusLabel78"
        Me.ToolStripStatusLabel78.Size = New System.Drawing.Size(80, 12)
        Me.ToolStripStatusLabel78.Text = "P.T + IVA-Desc. Fin:"
        '
        'rodapeTotalGeralComDescontoFinanceiro
        '
        Me.rodapeTotalGeralComDescontoFinanceiro.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralComDescontoFinanceiro.ForeColor = System.Drawing.Color.Blue
        Me.rodapeTotalGeralComDescontoFinanceiro.Name = "rodapeTotalGeralComDescontoFinanceiro"
        Me.rodapeTotalGeralComDescontoFinanceiro.Size = New System.Drawing.Size(10, 12)
        Me.rodapeTotalGeralComDescontoFinanceiro.Text = "0"
        '
        'ToolStripStatusLabel79
        '
        Me.ToolStripStatusLabel79.Name = "ToolStripStatusLabel79"
        Me.ToolStripStatusLabel79.Size = New System.Drawing.Size(43, 12)
        Me.ToolStripStatusLabel79.Text = "Dianteira:"
        '
        'rodapeValorAdiantado
        '
        Me.rodapeValorAdiantado.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorAdiantado.ForeColor = System.Drawing.Color.Blue
        Me.rodapeValorAdiantado.Name = "rodapeValorAdiantado"
        Me.rodapeValorAdiantado.Size = New System.Drawing.Size(10, 12)
        Me.rodapeValorAdiantado.Text = "0"
        '
        'ToolStripStatusLabel81
        '
        Me.ToolStripStatusLabel81.Name = "ToolStripStatusLabel81"
        Me.ToolStripStatusLabel81.Size = New System.Drawing.Size(57, 12)
        Me.ToolStripStatusLabel81.Text = "À pagar UDS:"
        '
        'rodapeTotalGeralaPagarUSD
        '
        Me.rodapeTotalGeralaPagarUSD.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTotalGeralaPagarUSD.ForeColor = System.Drawing.Color.Red
        Me.rodapeTotalGeralaPagarUSD.Name = "rodapeTotalGeralaPagarUSD"
        Me.rodapeTotalGeralaPagarUSD.Size = New System.Drawing.Size(10, 12)
        Me.rodapeTotalGeralaPagarUSD.Text = "0"
        '
        'rodape2
        '
        Me.rodape2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel7, Me.rodapeValorCaixa, Me.ToolStripStatusLabel8, Me.rodapeValorBanco, Me.ToolStripStatusLabel9, Me.rodapeValorPrazo, Me.ToolStripStatusLabel24, Me.rodapeValorEntregue, Me.ToolStripStatusLabel10, Me.rodapeValorTroco, Me.ToolStripStatusLabel11, Me.rodapeEstoqueMinimo, Me.ToolStripStatusLabel22, Me.rodapeEstoqueDisponivel, Me.ToolStripStatusLabel37, Me.rodapeCodigoDaVendaAberta, Me.ToolStripStatusLabel42, Me.rodapeEhVendaPadrao})
        Me.rodape2.Location = New System.Drawing.Point(0, -65)
        Me.rodape2.Name = "rodape2"
        Me.rodape2.Size = New System.Drawing.Size(565, 22)
        Me.rodape2.TabIndex = 242
        Me.rodape2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel7.Text = "V. Caixa:"
        '
        'rodapeValorCaixa
        '
        Me.rodapeValorCaixa.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorCaixa.Name = "rodapeValorCaixa"
        Me.rodapeValorCaixa.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorCaixa.Text = "0"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(59, 17)
        Me.ToolStripStatusLabel8.Text = "V. Banco: "
        '
        'rodapeValorBanco
        '
        Me.rodapeValorBanco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorBanco.Name = "rodapeValorBanco"
        Me.rodapeValorBanco.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorBanco.Text = "0"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel9.Text = "V. Prazo:"
        '
        'rodapeValorPrazo
        '
        Me.rodapeValorPrazo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorPrazo.Name = "rodapeValorPrazo"
        Me.rodapeValorPrazo.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorPrazo.Text = "0"
        '
        'ToolStripStatusLabel24
        '
        Me.ToolStripStatusLabel24.Name = "ToolStripStatusLabel24"
        Me.ToolStripStatusLabel24.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel24.Text = "V. Entregue: "
        '
        'rodapeValorEntregue
        '
        Me.rodapeValorEntregue.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorEntregue.ForeColor = System.Drawing.Color.Black
        Me.rodapeValorEntregue.Name = "rodapeValorEntregue"
        Me.rodapeValorEntregue.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorEntregue.Text = "0"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel10.Text = "Troco:"
        '
        'rodapeValorTroco
        '
        Me.rodapeValorTroco.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeValorTroco.ForeColor = System.Drawing.Color.Red
        Me.rodapeValorTroco.Name = "rodapeValorTroco"
        Me.rodapeValorTroco.Size = New System.Drawing.Size(14, 17)
        Me.rodapeValorTroco.Text = "0"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel11.Text = "Mín:"
        '
        'rodapeEstoqueMinimo
        '
        Me.rodapeEstoqueMinimo.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstoqueMinimo.ForeColor = System.Drawing.Color.Red
        Me.rodapeEstoqueMinimo.Name = "rodapeEstoqueMinimo"
        Me.rodapeEstoqueMinimo.Size = New System.Drawing.Size(14, 17)
        Me.rodapeEstoqueMinimo.Text = "0"
        '
        'ToolStripStatusLabel22
        '
        Me.ToolStripStatusLabel22.Name = "ToolStripStatusLabel22"
        Me.ToolStripStatusLabel22.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel22.Text = "Diponível: "
        '
        'rodapeEstoqueDisponivel
        '
        Me.rodapeEstoqueDisponivel.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEstoqueDisponivel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rodapeEstoqueDisponivel.Name = "rodapeEstoqueDisponivel"
        Me.rodapeEstoqueDisponivel.Size = New System.Drawing.Size(14, 17)
        Me.rodapeEstoqueDisponivel.Text = "0"
        '
        'ToolStripStatusLabel37
        '
        Me.ToolStripStatusLabel37.Name = "ToolStripStatusLabel37"
        Me.ToolStripStatusLabel37.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel37.Text = "Venda aberta: "
        '
        'rodapeCodigoDaVendaAberta
        '
        Me.rodapeCodigoDaVendaAberta.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoDaVendaAberta.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeCodigoDaVendaAberta.Name = "rodapeCodigoDaVendaAberta"
        Me.rodapeCodigoDaVendaAberta.Size = New System.Drawing.Size(36, 15)
        Me.rodapeCodigoDaVendaAberta.Text = "Vazio"
        '
        'ToolStripStatusLabel42
        '
        Me.ToolStripStatusLabel42.Name = "ToolStripStatusLabel42"
        Me.ToolStripStatusLabel42.Size = New System.Drawing.Size(79, 15)
        Me.ToolStripStatusLabel42.Text = "VendaPadrao:"
        '
        'rodapeEhVendaPadrao
        '
        Me.rodapeEhVendaPadrao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhVendaPadrao.ForeColor = System.Drawing.Color.Blue
        Me.rodapeEhVendaPadrao.Name = "rodapeEhVendaPadrao"
        Me.rodapeEhVendaPadrao.Size = New System.Drawing.Size(34, 15)
        Me.rodapeEhVendaPadrao.Text = "False"
        '
        'rodape1
        '
        Me.rodape1.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel12, Me.ToolStripStatusLabel13, Me.rodapeMaoDeObraTotal, Me.ToolStripStatusLabel14, Me.rodapeIvaTotal, Me.ToolStripStatusLabel19, Me.rodapeNumeroDeVendas1, Me.ToolStripStatusLabel29, Me.rodapeCodigoViagem, Me.ToolStripStatusLabel57, Me.rodapeCodigoAssentoViagem})
        Me.rodape1.Location = New System.Drawing.Point(0, -43)
        Me.rodape1.Name = "rodape1"
        Me.rodape1.Size = New System.Drawing.Size(565, 22)
        Me.rodape1.TabIndex = 241
        Me.rodape1.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel12.Text = "TOTAL>>>"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(71, 17)
        Me.ToolStripStatusLabel13.Text = "M. de Obra: "
        '
        'rodapeMaoDeObraTotal
        '
        Me.rodapeMaoDeObraTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMaoDeObraTotal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeMaoDeObraTotal.Name = "rodapeMaoDeObraTotal"
        Me.rodapeMaoDeObraTotal.Size = New System.Drawing.Size(36, 17)
        Me.rodapeMaoDeObraTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(26, 17)
        Me.ToolStripStatusLabel14.Text = "IVA:"
        '
        'rodapeIvaTotal
        '
        Me.rodapeIvaTotal.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeIvaTotal.ForeColor = System.Drawing.Color.Blue
        Me.rodapeIvaTotal.Name = "rodapeIvaTotal"
        Me.rodapeIvaTotal.Size = New System.Drawing.Size(36, 17)
        Me.rodapeIvaTotal.Text = "Vazio"
        '
        'ToolStripStatusLabel19
        '
        Me.ToolStripStatusLabel19.Name = "ToolStripStatusLabel19"
        Me.ToolStripStatusLabel19.Size = New System.Drawing.Size(109, 17)
        Me.ToolStripStatusLabel19.Text = "Número de vendas: "
        '
        'rodapeNumeroDeVendas1
        '
        Me.rodapeNumeroDeVendas1.Name = "rodapeNumeroDeVendas1"
        Me.rodapeNumeroDeVendas1.Size = New System.Drawing.Size(13, 17)
        Me.rodapeNumeroDeVendas1.Text = "0"
        '
        'ToolStripStatusLabel29
        '
        Me.ToolStripStatusLabel29.Name = "ToolStripStatusLabel29"
        Me.ToolStripStatusLabel29.Size = New System.Drawing.Size(51, 17)
        Me.ToolStripStatusLabel29.Text = "Viagem: "
        '
        'rodapeCodigoViagem
        '
        Me.rodapeCodigoViagem.Name = "rodapeCodigoViagem"
        Me.rodapeCodigoViagem.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoViagem.Text = "Vazio"
        '
        'ToolStripStatusLabel57
        '
        Me.ToolStripStatusLabel57.Name = "ToolStripStatusLabel57"
        Me.ToolStripStatusLabel57.Size = New System.Drawing.Size(109, 17)
        Me.ToolStripStatusLabel57.Text = "Assento da viagem: "
        '
        'rodapeCodigoAssentoViagem
        '
        Me.rodapeCodigoAssentoViagem.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoAssentoViagem.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoAssentoViagem.Name = "rodapeCodigoAssentoViagem"
        Me.rodapeCodigoAssentoViagem.Size = New System.Drawing.Size(34, 13)
        Me.rodapeCodigoAssentoViagem.Text = "Vazio"
        '
        'Rodape0
        '
        Me.Rodape0.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.rodapeCodigoFactura, Me.ToolStripStatusLabel3, Me.rodapeEhProforma, Me.ToolStripStatusLabel2, Me.rodapeCodigoCliente, Me.ToolStripStatusLabel4, Me.rodapeCodigoCaixa, Me.ToolStripStatusLabel5, Me.rodapeCategoriaServico, Me.ToolStripStatusLabel55, Me.comboTipoDocumento})
        Me.Rodape0.Location = New System.Drawing.Point(0, -21)
        Me.Rodape0.Name = "Rodape0"
        Me.Rodape0.Size = New System.Drawing.Size(565, 22)
        Me.Rodape0.TabIndex = 239
        Me.Rodape0.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(58, 17)
        Me.ToolStripStatusLabel1.Text = "Id Venda: "
        '
        'rodapeCodigoFactura
        '
        Me.rodapeCodigoFactura.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoFactura.ForeColor = System.Drawing.Color.Green
        Me.rodapeCodigoFactura.Name = "rodapeCodigoFactura"
        Me.rodapeCodigoFactura.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoFactura.Text = "Vazio"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(86, 17)
        Me.ToolStripStatusLabel3.Text = "    É pró-forma:"
        '
        'rodapeEhProforma
        '
        Me.rodapeEhProforma.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEhProforma.ForeColor = System.Drawing.Color.Red
        Me.rodapeEhProforma.Name = "rodapeEhProforma"
        Me.rodapeEhProforma.Size = New System.Drawing.Size(34, 17)
        Me.rodapeEhProforma.Text = "False"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(50, 17)
        Me.ToolStripStatusLabel2.Text = "Cliente: "
        '
        'rodapeCodigoCliente
        '
        Me.rodapeCodigoCliente.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCliente.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCliente.Name = "rodapeCodigoCliente"
        Me.rodapeCodigoCliente.Size = New System.Drawing.Size(14, 17)
        Me.rodapeCodigoCliente.Text = "0"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel4.Text = "  Caixa: "
        '
        'rodapeCodigoCaixa
        '
        Me.rodapeCodigoCaixa.Name = "rodapeCodigoCaixa"
        Me.rodapeCodigoCaixa.Size = New System.Drawing.Size(34, 17)
        Me.rodapeCodigoCaixa.Text = "Vazio"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel5.Text = "Cat.Serv:"
        '
        'rodapeCategoriaServico
        '
        Me.rodapeCategoriaServico.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCategoriaServico.ForeColor = System.Drawing.Color.Green
        Me.rodapeCategoriaServico.Name = "rodapeCategoriaServico"
        Me.rodapeCategoriaServico.Size = New System.Drawing.Size(22, 17)
        Me.rodapeCategoriaServico.Text = "BC"
        '
        'ToolStripStatusLabel55
        '
        Me.ToolStripStatusLabel55.Name = "ToolStripStatusLabel55"
        Me.ToolStripStatusLabel55.Size = New System.Drawing.Size(84, 17)
        Me.ToolStripStatusLabel55.Text = "Tipo/Emissão: "
        '
        'comboTipoDocumento
        '
        Me.comboTipoDocumento.Name = "comboTipoDocumento"
        Me.comboTipoDocumento.Size = New System.Drawing.Size(34, 15)
        Me.comboTipoDocumento.Text = "Vazio"
        '
        'tabelaProdutos
        '
        Me.tabelaProdutos.AllowUserToAddRows = False
        Me.tabelaProdutos.AllowUserToDeleteRows = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.tabelaProdutos.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.tabelaProdutos.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.tabelaProdutos.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tabelaProdutos.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LightBlue
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.tabelaProdutos.ColumnHeadersHeight = 30
        Me.tabelaProdutos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column9, Me.Column11, Me.Column12, Me.Column1, Me.Column13, Me.Column2, Me.Column3, Me.Column4})
        Me.tabelaProdutos.ContextMenuStrip = Me.menuOperacaoProduto
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.tabelaProdutos.DefaultCellStyle = DataGridViewCellStyle11
        Me.tabelaProdutos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabelaProdutos.DoubleBuffered = True
        Me.tabelaProdutos.EnableHeadersVisualStyles = False
        Me.tabelaProdutos.HeaderBgColor = System.Drawing.Color.LightBlue
        Me.tabelaProdutos.HeaderForeColor = System.Drawing.Color.White
        Me.tabelaProdutos.Location = New System.Drawing.Point(0, 0)
        Me.tabelaProdutos.Name = "tabelaProdutos"
        Me.tabelaProdutos.ReadOnly = True
        Me.tabelaProdutos.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.tabelaProdutos.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.tabelaProdutos.RowHeadersVisible = False
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Century Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabelaProdutos.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.tabelaProdutos.RowTemplate.Height = 30
        Me.tabelaProdutos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.tabelaProdutos.Size = New System.Drawing.Size(565, 1)
        Me.tabelaProdutos.TabIndex = 112
        '
        'Column9
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column9.DefaultCellStyle = DataGridViewCellStyle14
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
        Me.Column11.Width = 400
        '
        'Column12
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column12.DefaultCellStyle = DataGridViewCellStyle15
        Me.Column12.HeaderText = "PREÇO UNITÁRIO"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        Me.Column12.Width = 120
        '
        'Column1
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle16
        Me.Column1.HeaderText = "QTDE"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 60
        '
        'Column13
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.Column13.DefaultCellStyle = DataGridViewCellStyle9
        Me.Column13.HeaderText = "PREÇO TOTAL"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 120
        '
        'Column2
        '
        Me.Column2.HeaderText = "Id"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Visible = False
        Me.Column2.Width = 70
        '
        'Column3
        '
        Me.Column3.HeaderText = "COR DIO ARTIGO"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Visible = False
        Me.Column3.Width = 200
        '
        'Column4
        '
        Me.Column4.HeaderText = "IdServico"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.rodapeMoradaDoClienteXML)
        Me.Panel5.Controls.Add(Me.rodapeFormasDePagamento)
        Me.Panel5.Controls.Add(Me.rodapeEnderecoDeDescargaXML)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(183, 1)
        Me.Panel5.TabIndex = 1
        Me.Panel5.Visible = False
        '
        'rodapeMoradaDoClienteXML
        '
        Me.rodapeMoradaDoClienteXML.Dock = System.Windows.Forms.DockStyle.Top
        Me.rodapeMoradaDoClienteXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMoradaDoClienteXML.ForeColor = System.Drawing.Color.Red
        Me.rodapeMoradaDoClienteXML.Location = New System.Drawing.Point(0, 206)
        Me.rodapeMoradaDoClienteXML.Name = "rodapeMoradaDoClienteXML"
        Me.rodapeMoradaDoClienteXML.Size = New System.Drawing.Size(183, 130)
        Me.rodapeMoradaDoClienteXML.TabIndex = 252
        Me.rodapeMoradaDoClienteXML.Text = "Formas de pagamento"
        '
        'rodapeFormasDePagamento
        '
        Me.rodapeFormasDePagamento.Dock = System.Windows.Forms.DockStyle.Top
        Me.rodapeFormasDePagamento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeFormasDePagamento.ForeColor = System.Drawing.Color.Blue
        Me.rodapeFormasDePagamento.Location = New System.Drawing.Point(0, 92)
        Me.rodapeFormasDePagamento.Name = "rodapeFormasDePagamento"
        Me.rodapeFormasDePagamento.Size = New System.Drawing.Size(183, 114)
        Me.rodapeFormasDePagamento.TabIndex = 251
        Me.rodapeFormasDePagamento.Text = "Formas de pagamento"
        '
        'rodapeEnderecoDeDescargaXML
        '
        Me.rodapeEnderecoDeDescargaXML.Dock = System.Windows.Forms.DockStyle.Top
        Me.rodapeEnderecoDeDescargaXML.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeEnderecoDeDescargaXML.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.rodapeEnderecoDeDescargaXML.Location = New System.Drawing.Point(0, 0)
        Me.rodapeEnderecoDeDescargaXML.Name = "rodapeEnderecoDeDescargaXML"
        Me.rodapeEnderecoDeDescargaXML.Size = New System.Drawing.Size(183, 92)
        Me.rodapeEnderecoDeDescargaXML.TabIndex = 250
        Me.rodapeEnderecoDeDescargaXML.Text = "Label1"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.ComboBox1)
        Me.Panel7.Controls.Add(Me.Label10)
        Me.Panel7.Controls.Add(Me.textoDataEnvioDaMercadoria)
        Me.Panel7.Controls.Add(Me.selectorEntregaAoDomicilio)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel7.Location = New System.Drawing.Point(0, 276)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(748, 40)
        Me.Panel7.TabIndex = 0
        Me.Panel7.Visible = False
        '
        'ComboBox1
        '
        Me.ComboBox1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ComboBox1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ComboBox1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ComboBox1.Font = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(977, 6)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(40, 29)
        Me.ComboBox1.TabIndex = 265
        Me.ComboBox1.Text = "0"
        Me.ComboBox1.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Century Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(8, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(123, 23)
        Me.Label10.TabIndex = 261
        Me.Label10.Text = "Data de entrega:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'textoDataEnvioDaMercadoria
        '
        Me.textoDataEnvioDaMercadoria.CalendarFont = New System.Drawing.Font("Century Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEnvioDaMercadoria.Font = New System.Drawing.Font("Century Gothic", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoDataEnvioDaMercadoria.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.textoDataEnvioDaMercadoria.Location = New System.Drawing.Point(137, 7)
        Me.textoDataEnvioDaMercadoria.Name = "textoDataEnvioDaMercadoria"
        Me.textoDataEnvioDaMercadoria.Size = New System.Drawing.Size(120, 23)
        Me.textoDataEnvioDaMercadoria.TabIndex = 262
        '
        'selectorEntregaAoDomicilio
        '
        Me.selectorEntregaAoDomicilio.AutoSize = True
        Me.selectorEntregaAoDomicilio.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorEntregaAoDomicilio.Location = New System.Drawing.Point(325, 10)
        Me.selectorEntregaAoDomicilio.Name = "selectorEntregaAoDomicilio"
        Me.selectorEntregaAoDomicilio.Size = New System.Drawing.Size(275, 20)
        Me.selectorEntregaAoDomicilio.TabIndex = 259
        Me.selectorEntregaAoDomicilio.Text = "Os bens/serviços foram entregues ao domicílio"
        Me.selectorEntregaAoDomicilio.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.selectorRetencao)
        Me.Panel8.Controls.Add(Me.selectorComBagagem)
        Me.Panel8.Controls.Add(Me.selectorComCriancao)
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.Label1)
        Me.Panel8.Controls.Add(Me.textoTelefone)
        Me.Panel8.Controls.Add(Me.textoBi)
        Me.Panel8.Controls.Add(Me.botaoAddCliente)
        Me.Panel8.Controls.Add(Me.textoApelido2)
        Me.Panel8.Controls.Add(Me.Label12)
        Me.Panel8.Controls.Add(Me.Label7)
        Me.Panel8.Controls.Add(Me.comboAssento)
        Me.Panel8.Controls.Add(Me.rodape12)
        Me.Panel8.Controls.Add(Me.rodape13)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(748, 275)
        Me.Panel8.TabIndex = 1
        '
        'selectorComBagagem
        '
        Me.selectorComBagagem.AutoSize = True
        Me.selectorComBagagem.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorComBagagem.Location = New System.Drawing.Point(325, 228)
        Me.selectorComBagagem.Name = "selectorComBagagem"
        Me.selectorComBagagem.Size = New System.Drawing.Size(132, 20)
        Me.selectorComBagagem.TabIndex = 400
        Me.selectorComBagagem.Text = "Está com Bagagem"
        Me.selectorComBagagem.UseVisualStyleBackColor = True
        '
        'selectorComCriancao
        '
        Me.selectorComCriancao.AutoSize = True
        Me.selectorComCriancao.Font = New System.Drawing.Font("Century Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorComCriancao.Location = New System.Drawing.Point(154, 228)
        Me.selectorComCriancao.Name = "selectorComCriancao"
        Me.selectorComCriancao.Size = New System.Drawing.Size(121, 20)
        Me.selectorComCriancao.TabIndex = 399
        Me.selectorComCriancao.Text = "Está com criança"
        Me.selectorComCriancao.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(140, 41)
        Me.Label2.TabIndex = 398
        Me.Label2.Text = "Telefone:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(140, 41)
        Me.Label1.TabIndex = 397
        Me.Label1.Text = "Nº do B. I:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'textoTelefone
        '
        Me.textoTelefone.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoTelefone.Location = New System.Drawing.Point(154, 117)
        Me.textoTelefone.MaxLength = 9
        Me.textoTelefone.Name = "textoTelefone"
        Me.textoTelefone.Size = New System.Drawing.Size(531, 41)
        Me.textoTelefone.TabIndex = 396
        '
        'textoBi
        '
        Me.textoBi.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoBi.Location = New System.Drawing.Point(154, 68)
        Me.textoBi.MaxLength = 14
        Me.textoBi.Name = "textoBi"
        Me.textoBi.Size = New System.Drawing.Size(531, 41)
        Me.textoBi.TabIndex = 395
        '
        'botaoAddCliente
        '
        Me.botaoAddCliente.Image = CType(resources.GetObject("botaoAddCliente.Image"), System.Drawing.Image)
        Me.botaoAddCliente.Location = New System.Drawing.Point(691, 16)
        Me.botaoAddCliente.Name = "botaoAddCliente"
        Me.botaoAddCliente.Size = New System.Drawing.Size(37, 41)
        Me.botaoAddCliente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.botaoAddCliente.TabIndex = 231
        Me.botaoAddCliente.TabStop = False
        '
        'textoApelido2
        '
        Me.textoApelido2.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textoApelido2.Location = New System.Drawing.Point(154, 16)
        Me.textoApelido2.Name = "textoApelido2"
        Me.textoApelido2.Size = New System.Drawing.Size(531, 41)
        Me.textoApelido2.TabIndex = 394
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.White
        Me.Label12.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(8, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(140, 41)
        Me.Label12.TabIndex = 393
        Me.Label12.Text = "NOME:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 176)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(140, 41)
        Me.Label7.TabIndex = 379
        Me.Label7.Text = "ASSENTO Nº:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'comboAssento
        '
        Me.comboAssento.BackColor = System.Drawing.Color.White
        Me.comboAssento.Font = New System.Drawing.Font("Century Gothic", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboAssento.ForeColor = System.Drawing.Color.Black
        Me.comboAssento.FormattingEnabled = True
        Me.comboAssento.Location = New System.Drawing.Point(154, 176)
        Me.comboAssento.Name = "comboAssento"
        Me.comboAssento.Size = New System.Drawing.Size(531, 41)
        Me.comboAssento.TabIndex = 378
        '
        'rodape12
        '
        Me.rodape12.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodape12.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel16, Me.rodapePrecoBruto, Me.ToolStripStatusLabel17, Me.rodapeDescontoUnitario, Me.ToolStripStatusLabel18, Me.rodapePrecoUnitarioComDesconto, Me.ToolStripStatusLabel59, Me.rodapeTaxaDoIVA, Me.ToolStripStatusLabel21, Me.rodapePrecoUnitarioComIva, Me.ToolStripStatusLabel26, Me.rodapeCodigoServico, Me.ToolStripStatusLabel27, Me.rodapeCodigoCategoriaImposto, Me.ToolStripStatusLabel41, Me.rodapeGarantia})
        Me.rodape12.Location = New System.Drawing.Point(0, 231)
        Me.rodape12.Name = "rodape12"
        Me.rodape12.Size = New System.Drawing.Size(748, 22)
        Me.rodape12.TabIndex = 265
        Me.rodape12.Text = "StatusStrip2"
        Me.rodape12.Visible = False
        '
        'ToolStripStatusLabel16
        '
        Me.ToolStripStatusLabel16.Name = "ToolStripStatusLabel16"
        Me.ToolStripStatusLabel16.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel16.Text = "P. Bruto: "
        '
        'rodapePrecoBruto
        '
        Me.rodapePrecoBruto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoBruto.ForeColor = System.Drawing.Color.Black
        Me.rodapePrecoBruto.Name = "rodapePrecoBruto"
        Me.rodapePrecoBruto.Size = New System.Drawing.Size(28, 17)
        Me.rodapePrecoBruto.Text = "Vazio"
        '
        'ToolStripStatusLabel17
        '
        Me.ToolStripStatusLabel17.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel17.Name = "ToolStripStatusLabel17"
        Me.ToolStripStatusLabel17.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel17.Text = "Desc U: "
        '
        'rodapeDescontoUnitario
        '
        Me.rodapeDescontoUnitario.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeDescontoUnitario.ForeColor = System.Drawing.Color.Green
        Me.rodapeDescontoUnitario.Name = "rodapeDescontoUnitario"
        Me.rodapeDescontoUnitario.Size = New System.Drawing.Size(28, 17)
        Me.rodapeDescontoUnitario.Text = "Vazio"
        '
        'ToolStripStatusLabel18
        '
        Me.ToolStripStatusLabel18.Name = "ToolStripStatusLabel18"
        Me.ToolStripStatusLabel18.Size = New System.Drawing.Size(85, 17)
        Me.ToolStripStatusLabel18.Text = "P. C/Desconto: "
        '
        'rodapePrecoUnitarioComDesconto
        '
        Me.rodapePrecoUnitarioComDesconto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoUnitarioComDesconto.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rodapePrecoUnitarioComDesconto.Name = "rodapePrecoUnitarioComDesconto"
        Me.rodapePrecoUnitarioComDesconto.Size = New System.Drawing.Size(10, 17)
        Me.rodapePrecoUnitarioComDesconto.Text = "0"
        '
        'ToolStripStatusLabel59
        '
        Me.ToolStripStatusLabel59.Name = "ToolStripStatusLabel59"
        Me.ToolStripStatusLabel59.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel59.Text = "Taxa: "
        '
        'rodapeTaxaDoIVA
        '
        Me.rodapeTaxaDoIVA.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeTaxaDoIVA.ForeColor = System.Drawing.Color.Green
        Me.rodapeTaxaDoIVA.Name = "rodapeTaxaDoIVA"
        Me.rodapeTaxaDoIVA.Size = New System.Drawing.Size(10, 17)
        Me.rodapeTaxaDoIVA.Text = "0"
        '
        'ToolStripStatusLabel21
        '
        Me.ToolStripStatusLabel21.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel21.Name = "ToolStripStatusLabel21"
        Me.ToolStripStatusLabel21.Size = New System.Drawing.Size(48, 17)
        Me.ToolStripStatusLabel21.Text = "PU+IVA:"
        '
        'rodapePrecoUnitarioComIva
        '
        Me.rodapePrecoUnitarioComIva.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapePrecoUnitarioComIva.ForeColor = System.Drawing.Color.Green
        Me.rodapePrecoUnitarioComIva.Name = "rodapePrecoUnitarioComIva"
        Me.rodapePrecoUnitarioComIva.Size = New System.Drawing.Size(28, 17)
        Me.rodapePrecoUnitarioComIva.Text = "Vazio"
        '
        'ToolStripStatusLabel26
        '
        Me.ToolStripStatusLabel26.Name = "ToolStripStatusLabel26"
        Me.ToolStripStatusLabel26.Size = New System.Drawing.Size(49, 17)
        Me.ToolStripStatusLabel26.Text = "Serviço: "
        '
        'rodapeCodigoServico
        '
        Me.rodapeCodigoServico.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoServico.ForeColor = System.Drawing.Color.Black
        Me.rodapeCodigoServico.Name = "rodapeCodigoServico"
        Me.rodapeCodigoServico.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoServico.Text = "Vazio"
        '
        'ToolStripStatusLabel27
        '
        Me.ToolStripStatusLabel27.Name = "ToolStripStatusLabel27"
        Me.ToolStripStatusLabel27.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel27.Text = "IdCtImp: "
        '
        'rodapeCodigoCategoriaImposto
        '
        Me.rodapeCodigoCategoriaImposto.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoCategoriaImposto.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoCategoriaImposto.Name = "rodapeCodigoCategoriaImposto"
        Me.rodapeCodigoCategoriaImposto.Size = New System.Drawing.Size(28, 17)
        Me.rodapeCodigoCategoriaImposto.Text = "Vazio"
        '
        'ToolStripStatusLabel41
        '
        Me.ToolStripStatusLabel41.Name = "ToolStripStatusLabel41"
        Me.ToolStripStatusLabel41.Size = New System.Drawing.Size(54, 17)
        Me.ToolStripStatusLabel41.Text = "Garantia:"
        '
        'rodapeGarantia
        '
        Me.rodapeGarantia.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeGarantia.Name = "rodapeGarantia"
        Me.rodapeGarantia.Size = New System.Drawing.Size(13, 17)
        Me.rodapeGarantia.Text = "0"
        '
        'rodape13
        '
        Me.rodape13.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel45, Me.ToolStripStatusLabel54, Me.ToolStripStatusLabel56, Me.ToolStripStatusLabel82, Me.ToolStripStatusLabel83, Me.ToolStripStatusLabel84, Me.ToolStripStatusLabel85, Me.ToolStripStatusLabel86, Me.ToolStripStatusLabel87, Me.ToolStripStatusLabel88, Me.ToolStripStatusLabel89, Me.rodapeMotivoDeIsencao, Me.ToolStripStatusLabel90, Me.rodapeCodigoMotivoDeIsencao})
        Me.rodape13.Location = New System.Drawing.Point(0, 253)
        Me.rodape13.Name = "rodape13"
        Me.rodape13.Size = New System.Drawing.Size(748, 22)
        Me.rodape13.TabIndex = 264
        Me.rodape13.Text = "StatusStrip1"
        Me.rodape13.Visible = False
        '
        'ToolStripStatusLabel45
        '
        Me.ToolStripStatusLabel45.Name = "ToolStripStatusLabel45"
        Me.ToolStripStatusLabel45.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel45.Text = "Factura: "
        '
        'ToolStripStatusLabel54
        '
        Me.ToolStripStatusLabel54.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel54.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel54.Name = "ToolStripStatusLabel54"
        Me.ToolStripStatusLabel54.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel54.Text = "Vazio"
        '
        'ToolStripStatusLabel56
        '
        Me.ToolStripStatusLabel56.Name = "ToolStripStatusLabel56"
        Me.ToolStripStatusLabel56.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel56.Text = "IsProforma:"
        '
        'ToolStripStatusLabel82
        '
        Me.ToolStripStatusLabel82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ToolStripStatusLabel82.Name = "ToolStripStatusLabel82"
        Me.ToolStripStatusLabel82.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel82.Text = "Vazio"
        '
        'ToolStripStatusLabel83
        '
        Me.ToolStripStatusLabel83.Name = "ToolStripStatusLabel83"
        Me.ToolStripStatusLabel83.Size = New System.Drawing.Size(53, 17)
        Me.ToolStripStatusLabel83.Text = "Cat.Serv:"
        '
        'ToolStripStatusLabel84
        '
        Me.ToolStripStatusLabel84.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel84.ForeColor = System.Drawing.Color.Green
        Me.ToolStripStatusLabel84.Name = "ToolStripStatusLabel84"
        Me.ToolStripStatusLabel84.Size = New System.Drawing.Size(22, 17)
        Me.ToolStripStatusLabel84.Text = "BC"
        '
        'ToolStripStatusLabel85
        '
        Me.ToolStripStatusLabel85.Name = "ToolStripStatusLabel85"
        Me.ToolStripStatusLabel85.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel85.Text = "IdImposto:"
        '
        'ToolStripStatusLabel86
        '
        Me.ToolStripStatusLabel86.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel86.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel86.Name = "ToolStripStatusLabel86"
        Me.ToolStripStatusLabel86.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel86.Text = "Vazio"
        '
        'ToolStripStatusLabel87
        '
        Me.ToolStripStatusLabel87.Name = "ToolStripStatusLabel87"
        Me.ToolStripStatusLabel87.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel87.Text = "Nome Impt: "
        '
        'ToolStripStatusLabel88
        '
        Me.ToolStripStatusLabel88.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel88.ForeColor = System.Drawing.Color.Blue
        Me.ToolStripStatusLabel88.Name = "ToolStripStatusLabel88"
        Me.ToolStripStatusLabel88.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel88.Text = "Vazio"
        '
        'ToolStripStatusLabel89
        '
        Me.ToolStripStatusLabel89.Name = "ToolStripStatusLabel89"
        Me.ToolStripStatusLabel89.Size = New System.Drawing.Size(52, 17)
        Me.ToolStripStatusLabel89.Text = "Mot Ise: "
        '
        'rodapeMotivoDeIsencao
        '
        Me.rodapeMotivoDeIsencao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeMotivoDeIsencao.ForeColor = System.Drawing.Color.Blue
        Me.rodapeMotivoDeIsencao.Name = "rodapeMotivoDeIsencao"
        Me.rodapeMotivoDeIsencao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeMotivoDeIsencao.Text = "Vazio"
        '
        'ToolStripStatusLabel90
        '
        Me.ToolStripStatusLabel90.Name = "ToolStripStatusLabel90"
        Me.ToolStripStatusLabel90.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel90.Text = "IdMotivo: "
        '
        'rodapeCodigoMotivoDeIsencao
        '
        Me.rodapeCodigoMotivoDeIsencao.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rodapeCodigoMotivoDeIsencao.ForeColor = System.Drawing.Color.Blue
        Me.rodapeCodigoMotivoDeIsencao.Name = "rodapeCodigoMotivoDeIsencao"
        Me.rodapeCodigoMotivoDeIsencao.Size = New System.Drawing.Size(36, 17)
        Me.rodapeCodigoMotivoDeIsencao.Text = "Vazio"
        '
        'contentorDadosPessoais
        '
        Me.contentorDadosPessoais.BackColor = System.Drawing.Color.White
        Me.contentorDadosPessoais.Controls.Add(Me.legendaNomeServico)
        Me.contentorDadosPessoais.Dock = System.Windows.Forms.DockStyle.Top
        Me.contentorDadosPessoais.Location = New System.Drawing.Point(0, 0)
        Me.contentorDadosPessoais.Name = "contentorDadosPessoais"
        Me.contentorDadosPessoais.Size = New System.Drawing.Size(748, 28)
        Me.contentorDadosPessoais.TabIndex = 0
        '
        'legendaNomeServico
        '
        Me.legendaNomeServico.BackColor = System.Drawing.Color.White
        Me.legendaNomeServico.Dock = System.Windows.Forms.DockStyle.Fill
        Me.legendaNomeServico.Font = New System.Drawing.Font("Century Gothic", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.legendaNomeServico.Location = New System.Drawing.Point(0, 0)
        Me.legendaNomeServico.Name = "legendaNomeServico"
        Me.legendaNomeServico.Size = New System.Drawing.Size(748, 28)
        Me.legendaNomeServico.TabIndex = 396
        Me.legendaNomeServico.Text = "---"
        Me.legendaNomeServico.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ImageList2
        '
        Me.ImageList2.ImageStream = CType(resources.GetObject("ImageList2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList2.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList2.Images.SetKeyName(0, "DeleteA24.png")
        '
        'selectorRetencao
        '
        Me.selectorRetencao.AutoSize = True
        Me.selectorRetencao.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.selectorRetencao.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.selectorRetencao.Location = New System.Drawing.Point(512, 228)
        Me.selectorRetencao.Name = "selectorRetencao"
        Me.selectorRetencao.Size = New System.Drawing.Size(88, 22)
        Me.selectorRetencao.TabIndex = 401
        Me.selectorRetencao.Text = "Ret. Fonte"
        Me.selectorRetencao.UseVisualStyleBackColor = False
        '
        'FrmTelaDeVendaBilhetes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1079, 344)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.contentorDireita)
        Me.Name = "FrmTelaDeVendaBilhetes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "JALNEVAN/Emissão de Bilhete de viagem"
        Me.menuOperacaoProduto.ResumeLayout(False)
        Me.contentorDireita.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.painelDoTroco.ResumeLayout(False)
        Me.PanelMultiplosPagamentos.ResumeLayout(False)
        CType(Me.TabelaPagamentos2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelEsquerdaCaixa.ResumeLayout(False)
        Me.PanelEsquerdaCaixa.PerformLayout()
        Me.PanelEsquerdaPagamentoeMoedas.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.contentorDodosServicos.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.rodape11.ResumeLayout(False)
        Me.rodape11.PerformLayout()
        Me.rodape9.ResumeLayout(False)
        Me.rodape9.PerformLayout()
        Me.rodape8.ResumeLayout(False)
        Me.rodape8.PerformLayout()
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
        Me.rodape10.ResumeLayout(False)
        Me.rodape10.PerformLayout()
        Me.rodape2.ResumeLayout(False)
        Me.rodape2.PerformLayout()
        Me.rodape1.ResumeLayout(False)
        Me.rodape1.PerformLayout()
        Me.Rodape0.ResumeLayout(False)
        Me.Rodape0.PerformLayout()
        CType(Me.tabelaProdutos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.botaoAddCliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.rodape12.ResumeLayout(False)
        Me.rodape12.PerformLayout()
        Me.rodape13.ResumeLayout(False)
        Me.rodape13.PerformLayout()
        Me.contentorDadosPessoais.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
